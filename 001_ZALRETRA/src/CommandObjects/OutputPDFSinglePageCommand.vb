Option Compare Text
Imports System.Windows.Forms

Namespace CommandObjects
Public Class OutputPDFSinglePageCommand : Inherits Command

    Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image)
        MyBase.New(ownerCollection, image)
    End Sub

    Public Overrides ReadOnly Property Text() As String
        Get
            Return "現在のページをPDF出力"
        End Get
    End Property

    Public Overrides ReadOnly Property Enabled As Boolean
        Get
            ' Only an active document is needed here; Click makes its own checks on the active
            ' work page.
            If Root.ActiveDocument Is Nothing Then Return False
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property Visible As Boolean
        Get
            Dim _ret As Boolean = False
            If Root.MainWindow IsNot Nothing AndAlso Root.MainWindow.MenuMode = ZALRETRA.MainWindow.MenuModeKeys.Detail Then
                _ret = True
            End If
            Return _ret
        End Get
    End Property

    Public Overrides Sub [Click]()
        ' Returns quietly unless the active work page's form is an AutoGenerateWorkPageBase, which
        ' the CType below depends on.
        If Root.ActiveWorkPage Is Nothing OrElse TypeOf Root.ActiveWorkPage.WorkPageForm IsNot ZALRETRA.AutoGenerateWorkPageBase Then Return
        ' The page is validated and stored before any data dictionary is read, so the export works
        ' from what the page has stored.
        Root.ActiveWorkPage.Validate()
        Root.ActiveWorkPage.StorePage()

        Dim ap As ZALRETRA.AutoGenerateWorkPageBase = CType(Root.ActiveWorkPage.WorkPageForm, ZALRETRA.AutoGenerateWorkPageBase)
        Dim _pageInfo As ZALRETRA.TemplatePageInfo = Nothing
        ' The first page whose title matches the selected tab's text is used. It is stamped with
        ' the active work page key, which is later passed as WorkPageKey in 長期優良 mode. The code
        ' below needs a match, because _pageInfo stays Nothing otherwise.
        For Each pg As ZALRETRA.TemplatePageInfo In ap.TemplateWorkPageInfo.Pages
            If pg.PageTitle = ap._mainTabControl.SelectedTab.Text Then
                _pageInfo = pg
                pg.ParentWorkPageKey = Root.ActiveWorkPage.Key
                Exit For
            End If
        Next
        ' The print row limit is the page's rows plus one, never less than 60. GetRows 40 gives
        ' 41, which is raised to 60; GetRows 75 gives 76.
        Dim _printMaxRow As Integer = _pageInfo.GetRows + 1
        If _printMaxRow < 60 Then _printMaxRow = 60
        ' An empty dictionary is the default, and it stays in use for any operation mode the
        ' Select below does not handle.
        Dim dic As New Dictionary(Of Integer, String)
        Dim _outputPdf As New ExcelToWPF.OutputPDF(Root, 0)
        _outputPdf.DataDictionary = dic
        Dim pdfpath As String = ""
        Dim sDialog As New SaveFileDialog()
        sDialog.InitialDirectory = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        sDialog.Filter = "*.pdf|*.pdf|*.*|*.*"
        sDialog.FilterIndex = 0
        ' The suggested name is the subject name, a space, then the page title.
        sDialog.FileName = Root.ActiveDocument.Properties.SubjectName + " " + _pageInfo.PageTitle
        If sDialog.ShowDialog() = DialogResult.OK Then
            pdfpath = sDialog.FileName
            Try
                Select Case Root.MainWindow.OperationMode
                    Case ZALRETRA.MainWindow.OperationModeKeys.設計評価
                        _outputPdf.DataDictionary = Root.ActiveDocument.TemplateDesign.DataDictionary
                    Case ZALRETRA.MainWindow.OperationModeKeys.建設評価
                        _outputPdf.DataDictionary = Root.ActiveDocument.TemplateConstruction.DataDictionary
                    Case ZALRETRA.MainWindow.OperationModeKeys.長期優良
                        _outputPdf.DataDictionary = Root.ActiveDocument.TemplateLongTerm.DataDictionary
                        ' String.Equals compares ordinally and is not governed by Option Compare
                        ' Text, so only an exact title match skips the secondary design
                        ' dictionary.
                        If _pageInfo.PageTitle.Equals("1.劣化,2.耐震") = False Then
                            _outputPdf.SecondaryDataDictionary = Root.ActiveDocument.TemplateDesign.DataDictionary
                        End If
                        _outputPdf.WorkPageKey = _pageInfo.ParentWorkPageKey
                        _outputPdf.PDFTitle = _pageInfo.PageTitle
                End Select
                _outputPdf.StartOutputPDF(pdfpath)
                ' Makes SetInitialSettings run once, with the first template layout and the row
                ' limit, before that layout is added.
                Dim isAddInitialSettings As Boolean = True
                ' Template items become layouts and タイトル行 items become title rows, both in list
                ' order. Any other item type is skipped.
                For Each _templateItem As ZALRETRA.TemplateItem In _pageInfo.TemplateItems
                    If _templateItem.Type = ZALRETRA.TemplateItem.ItemType.テンプレート Then
                        Dim layoutManager As ExcelElements.ExcelLayoutManager = _templateItem.Layout
                        If isAddInitialSettings Then
                            _outputPdf.SetInitialSettings(layoutManager, _printMaxRow)
                            isAddInitialSettings = False
                        End If
                        _outputPdf.AddLayout(layoutManager)
                    ElseIf _templateItem.Type = ZALRETRA.TemplateItem.ItemType.タイトル行 Then
                        _outputPdf.InsertTitleRow(_templateItem.Text)
                    End If
                Next
                ' The version goes in the right header and the subject name in the center footer.
                ' The left footer gets the 長期優良 or design receipt number, by mode, and is left
                ' unset when that number is empty.
                Dim hf As New ExcelToWPF.OutputPDF.HeaderFooterInfo
                hf.RightHeader = "Program Version: " & Application.ProductVersion
                hf.CenterFooter = Root.ActiveDocument.Properties.SubjectName
                Dim receiptNo As String = ""
                If Root.MainWindow.OperationMode = ZALRETRA.MainWindow.OperationModeKeys.長期優良 Then
                    receiptNo = Root.ActiveDocument.Properties.LongTermReceiptNumber
                Else
                    receiptNo = Root.ActiveDocument.Properties.DesignReceiptNumber
                End If
                If receiptNo.Length > 0 Then
                    hf.LeftFooter = receiptNo
                End If
                _outputPdf.WriteHeaderFooter(hf)
                _outputPdf.EndOutputPDF()
                ' The PDF is opened only when EndOutputPDF has left a file at the chosen path.
                If System.IO.File.Exists(pdfpath) Then
                    ' This has its own handler so that a failure to start xdg-open reports the path,
                    ' separately from export errors. xdg-open returns at once; a PDF it cannot open
                    ' is not reported here.
                    Try
                        System.Diagnostics.Process.Start("xdg-open", """" & pdfpath & """") ' Mono の Process.Start(文書) は開けないため xdg-open で開く
                    Catch ex As Exception
                        MessageBox.Show("'" & pdfpath & "' を開くことができませんでした。" & Environment.NewLine & Environment.NewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            Catch ex As Exception
                ' Errors from choosing data through writing the PDF are shown with their message
                ' only; an xdg-open failure is caught by its own handler above.
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

End Class
End Namespace
