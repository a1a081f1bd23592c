Namespace ZALRETRA
Public Class DesignContentWorkPage

    ''' <summary>
    ''' Parameterless constructor used by the Windows Forms designer; it sets up only the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Passes the root object and the page key to the base page, then builds the controls.
    ''' </summary>
    Public Sub New(ByVal root As Root, ByVal workpageKeyValue As WorkPageKeys)
        MyBase.New(root, workpageKeyValue)
        'この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each tab is emptied and reloaded from the template that matches the current operation mode;
    ''' in any mode not listed, the tab stays empty but its mask is still refreshed.
    ''' </summary>
    Public Overrides Sub RefreshPage()
        MyBase.RefreshPage()

        For Each tabInfo In TabInformations

            ' 集計データを更新
            tabInfo.WorkPageWindow.DataDictionaries.Clear()

            ' The operation mode picks which template's DataDictionary feeds every tab, so
            ' RefreshPage and StorePage must pick the same template.
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateDesign.DataDictionary)
                Case MainWindow.OperationModeKeys.建設評価
                    tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateConstruction.DataDictionary)
                Case MainWindow.OperationModeKeys.長期優良
                    tabInfo.WorkPageWindow.LoadData(_root.ActiveDocument.TemplateLongTerm.DataDictionary)
                    'ラベルの表示・非表示
                    Dim op As WorkPageKeys = Me.Root.ActiveDocument.WorkPages.SelectedWorkPageKey
                    ' Only long-term mode changes the label: it shows for the administrative
                    ' design-description page and hides for any other page; other modes leave it
                    ' as it was.
                    Select Case op
                        Case WorkPageKeys.長期_設計内容説明書_行政用
                            lblOtherMes.Visible = True
                        Case Else
                            lblOtherMes.Visible = False
                    End Select

            End Select
            ' Runs for every tab after loading, whether or not data was loaded.
            tabInfo.WorkPageWindow.RefreshMask()
        Next

    End Sub

    ''' <summary>
    ''' Mirrors RefreshPage: each tab writes back into the same mode-selected template it was loaded
    ''' from.
    ''' </summary>
    Public Overrides Sub StorePage()
        MyBase.StorePage()

        For Each tabInfo In TabInformations
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    tabInfo.WorkPageWindow.SaveData(_root.ActiveDocument.TemplateDesign.DataDictionary)
                Case MainWindow.OperationModeKeys.建設評価
                    tabInfo.WorkPageWindow.SaveData(_root.ActiveDocument.TemplateConstruction.DataDictionary)
                Case MainWindow.OperationModeKeys.長期優良
                    tabInfo.WorkPageWindow.SaveData(_root.ActiveDocument.TemplateLongTerm.DataDictionary)
                    'ラベルの表示・非表示
                    Dim op As WorkPageKeys = Me.Root.ActiveDocument.WorkPages.SelectedWorkPageKey
                    Select Case op
                        Case WorkPageKeys.長期_設計内容説明書_行政用
                            lblOtherMes.Visible = True
                        Case Else
                            lblOtherMes.Visible = False
                    End Select
            End Select
        Next

    End Sub
End Class
End Namespace
