' A work page that moves the active document's template data in and out of each of its tabs,
' choosing the template by the main window's operation mode. RefreshPage and
' RefreshSelectedTabPage clear each tab's dictionaries, reload them and refresh the mask, while
' StorePage writes each tab's values back. Reading and writing are not symmetric in the 長期優良 mode:
' two dictionaries are loaded but only TemplateLongTerm is written to.
Namespace ZALRETRA
Public Class ApplicationContentWorkPage
    Inherits AutoGenerateWorkPageBase

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)

        InitializeComponent()
    End Sub

    Public Overrides Sub RefreshPage()
        MyBase.RefreshPage()

        For Each tabInfo As TabInformation In TabInformations
            ' Clearing first means switching mode never leaves the previous template's dictionary
            ' attached. A mode not handled below leaves the tab with no dictionaries at all.
            tabInfo.WorkPageWindow.DataDictionaries.Clear()

            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価 : tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateDesign.DataDictionary)
                Case MainWindow.OperationModeKeys.建設評価 : tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateConstruction.DataDictionary)
                Case MainWindow.OperationModeKeys.長期優良
                    tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateLongTerm.DataDictionary)
                    ' The design dictionary is loaded after the long-term one, so the tab holds
                    ' both.
                    tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateDesign.DataDictionary)
            End Select

            tabInfo.WorkPageWindow.RefreshMask()
        Next
    End Sub
    ''' <summary>
    ''' Unlike RefreshPage it skips the base refresh, yet it still reloads every tab, not only the
    ''' selected one.
    ''' </summary>
    Public Overrides Sub RefreshSelectedTabPage()
        For Each tabInfo As TabInformation In TabInformations
            tabInfo.WorkPageWindow.DataDictionaries.Clear()

            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価 : tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateDesign.DataDictionary)
                Case MainWindow.OperationModeKeys.建設評価 : tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateConstruction.DataDictionary)
                Case MainWindow.OperationModeKeys.長期優良
                    tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateLongTerm.DataDictionary)
                    tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateDesign.DataDictionary)
            End Select

            tabInfo.WorkPageWindow.RefreshMask()
        Next

    End Sub
    Public Overrides Sub StorePage()
        MyBase.StorePage()

        For Each tabInfo As TabInformation In TabInformations
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価 : tabInfo.WorkPageWindow.SaveData(_root.ActiveDocument.TemplateDesign.DataDictionary)
                Case MainWindow.OperationModeKeys.建設評価 : tabInfo.WorkPageWindow.SaveData(_root.ActiveDocument.TemplateConstruction.DataDictionary)
                ' Only TemplateLongTerm receives the values in this mode, even though
                ' TemplateDesign was also loaded.
                Case MainWindow.OperationModeKeys.長期優良 : tabInfo.WorkPageWindow.SaveData(_root.ActiveDocument.TemplateLongTerm.DataDictionary)
            End Select
        Next
    End Sub
End Class
End Namespace
