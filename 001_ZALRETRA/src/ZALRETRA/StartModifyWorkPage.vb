' Declares the controls of a Windows Forms work page derived from WorkPageFormBase: labels, radio
' buttons, check boxes, panels and a group box. Each control is held in a Friend WithEvents field,
' so code in the same assembly can reach it and Handles clauses can bind its events.
Imports System.ComponentModel
Imports Belsara.Utilitys.Drawing


Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StartModifyWorkPage
    Inherits WorkPageFormBase

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a different control instance moves any
    ''' Handles-bound event handlers from the old control to the new one, and a field left Nothing
    ''' raises no events.
    ''' </summary>
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Label213 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons exclude one another only within the same parent container, so the panel or
    ''' group box each is placed in decides which choices are mutually exclusive.
    ''' </summary>
    Friend WithEvents _designHasNotChange As System.Windows.Forms.RadioButton
    Friend WithEvents _designHasChange As System.Windows.Forms.RadioButton
    Friend WithEvents _sameAsDesign As System.Windows.Forms.RadioButton
    Friend WithEvents _byDocument As System.Windows.Forms.RadioButton
    Friend WithEvents _offerYesPanel As System.Windows.Forms.Panel
    Friend WithEvents _liquefactionConstructionGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _offerYesConstructionPanel As System.Windows.Forms.Panel
    Friend WithEvents _sameAsDesignConstruction As System.Windows.Forms.RadioButton
    Friend WithEvents _byDocumentConstruction As System.Windows.Forms.RadioButton
    Friend WithEvents _offerNoConstruction As System.Windows.Forms.RadioButton
    Friend WithEvents _offerYesConstruction As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Check boxes toggle independently of one another, unlike the radio buttons above, so any
    ''' combination of these may be checked at once.
    ''' </summary>
    Friend WithEvents _lngSek As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents _longSek6 As System.Windows.Forms.CheckBox
    Friend WithEvents _longSek5 As System.Windows.Forms.CheckBox
    Friend WithEvents _longSek3 As System.Windows.Forms.CheckBox
    Friend WithEvents _longSek4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents _longSek1 As System.Windows.Forms.CheckBox
    Friend WithEvents _longSek2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label

End Class
End Namespace
