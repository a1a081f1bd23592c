' Declares the Windows Forms controls that make up MeasurementWorkPage, a designer-generated
' partial class deriving from WorkPageFormBase: radio buttons, text boxes, labels, a group box and
' many panels. Every field is Friend WithEvents, so other code in the assembly can reach the
' controls and event handlers elsewhere in the class can attach through Handles clauses. Nothing
' here creates, sizes or nests a control, so each field stays Nothing until it is assigned.
Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MeasurementWorkPage
    Inherits WorkPageFormBase

    ''' <summary>
    ''' Plain Private field without WithEvents, so it raises no handled events; it starts as Nothing
    ''' and is the only member here that is not a control.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because it is declared WithEvents, assigning a new RadioButton to this field moves any
    ''' Handles-bound handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents _rank4_2_1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A GroupBox is a container, so any radio buttons placed inside it are mutually exclusive with
    ''' each other and with no buttons outside it.
    ''' </summary>
    Friend WithEvents GroupBox88 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' TextBox.Text is always a string, so code that treats these fields as numbers must parse
    ''' them, and it must cope with empty or non-numeric input.
    ''' </summary>
    Friend WithEvents _number4_2_1 As System.Windows.Forms.TextBox
    Friend WithEvents _number4_2_2 As System.Windows.Forms.TextBox
    Friend WithEvents _rank2_2_5 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Labels only show text and take no input; with WithEvents they can still raise events such as
    ''' Click if a handler is attached.
    ''' </summary>
    Friend WithEvents lblShin1_1 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' The digits in these names are kept as they stand, and the fields are listed in descending
    ''' order; declaration order has no effect on on-screen position or tab order, which come from
    ''' control properties.
    ''' </summary>
    Friend WithEvents _number5_2_8 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_2_7 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_2_6 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_2_5 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_2_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_2_3 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_1_8 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_1_7 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_1_6 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_1_5 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_1_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number5_1_3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only the third and fourth entries of this numbered series are declared here, so code that
    ''' builds these names in a loop must not expect lower indices to exist.
    ''' </summary>
    Friend WithEvents _number3_1_4 As System.Windows.Forms.TextBox
    Friend WithEvents _number3_1_3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These panels are containers, and which controls sit inside which panel depends on their
    ''' Controls collections, not on the order they are declared in.
    ''' </summary>
    Friend WithEvents _measurementNote As System.Windows.Forms.Panel
    Friend WithEvents _notePanelD As System.Windows.Forms.Panel
    Friend WithEvents _notePanelC As System.Windows.Forms.Panel
    Friend WithEvents _notePanelB As System.Windows.Forms.Panel
    Friend WithEvents _notePanelA As System.Windows.Forms.Panel
    Friend WithEvents _noteA As System.Windows.Forms.Label
    Friend WithEvents _noteHeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents _noteHeader As System.Windows.Forms.Label
    ''' <summary>
    ''' From here the fields alternate panel then label, which makes each label easy to pair with
    ''' its panel; the pairing itself is set when controls are added to a panel.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents _note8_2_2 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents _note8_2_1 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents _head8_2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Named as a separator, but like the other panels it does nothing until it is assigned, sized
    ''' and added to a parent.
    ''' </summary>
    Friend WithEvents _separatePanel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents _note8_1_3 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents _note8_1_2 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents _note8_1_1 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents _head8_1 As System.Windows.Forms.Label
    Friend WithEvents _separatePanel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This radio button and the label declared after it share the same digits, which ties them
    ''' together only by name.
    ''' </summary>
    Friend WithEvents _rank8_1_5 As System.Windows.Forms.RadioButton
    Friend WithEvents _note8_1_5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Whether these radio buttons exclude each other depends on each one's parent container:
    ''' checking one clears only those in the same container.
    ''' </summary>
    Friend WithEvents _rank5_1_5 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank5_2_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank5_1_7 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank5_1_6 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank5_2_6 As System.Windows.Forms.RadioButton
    Friend WithEvents _rank5_2_5 As System.Windows.Forms.RadioButton

End Class
End Namespace
