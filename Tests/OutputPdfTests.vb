Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports DocumentObjects
Imports ZALRETRA

''' <summary>結果出力 > PDF出力 and the layout templates it rests on, run in the started program.</summary>
<Collection("App")>
Public Class OutputPdfTests
    ''' <summary>
    ''' Covers both public and non-public instance members, so private methods and designer controls
    ''' can be reached.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "pdf-tests-" & Guid.NewGuid().ToString("N"))

    ''' <summary>設計評価モードの新しい物件（戸建、申請者・受付番号入り）。</summary>
    Private Shared Function NewDocument(root As Root) As Document
        Dim docs As Documents = root.Documents
        ' The document is created and added through reflection. Add is chosen by its single
        ' Document parameter type, so no other overload with that name is matched.
        Dim doc = DirectCast(GetType(Documents).GetMethod("CreateItem", Flags).Invoke(docs, New Object() {1000, Nothing}), Document)
        GetType(Documents).GetMethod("Add", Flags, Nothing, New Type() {GetType(Document)}, Nothing).Invoke(docs, New Object() {doc})
        docs.ActiveItem = doc
        ' The mode is switched to design evaluation before any values are filled in.
        root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価
        doc.Properties.SubjectName = "テスト邸"
        doc.Properties.DesignReceiptNumber = "12345678"
        doc.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅
        doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名, "申請株式会社")
        doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名, "申請太郎")
        Return doc
    End Function

    ''' <summary>Text drawn on a page, decoded through the embedded font's ToUnicode map.</summary>
    Private Shared Function PageText(pdf As String, page As Integer) As String
        ' First collects a code-to-character map from the ToUnicode stream of every font on the
        ' page. If two fonts map the same code, the later font's entry overwrites the earlier one.
        Dim r As New iTextSharp.text.pdf.PdfReader(pdf)
        Dim map As New Dictionary(Of Integer, Char)
        Dim fonts = r.GetPageN(page).GetAsDict(iTextSharp.text.pdf.PdfName.Resources).GetAsDict(iTextSharp.text.pdf.PdfName.Font)
        For Each k In fonts.Keys
            Dim tu = iTextSharp.text.pdf.PdfReader.GetPdfObject(fonts.GetAsDict(k).Get(iTextSharp.text.pdf.PdfName.Tounicode))
            Dim cmap = Encoding.ASCII.GetString(iTextSharp.text.pdf.PdfReader.GetStreamBytes(CType(tu, iTextSharp.text.pdf.PrStream)))
            ' Only the three-value range form "<start> <end> <target>" with four hex digits each
            ' is read. Each code c in the range maps to target + (c − start). For example, <0010>
            ' <0012> <3042> maps 0x10, 0x11 and 0x12 to U+3042, U+3043 and U+3044.
            For Each m As Match In Regex.Matches(cmap, "<([0-9a-fA-F]{4})>\s*<([0-9a-fA-F]{4})>\s*<([0-9a-fA-F]{4})>")
                For c = Convert.ToInt32(m.Groups(1).Value, 16) To Convert.ToInt32(m.Groups(2).Value, 16)
                    map(c) = ChrW(Convert.ToInt32(m.Groups(3).Value, 16) + c - Convert.ToInt32(m.Groups(1).Value, 16))
                Next
            Next
        Next
        ' each shown string (Tj) as 2-byte glyph codes, separated by "|"
        Dim sb As New StringBuilder
        Dim parser As New iTextSharp.text.pdf.PdfContentParser(New iTextSharp.text.pdf.PrTokeniser(r.GetPageContent(page)))
        Dim ops As New List(Of iTextSharp.text.pdf.PdfObject)
        ' Parse fills ops with one operation's operands followed by its operator; the loop ends
        ' when it returns an empty list.
        While parser.Parse(ops).Count > 0
            If ops.Last().ToString() = "Tj" Then
                ' For Tj, ops(0) is the string operand. Its bytes are paired big-endian into
                ' two-byte codes, codes with no map entry are skipped, and a trailing odd byte is
                ' ignored.
                Dim b = ops(0).GetBytes()
                For i = 0 To b.Length - 2 Step 2
                    If map.ContainsKey(b(i) * 256 + b(i + 1)) Then sb.Append(map(b(i) * 256 + b(i + 1)))
                Next
                ' The separator lets assertions such as "|申請株式会社|" match one whole shown string
                ' rather than a fragment.
                sb.Append("|")
            End If
        End While
        r.Close()
        Return sb.ToString()
    End Function

    <Fact>
    Public Sub PdfOutputWritesCheckedPagesWithValuesHeaderAndFooter()
        Directory.CreateDirectory(_dir)
        Dim pdf = Path.Combine(_dir, "out.pdf")
        ' 確認は「はい」、保存ダイアログにはファイル名を入れて保存する
        Dim w = AppRunner.Run(Sub(root, ui)
                                  NewDocument(root)
                                  ' The page is created directly instead of by navigation, and
                                  ' RefreshPage fills its tree before the controls are read.
                                  Using page As New OutputPDFWorkPage(root, WorkPageKeys.PDF出力)
                                      page.RefreshPage()
                                      ' The designer members are WithEvents properties, so they
                                      ' are read through GetProperty.
                                      Dim field = Function(n As String) GetType(OutputPDFWorkPage).GetProperty(n, Flags).GetValue(page)
                                      ' The first form under the first top node; its first two
                                      ' children are the pages that get ticked.
                                      Dim form = DirectCast(field("_pdfTreeView"), TreeView).Nodes(0).Nodes(0)
                                      Assert.Equal("第一面", form.Nodes(0).Text)
                                      form.Nodes(0).Checked = True
                                      form.Nodes(1).Checked = True
                                      ' Unticking this box stops the written PDF from being opened
                                      ' afterwards.
                                      DirectCast(field("_openPDFCheckBox"), CheckBox).Checked = False
                                      ' The click handler is called directly with no sender; it
                                      ' shows the confirmation and the save dialog handled by
                                      ' onForm.
                                      GetType(OutputPDFWorkPage).GetMethod("_outputPDFButton_Click", Flags).Invoke(page, New Object() {Nothing, EventArgs.Empty})
                                  End Using
                                  ' The document is marked as saved, so closing the program has no
                                  ' unsaved changes to ask about.
                                  root.ActiveDocument.Saved = True
                              End Sub, onForm:=Sub(f)
                                                   ' Picks the editable filename box: it must be
                                                   ' exactly a ComboBox, not a subclass, with the
                                                   ' DropDown style. It then types the full path and
                                                   ' presses the dialog's accept button.
                                                   Dim name = f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                                   name.Text = pdf
                                                   CType(f.AcceptButton, Button).PerformClick()
                                               End Sub)
        Assert.Contains("PDFファイルの作成が正常に終了しました。", w.Messages)
        ' Two ticked pages give two PDF pages.
        Assert.Equal(2, New iTextSharp.text.pdf.PdfReader(pdf).NumberOfPages)
        Dim text = PageText(pdf, 1)
        Assert.Contains("申請書(設計)第一面 一名用", text)
        Assert.Contains("|申請株式会社|", text)
        Assert.Contains("|Program Version: ", text)
        ' The footer shows the receipt number, the subject name and "Page n/", each as its own
        ' shown string.
        Assert.Contains("|12345678|テスト邸|Page 1/", text)
        Assert.Contains("申請書(設計)第二面", PageText(pdf, 2))
    End Sub

    <Fact>
    Public Sub TemplatesAreFoundByIdAndEditionNameAndLoadWithDocumentValues()
        AppRunner.Run(Sub(root, ui)
                       Dim doc = NewDocument(root)
                       Dim folder = Path.Combine(Application.StartupPath, "Templates", "申請書")
                       ' 様式ごとに同じIDのファイルから名前で選ぶ
                       doc.Properties.ApplicationDtStyle = ApplicationDtStyle.旧基準
                       ' With the same template key, the edition style picks the file: 旧基準 gives
                       ' 第二面+3.xml, and 新基準1 below gives 第二面_R3_2+3.xml.
                       Assert.Equal("第二面+3.xml", New TemplateManager(folder, doc).Templates(TemplateKeys.申請書_設計第二面).FileName)
                       doc.Properties.ApplicationDtStyle = ApplicationDtStyle.新基準1
                       Dim tm As New TemplateManager(folder, doc)
                       Assert.Equal("第二面_R3_2+3.xml", tm.Templates(TemplateKeys.申請書_設計第二面).FileName)
                       ' A file name with no "+n" part maps to TemplateKeys.None.
                       Assert.Equal(TemplateKeys.None, New TemplateManager.TemplateItem("a/第二面.xml").ID)

                       ' 画面用のページ: <%1> は評価機関名に、日付と文字は種類ごとのセルに
                       doc.Properties.IsAndLongTerm = True
                       ' The Wareki setting makes the date values come out in era form, checked at
                       ' the end of this test.
                       doc.Properties.IsWarekiDate = True
                       doc.Overview.SetValue(DocumentOverviewKeys.着手予定日, "2018/05/01")
                       ' The values are synchronised before the page info is built, so the layout
                       ' reads current document values.
                       doc.TemplateDesign.SyncDesignAll()
                       Using info As New TemplateWorkPageInfo(doc, WorkPageKeys.設計_申請書)
                           Dim first = info.Pages(0)
                           Assert.Equal("第一面", first.PageTitle)
                           Dim layout = first.TemplateItems(0).Layout
                           ' The application-date cell is laid out as a date picker because its
                           ' data key is a date.
                           Assert.Equal(ExcelElements.ExcelCellTypes.日付ピッカー, layout.Cells.Single(Function(c) c.DataKey = DocumentDesignKeys.第一面一名_申請日).CellType)
                           Dim org = layout.Cells.OfType(Of ExcelElements.TextBoxCell).Single(Function(c) c.DataKey = DocumentDesignKeys.第一面一名_評価機関名)
                           ' The <%1> placeholder becomes the configured organisation name
                           ' followed by a full-width space and 殿.
                           Assert.Equal(root.AppConfig.EvaluationOrganizationName & "　殿", org.Text)
                       End Using
                       doc.Saved = True
                       ' 和暦: 改元日より前の日付は旧年号で
                       Assert.StartsWith("平成 30 年", doc.TemplateDesign.GetValue(DocumentDesignKeys.第二面_工事着手予定年月日))
                   End Sub)
    End Sub

    <Fact>
    Public Sub MissingTemplateKeepsTheMessageAndSkipsThePage()
        AppFolder.Prepare()
        ' Removes the template for the first page of the one-person application form; Finally
        ' restores it.
        Dim template = Path.Combine(Application.StartupPath, "Templates", "申請書", "申請書_設計第一面_一名用+1.xml")
        File.Move(template, template & ".bak")
        Try
            Dim w = AppRunner.Run(Sub(root, ui)
                                      ' Builds page info for the PDF purpose, reading the
                                      ' templates without navigating to the page.
                                      Using info As New TemplateWorkPageInfo(NewDocument(root), WorkPageKeys.設計_申請書, TemplateWorkPageInfo.TemplateWorkPageInfoPurposeKeys.PDF)
                                          ' The missing page is skipped, so the first page is some
                                          ' other page.
                                          Assert.NotEqual("第一面", info.Pages(0).PageTitle)
                                      End Using
                                      root.ActiveDocument.Saved = True
                                  End Sub)
            Assert.Contains(w.Messages, Function(m) m.Contains("テンプレートファイルが見つかりません。"))
        Finally
            File.Move(template & ".bak", template)
        End Try
    End Sub
End Class
