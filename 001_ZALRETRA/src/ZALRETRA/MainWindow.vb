' Declares the main form's shared state: a user32 PostMessage import with a private window message
' number, two events around operation-mode changes, protected fields holding the document tree,
' loaded documents, and toolbar and menu items, and the designer's controls. The members here are
' declarations only, so reference fields start as Nothing, and the Integer key starts at zero,
' until they are assigned.
Imports System.Runtime.InteropServices
Imports ZALRETRA.DocumentObjects

Namespace ZALRETRA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PostMessage queues the message on the window's thread and returns at once, without waiting
    ''' for it to be handled; because SetLastError is set, the cause of a False result can be read
    ''' from Marshal.GetLastWin32Error.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function PostMessage(ByVal hWnd As IntPtr, ByVal Msg As UInt32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' 1024 equals &amp;H400, the start of the range Windows sets aside for messages private to a
    ''' window class.
    ''' </summary>
    Private Const WM_USER As Integer = 1024
    ''' <summary>
    ''' Private message number 32769, which is WM_APP (32768) plus 1. Any other message this form
    ''' defines from WM_APP must use a different offset, or its handling would mix with this one.
    ''' (Mono uses WM_USER + 1 itself for WM_MOUSE_ENTER.)
    ''' </summary>
    Private Const WM_APP As Integer = &H8000
    Private Const WM_OPENDOCUMENT As Integer = WM_APP + 1

    '***画面設計関連変数

    '***ステータス変更イベント
    Public Event OperationModeBeforeChange As OperationModeBeforeChangeEventHandler
    ''' <summary>
    ''' Because these are declared with Event, only this class can raise them; outside code
    ''' subscribes with AddHandler or a Handles clause.
    ''' </summary>
    Public Event OperationModeChanged As OperationModeChangedEventHandler

    Protected _root As Root
    Protected _commandLineFilePath As String

    Protected _documents As Documents
    Protected _toolStripItems As List(Of ToolStripItem)

    '★メニューバーに表示する項目の数だけ管理テーブルを追加する！！
    Protected _menuControls As Dictionary(Of String, ToolStripItem)
    ''' <summary>
    ''' Holds at most one page key per operation mode; assigning through the indexer replaces the
    ''' earlier page for that mode instead of adding a second one.
    ''' </summary>
    Protected _lastSelectedWorkPageKeys As Dictionary(Of OperationModeKeys, WorkPageKeys)

    ''' <summary>
    ''' Starts at 0 until it is assigned.
    ''' </summary>
    Private _MasterReferenceKey As Integer


    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new control to one of
    ''' these fields moves its handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents txtNumQuality As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents _documentName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents _evalBildingGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _evalBildingButton As System.Windows.Forms.Button
    Friend WithEvents rdoBuilding As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBuildingModify As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnNumEvaluate As System.Windows.Forms.Button
    Friend WithEvents _evalPlanningGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _evalPlanningButton As System.Windows.Forms.Button
    Friend WithEvents rdoPlanning As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPlanningModify As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumEvaluate As System.Windows.Forms.TextBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents デバッグDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _zoomInToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _zoomOutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _outputPDFToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _AuthorizedNumberToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _referToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents accessHistryEndSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _manualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _agencySearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _LiquefactionButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _BelsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents _ERIENEToolStripButton As System.Windows.Forms.ToolStripButton

End Class
End Namespace
