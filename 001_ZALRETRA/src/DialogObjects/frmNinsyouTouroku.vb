Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridViewComboBoxColumn


Namespace DialogObjects
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNinsyouTouroku
    Inherits DialogBase

    ''' <summary>
    ''' Container for the components added in the designer, so they can be disposed with the dialog.
    ''' The declarations from here down belong to the designer and may be overwritten when it
    ''' regenerates the layout.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that Handles clauses can bind their events. Assigning a
    ''' new control to one of these fields moves the bound handlers to the new instance.
    ''' </summary>
    Friend WithEvents btnDBUpdate As System.Windows.Forms.Button
    ''' <summary>
    ''' Buttons raise Click only while both Enabled and Visible are true. Turning either off stops
    ''' the handler bound through Handles from running, even though the field and its binding stay
    ''' in place.
    ''' </summary>
    Friend WithEvents btnClear As System.Windows.Forms.Button
    ''' <summary>
    ''' Tab order among the buttons comes from each control's TabIndex, not from the order of these
    ''' declarations, so reordering the fields changes nothing on screen.
    ''' </summary>
    Friend WithEvents btnSelect2 As System.Windows.Forms.Button
    Friend WithEvents btnSelect1 As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' Only the selected TabPage is shown. Controls on the other pages still exist and keep their
    ''' values, so a grid on a hidden page can be filled or read while its page is not selected.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A TabPage belongs to one TabControl at a time. Its position in that control's TabPages
    ''' collection decides its place among the tabs and the SelectedIndex it answers to; the number
    ''' in its name does not.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Labels cannot receive focus. A mnemonic in a label's Text passes focus to the next control
    ''' in tab order instead.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons with the same parent container clear each other when one is checked and
    ''' AutoCheck is on. Moving a button onto a different page or panel therefore changes which
    ''' other buttons it clears.
    ''' </summary>
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' As a container, Panel2 forms its own radio group. Any radio buttons placed inside it are
    ''' exclusive with each other but not with buttons outside it on the same tab page.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each DataGridView keeps its own Rows and Columns collections. A row or column index is valid
    ''' only in the grid it came from, so an index taken from one grid cannot be used on another.
    ''' </summary>
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Checking a radio button raises CheckedChanged twice: once on the button being cleared and
    ''' once on the button being set. A handler bound to several buttons therefore runs twice per
    ''' click unless it tests Checked.
    ''' </summary>
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents dgvHyouka As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' TabControl2 keeps its own SelectedIndex. Changing its selected page does not change the page
    ''' selected in TabControl1, and the reverse holds too.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each grid raises its own CellValueChanged, CellEndEdit and similar events. If one handler
    ''' lists several grids in its Handles clause, it has to use sender to tell them apart.
    ''' </summary>
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Which grid sits on which page depends on each grid's Parent, not on the numbers in the
    ''' names. For example, TabPage4 need not hold DataGridView4.
    ''' </summary>
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView8 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A column object can sit in the Columns collection of only one grid at a time, and adding it
    ''' to a second grid throws InvalidOperationException. Every grid therefore needs column fields
    ''' of its own.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The numbers in the column names do not follow declaration order, and neither one sets where
    ''' a column appears. Display position comes from the order columns are added to a grid and from
    ''' DisplayIndex.
    ''' </summary>
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declaration order has no effect on layout, tab order or z-order, so declaring DataGridView9
    ''' and RadioButton5 after the other controls places them nowhere in particular.
    ''' </summary>
    Friend WithEvents DataGridView9 As System.Windows.Forms.DataGridView
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The menu opens on a right-click only over controls whose ContextMenuStrip property refers to
    ''' it. If several controls share the menu, its SourceControl property tells a handler which
    ''' control the menu was opened on.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Handles clauses refer to these menu item fields by name, so renaming a field means renaming
    ''' every Handles clause that uses it.
    ''' </summary>
    Friend WithEvents コピーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A menu item whose Enabled is False is still shown but raises no Click, so the action it
    ''' triggers can be blocked without removing the item.
    ''' </summary>
    Friend WithEvents 貼り付けToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order of the items in the menu comes from the Items collection of ContextMenuStrip1, not
    ''' from where each item's field is declared.
    ''' </summary>
    Friend WithEvents 削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These Japanese names are ordinary identifiers. Code that reaches cells through the column
    ''' object keeps working after columns are reordered, whereas code that uses a fixed numeric
    ''' column index does not.
    ''' </summary>
    Friend WithEvents 性能表示事項 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 等級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 認証番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declaring a column does not tie it to any grid. It belongs to a grid only once it has been
    ''' added to that grid's Columns collection.
    ''' </summary>
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column38 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' From here on, the column fields come in blocks of four DataGridViewTextBoxColumnN fields
    ''' followed by ten ColumnN fields with interleaved numbers, for example 39, 44, 40, 45. The
    ''' interleaving is only in the naming and puts no order on how the columns are shown.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column48 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This block has the same shape as the one before it: four DataGridViewTextBoxColumn fields,
    ''' then Column49 to Column58 in the order 49, 54, 50, 55, 51, 56, 52, 57, 53, 58.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column58 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The same four-then-ten block repeats here, with the ColumnN fields running from 59 to 68.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column68 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the last block of the pattern; its ColumnN fields run from 69 to 78.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' All of these are text box columns. A value the user types is parsed from text into the
    ''' column's ValueType, and it stays a string when no ValueType is set.
    ''' </summary>
    Friend WithEvents Column69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column75 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column76 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column77 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column73 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column78 closes the declarations of the designer controls. The fields after it are kept by
    ''' the dialog itself.
    ''' </summary>
    Friend WithEvents Column78 As System.Windows.Forms.DataGridViewTextBoxColumn

    'ダイアログの遷移処理に使用

    Dim m_strSet As String

    '簡単な判定処理用

    '入力順に使用

    '認証データ管理用の配列数
    Private Const REG_ARRNUM As Integer = 30

    ''' <summary>
    ''' In this jagged array the outer array and each inner row are separate allocations, and each
    ''' is Nothing until created. Rows may differ in length. The declaration itself does not use
    ''' REG_ARRNUM; that constant takes effect only where the arrays are sized.
    ''' </summary>
    'Dim g_pHNinsyou()() As pHNinsyou ' frmNinsyouTouroku.EventsAndInit.vb の宣言(要素数あり)を使う

    ''' <summary>
    ''' Same shape as g_pHNinsyou but with its own allocations. Sizing one does not size the other,
    ''' so each needs its own ReDim before use.
    ''' </summary>
    'Dim g_pTNinsyou()() As pTNinsyou ' frmNinsyouTouroku.EventsAndInit.vb の宣言(要素数あり)を使う

    Dim g_strIniFile As String

    ''' <summary>
    ''' Both references are Nothing until assigned, and dereferencing either one before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private _root As ZALRETRA.Root
    ''' <summary>
    ''' Private members of a partial class are visible in every partial declaration of
    ''' frmNinsyouTouroku. Setting _root does not set _parentPage, so each one has to be assigned on
    ''' its own before use.
    ''' </summary>
    Private _parentPage As ZALRETRA.WorkPage

End Class
End Namespace
