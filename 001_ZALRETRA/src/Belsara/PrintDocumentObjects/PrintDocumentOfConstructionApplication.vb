' Builds the construction evaluation application workbook by copying an Excel template, opening
' the copy through a late-bound Excel wrapper and choosing from the document's state which
' template sheets to keep. CreateFile fills _allSheetKeys with every candidate sheet key and
' _sheetKeys with the subset this document needs. It then matches each key to a sheet by the
' number after "+" in the sheet name, fills and renames kept sheets and deletes the rest. The
' Transfer routines scan a sheet's used range for "#" placeholder cells, turn each into a numeric
' key by adding a per-sheet offset, and write document values back. Option Compare Text makes
' string comparisons in this file ignore case.
Option Compare Text

Imports ZALRETRA
Imports Izumi.ExcelLateBinding
Imports Belsara.DocumentObjects
Imports Belsara.Utilitys

Namespace Belsara.PrintDocumentObjects
<Serializable()> _
Partial Public Class PrintDocumentOfConstructionApplication
    Inherits PrintDocumentExportBase

    ''' <summary>
    ''' Document captured once in the constructor; every lookup in CreateFile and the Transfer
    ''' routines reads through this field.
    ''' </summary>
    Private _document As Document = Nothing
    ''' <summary>
    ''' Version string reported by Excel when CreateFile starts; it is parsed with CDec, and output
    ''' is refused below 12.
    ''' </summary>
    Private _excelVersion As String = ""
    ''' <summary>
    ''' Every template sheet key the sheet loop visits, in visiting order; CreateFile clears and
    ''' refills it on each call, so repeated calls on one instance do not accumulate keys. Workbook
    ''' sheets whose key is absent here are neither filled nor deleted.
    ''' </summary>
    Private _allSheetKeys As List(Of TemplateKeys) = New List(Of TemplateKeys)

#Region "コンストラクター"
    ''' <summary>
    ''' Copies the base Document into _document right after base construction and sets the display
    ''' text for this print item.
    ''' </summary>
    Public Sub New(ByVal ownerCollection As PrintDocumentCollection)
        MyBase.New(ownerCollection)
        Me._document = Me.Document
        Me.Text = "建設評価申請書"
    End Sub
#End Region

    Public Overrides ReadOnly Property TemplateFileName As String
        Get
            ' Only the file name; CreateFile swaps it inside TemplateFilePath to reach the copy
            ' under the 施工状況報告書 subfolder.
            Return "建設評価申請書出力用.xls"
        End Get
    End Property

    Public Overrides ReadOnly Property PaperSizeName As String
        Get
            '印刷する用紙
            Return "A4"
        End Get
    End Property

    ''' <summary>
    ''' Keys of the sheets to keep for the current document, rebuilt from scratch on each CreateFile
    ''' call; a key in _allSheetKeys but not here means that sheet is deleted from the output book.
    ''' </summary>
    Private _sheetKeys As New List(Of TemplateKeys)

    ''' <summary>
    ''' Returns True when the output workbook was written and saved. On any failure after the copy,
    ''' the output file is deleted, so a False result leaves no partial workbook at outputFilePath.
    ''' The steps run in a fixed order: copy the template, check the Excel version, choose the
    ''' sheets, fill or delete them, save, then close.
    ''' </summary>
    Public Overrides Function CreateFile(ByVal outputFilePath As String, ByVal progressChangedArgment As Object, Optional ByVal removeFreeSheet As Boolean = True, Optional ByVal removeSheets As List(Of String) = Nothing) As Boolean

        ' ret gates each later stage; once it is False, the remaining stages are skipped and the
        ' cleanup at the end removes the copied file.
        Dim ret As Boolean = True

        Dim tgtTmpFilePath As String = outputFilePath
        ' Inserts the subfolder in front of the template name, e.g. a path ending
        ' "\建設評価申請書出力用.xls" becomes one ending "\施工状況報告書\建設評価申請書出力用.xls"; Replace changes every
        ' occurrence of the name in the path.
        Dim sourceFilePath As String = Replace(Me.TemplateFilePath, Me.TemplateFileName, "施工状況報告書\" & Me.TemplateFileName)
        '雛型ファイルを、出力先にコピーする
        If ret = True Then
            Try
                ' Overwrite is True, so an existing file at outputFilePath is replaced; the
                ' template itself is never opened, only this copy.
                System.IO.File.Copy(sourceFilePath, tgtTmpFilePath, True)
            Catch ex As Exception
                MessageBox.Show(Me.FileName & " をコピーできませんでした。" & vbCrLf & vbCrLf & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' No Excel instance exists yet here, so there is nothing to close.
                ret = False
            End Try
        End If

        If ret = True Then
            ' A fresh Excel instance is created per call and is quit at the end of this branch, on
            ' the version-check failure as well as after saving.
            Dim excelApp As New Excel
            ' Suppressing alerts keeps sheet Delete and Save from stopping on confirmation
            ' prompts.
            excelApp.DisplayAlerts = False 'メッセージを非表示にする
            excelApp.ScreenUpdating = False
            Me._excelVersion = excelApp.Version

            ' A version text such as "12.0" converts to a decimal; anything below 12 stops here,
            ' Excel is quit and the copied file removed before ret turns False.
            If CDec(Me._excelVersion) < 12 Then
                MessageBox.Show("Microsoft Excel2007以降をお使い下さい。" & vbCrLf & "処理を中止します。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                excelApp.Quit()
                If System.IO.File.Exists(tgtTmpFilePath) Then System.IO.File.Delete(tgtTmpFilePath)
                ret = False
            End If

            If ret = True Then
                ' The workbook is opened from the copied output file, so all edits and the Save go
                ' to outputFilePath.
                Dim books = excelApp.WorkBooks
                Dim book = books.Open(tgtTmpFilePath)
                Dim sheets = book.WorkSheets

                ' -1 means no applicant is flagged for the first page; otherwise it holds the
                ' lowest-numbered flagged applicant, 1 to 5, because the ElseIf chain stops at the
                ' first True flag. Here only whether it is -1 matters: that picks the one-name or
                ' two-name first page.
                Dim applyerSend As Integer = -1
                ' Counts applicants 1 to 5 whose kana company name is entered; e.g. entries for
                ' applicants 1, 2 and 4 give 3. The count decides whether 別紙１ is kept and which
                ' attorney sheets are kept.
                Dim applyerSend2 As Integer = 0

                If True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                    applyerSend = 1
                ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                    applyerSend = 2
                ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                    applyerSend = 3
                ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                    applyerSend = 4
                ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                    applyerSend = 5
                End If

                If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ) Then applyerSend2 += 1
                If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ) Then applyerSend2 += 1
                If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ) Then applyerSend2 += 1
                If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ) Then applyerSend2 += 1
                If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ) Then applyerSend2 += 1

                ' This order is the order in which sheets are processed; sheets are located by
                ' key, so it need not match the workbook's tab order.
                Me._allSheetKeys.Clear()

                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第一面_一名用)       '0
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第一面_二名用)       '1

                Me._allSheetKeys.Add(TemplateKeys.申請書_変更建設第一面_一名用)
                Me._allSheetKeys.Add(TemplateKeys.申請書_変更建設第一面_二名用)

                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第三面)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙１)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙３)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙４)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙５)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙６)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙７戸建)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙７併用)
                Me._allSheetKeys.Add(TemplateKeys.申請書_申出書_別添)
                Me._allSheetKeys.Add(TemplateKeys.申請書_設計委任状_一名用)
                Me._allSheetKeys.Add(TemplateKeys.申請書_設計委任状_二名用)
                Me._allSheetKeys.Add(TemplateKeys.申請書_設計委任状_三名用)
                Me._allSheetKeys.Add(TemplateKeys.申請書_設計委任状_別紙)
                Me._allSheetKeys.Add(TemplateKeys.申請書_建設注意事項)
                Me._allSheetKeys.Add(TemplateKeys.申請書_変更建設注意事項)


                ' Cleared so a second call on the same instance does not keep sheets chosen for an
                ' earlier document.
                Me._sheetKeys.Clear()

                ' IsModifiedConstruction picks between the construction and modified-construction
                ' first pages; the same flag later picks the notes sheet, so the first page and
                ' the notes come from the same family.
                If Me._document.Properties.IsModifiedConstruction = False Then
                    If applyerSend = -1 Then
                        Me._sheetKeys.Add(TemplateKeys.申請書_建設第一面_一名用)
                    Else
                        Me._sheetKeys.Add(TemplateKeys.申請書_建設第一面_二名用)
                    End If
                Else
                    If applyerSend = -1 Then
                        Me._sheetKeys.Add(TemplateKeys.申請書_変更建設第一面_一名用)
                    Else
                        Me._sheetKeys.Add(TemplateKeys.申請書_変更建設第一面_二名用)
                    End If
                End If
                ' The second page is added unconditionally, so it is kept for every document.
                Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面)

                ' The third page is kept when the main window season is 建設評価 or when the
                ' alteration flag 建設_申請する工事の概要 is set.
                If Me._document.Root.MainWindow.Season = ZALRETRAConstants.Season.建設評価 OrElse Me._document.Alteration.GetBoolValue(DocumentAlterationKeys.建設_申請する工事の概要) Then

                    Me._sheetKeys.Add(TemplateKeys.申請書_建設第三面)

                End If

                ' 別紙１ is kept only when at least one applicant kana company name is entered.
                If applyerSend2 > 0 Then Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙１)

                ' Each of 別紙３ to 別紙６ is kept when the ApplicationSummary indexer returns a value
                ' above zero for the matching person page.
                If Me._document.ApplicationSummary(PersonPages.代表以外の建築主) > 0 Then Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙３)
                If Me._document.ApplicationSummary(PersonPages.代表以外の設計者) > 0 Then Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙４)
                If Me._document.ApplicationSummary(PersonPages.代表以外の工事監理者) > 0 Then Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙５)
                If Me._document.ApplicationSummary(PersonPages.代表以外の工事施工者) > 0 Then Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙６)

                ' At most one 別紙７ variant is kept; for any other construction method neither is
                ' added and both are deleted.
                If Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                    Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙７戸建)
                ElseIf Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                    Me._sheetKeys.Add(TemplateKeys.申請書_建設第二面_別紙７併用)
                End If

                '申出書（別添）
                'もし、基礎ぐい工法による場合で（施工状況報告書第四面（別紙）)、液状化に関する情報提供を行う場合は、添付してください。）
                If Me._document.IndicationConstruction.GetValue(DocumentIndicationKeys.液状化情報提供する) = "1" Then
                    Me._sheetKeys.Add(TemplateKeys.申請書_申出書_別添)
                End If

                ' Attorney sheets follow the applicant count: 0 keeps the one-name sheet, 1 the
                ' two-name, 2 the three-name, and 3 or more the three-name sheet plus its
                ' attachment; e.g. applyerSend2 = 4 keeps 三名用 and 別紙.
                Select Case applyerSend2
                    Case 0
                        Me._sheetKeys.Add(TemplateKeys.申請書_設計委任状_一名用)
                    Case 1
                        Me._sheetKeys.Add(TemplateKeys.申請書_設計委任状_二名用)
                    Case 2
                        Me._sheetKeys.Add(TemplateKeys.申請書_設計委任状_三名用)
                    Case Is > 2 '以上
                        Me._sheetKeys.Add(TemplateKeys.申請書_設計委任状_三名用)
                        Me._sheetKeys.Add(TemplateKeys.申請書_設計委任状_別紙)
                End Select


                ' The same flag as the first-page choice above picks which notes sheet is kept.
                If Me._document.Properties.IsModifiedConstruction = False Then
                    Me._sheetKeys.Add(TemplateKeys.申請書_建設注意事項)
                Else
                    Me._sheetKeys.Add(TemplateKeys.申請書_変更建設注意事項)
                End If

                ' An exception during filling, deleting or saving only sets ret to False; the
                ' release steps below still run and the output file is then deleted.
                Try

                    For Each tObj In Me._allSheetKeys

                        Dim excelsheet As WorkSheet = Nothing
                        ' Each sheet name must carry its key after a "+", e.g. a sheet named
                        ' "x+12" matches the key whose integer value is 12; a name without "+"
                        ' makes Split's index fail and the whole output fail. The search runs from
                        ' the last index and exits on the first hit, so the highest-indexed sheet
                        ' wins if two share a key. Count is re-read for each key, so deletions in
                        ' earlier passes are accounted for.
                        For sheetIndex As Integer = sheets.Count - 1 To 0 Step -1
                            excelsheet = sheets.Item(sheetIndex)
                            Dim sheetKey As String = excelsheet.Name.Split("+"c)(1)
                            If IsNumeric(sheetKey) Then
                                If CInt(sheetKey) = CInt(tObj) Then
                                    '一致したシートオブジェクトを取得
                                    Exit For
                                End If
                            End If
                            ' Reset so that a full pass with no match leaves excelsheet as Nothing
                            ' and the sheet steps below are skipped.
                            excelsheet = Nothing
                        Next

                        If Not IsNothing(excelsheet) Then
                            ' Each matched sheet is activated before it is filled or deleted.
                            excelsheet.Activate()

                            If Me._sheetKeys.Contains(tObj) Then

                                ' Each kept sheet gets its own fill routine and is then renamed,
                                ' dropping the "+key" suffix; both first-page variants become
                                ' "第一面", which is possible because only one of them is ever kept.
                                Select Case tObj
                                    ' These keys get no fill and keep their template name.
                                    Case TemplateKeys.申請書_変更第一面_一名用,
                                         TemplateKeys.申請書_変更第一面_二名用, TemplateKeys.申請書_変更注意事項_戸建,
                                        TemplateKeys.申請書_変更注意事項_併用

                                    Case TemplateKeys.申請書_建設第一面_一名用
                                        TransferSheet1_1(excelsheet)
                                        excelsheet.Name = "第一面"
                                    Case TemplateKeys.申請書_建設第一面_二名用
                                        TransferSheet1_2(excelsheet)
                                        excelsheet.Name = "第一面"


                                    Case TemplateKeys.申請書_変更建設第一面_一名用
                                        TransferSheet1_1Modify(excelsheet)
                                        excelsheet.Name = "第一面"
                                    Case TemplateKeys.申請書_変更建設第一面_二名用
                                        TransferSheet1_2Modify(excelsheet)
                                        excelsheet.Name = "第一面"


                                    Case TemplateKeys.申請書_建設第二面
                                        TransferSheetSide2(excelsheet)
                                        excelsheet.Name = "第二面"

                                    Case TemplateKeys.申請書_建設第三面
                                        TransferSheetSide3(excelsheet)
                                        excelsheet.Name = "第三面"

                                    Case TemplateKeys.申請書_建設第二面_別紙１
                                        TransferSheetSide2ext1(excelsheet)
                                        excelsheet.Name = "第二面（別紙１）"

                                    Case TemplateKeys.申請書_建設第二面_別紙３
                                        TransferSheetSide2ext3(excelsheet)
                                        excelsheet.Name = "第二面（別紙３）"

                                    Case TemplateKeys.申請書_建設第二面_別紙４
                                        TransferSheetSide2ext4(excelsheet)
                                        excelsheet.Name = "第二面（別紙４）"

                                    Case TemplateKeys.申請書_建設第二面_別紙５
                                        TransferSheetSide2ext5(excelsheet)
                                        excelsheet.Name = "第二面（別紙５）"

                                    Case TemplateKeys.申請書_建設第二面_別紙６
                                        TransferSheetSide2ext6(excelsheet)
                                        excelsheet.Name = "第二面（別紙６）"

                                    ' Both 別紙７ variants are renamed to the same name; only one is
                                    ' kept, so the names do not collide.
                                    Case TemplateKeys.申請書_建設第二面_別紙７戸建
                                        TransferSheetSide2ext7a(excelsheet)
                                        excelsheet.Name = "第二面（別紙７）"

                                    Case TemplateKeys.申請書_建設第二面_別紙７併用
                                        TransferSheetSide2ext7b(excelsheet)
                                        excelsheet.Name = "第二面（別紙７）"

                                    Case TemplateKeys.申請書_申出書_別添
                                        TransferSheetExtend(excelsheet)
                                        excelsheet.Name = "申出書（別添）"


                                    ' The three attorney variants share the name "委任状"; only one
                                    ' of them is ever kept, while the attachment is renamed
                                    ' separately.
                                    Case TemplateKeys.申請書_設計委任状_一名用
                                        TransferSheetAttorney1(excelsheet)
                                        excelsheet.Name = "委任状"

                                    Case TemplateKeys.申請書_設計委任状_二名用
                                        TransferSheetAttorney2(excelsheet)
                                        excelsheet.Name = "委任状"

                                    Case TemplateKeys.申請書_設計委任状_三名用
                                        TransferSheetAttorney3(excelsheet)
                                        excelsheet.Name = "委任状"

                                    Case TemplateKeys.申請書_設計委任状_別紙
                                        TransferSheetAttorneyExt(excelsheet)
                                        excelsheet.Name = "委任状（別紙）"

                                    ' Notes sheets get only the footer update, with no placeholder
                                    ' fill.
                                    Case TemplateKeys.申請書_建設注意事項
                                        UpdateFooter(excelsheet, Me._document)
                                        excelsheet.Name = "注意事項"
                                    Case TemplateKeys.申請書_変更建設注意事項
                                        UpdateFooter(excelsheet, Me._document)
                                        excelsheet.Name = "注意事項"
                                End Select
                            Else
                                ' Sheets not chosen for this document are removed; DisplayAlerts
                                ' False keeps Delete from prompting.
                                excelsheet.Delete()
                            End If
                        End If
                        excelsheet.Dispose()
                    Next
                    ' Activating the first remaining sheet before saving makes the saved book open
                    ' on it.
                    If book.WorkSheets.Count > 0 Then
                        book.WorkSheets.Item(0).Activate()
                    End If

                    book.Save()
                Catch ex As Exception
                    ret = False
                End Try

                ' Release order: the sheets wrapper, then closing the book, then the workbooks
                ' collection, then quitting Excel.
                If Not sheets Is Nothing Then sheets.Dispose()

                'ブックを閉じる。
                If Not book Is Nothing Then book.Close()
                If Not books Is Nothing Then books.Dispose()
                'エクセル本体を閉じる

                If Not excelApp Is Nothing Then excelApp.Quit()
            End If
        End If

        ' Covers every failure after the copy, including the version check and any exception in
        ' the sheet loop.
        If ret = False AndAlso System.IO.File.Exists(tgtTmpFilePath) = True Then
            System.IO.File.Delete(tgtTmpFilePath)
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Returns the date as the year, a 2-character month and a 2-character day joined with 年, 月 and
    ''' 日, right-aligning single digits with a space; e.g. month 3 and day 15 give " 3月15日" after
    ''' the year. Text that IsDate rejects, including empty text, yields the blank placeholder with
    ''' half-width spaces.
    ''' </summary>
    Private Function DateConvForReport(ByVal dateText As String) As String

        Dim ret As String = "    年  月  日"

        If IsDate(dateText) = True Then
            Dim dateValue As Date = CDate(dateText)

            Dim sYear As String = Format(dateValue.Year, "####")
            Dim sMonth As String = Space(2) & Format(dateValue.Month, "##")
            ' Two spaces plus the number, then the last two characters: "  3" gives " 3", and "
            ' 12" gives "12".
            sMonth = Mid(sMonth, sMonth.Length - 1, 2)
            Dim sDay As String = Space(2) & Format(dateValue.Day, "##")
            sDay = Mid(sDay, sDay.Length - 1, 2)
            ret = sYear & "年" & sMonth & "月" & sDay & "日"
        End If

        Return ret

    End Function

    ''' <summary>
    ''' Fills the one-name first page: reads the whole used range as one array, replaces each "#"
    ''' placeholder cell with a document value, writes the array back and then updates the footer.
    ''' </summary>
    Private Sub TransferSheet1_1(ByVal sheet As WorkSheet)
        Dim usedRange As Izumi.ExcelLateBinding.Range = sheet.UsedRange
        Dim values As Object(,) = usedRange.Value

        ' Excel returns the range value as a 1-based array, so the indexes run from 1 to each
        ' dimension's length.
        For row As Integer = 1 To values.GetLength(0)
            For col As Integer = 1 To values.GetLength(1)
                If IsNothing(values.GetValue(row, col)) = False Then
                    Dim itmVal As String = values.GetValue(row, col).ToString
                    If itmVal.StartsWith("#") Then
                        ' Every "#" in the text is removed before conversion, then this sheet's
                        ' offset is added; e.g. "#10010" becomes 10010 + 2100000 = 2110010, the
                        ' evaluation organization slot.
                        Dim hozonKey As Integer = ConvertValue.ToInt(Replace(itmVal, "#", ""))
                        hozonKey += 2100000
                        ' A placeholder whose key matches no Case keeps this empty string, so the
                        ' cell is blanked rather than left showing "#".
                        Dim hozonData As String = ""
                        Select Case hozonKey
                            Case 2110000
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.第一面一名_申請日)
                                hozonData = Me.DateConvForReport(hozonData)

                            Case 2110010
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.第一面一名_評価機関名)
                                If hozonData.Trim.Length = 0 Then
                                    hozonData = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                                End If
                            Case 2110020
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                            Case 2110030
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
                            Case 2110040
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                            Case 2110050
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                            Case 2110060
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                            Case 2110061
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                        End Select

                        values.SetValue(hozonData, row, col)

                    End If
                End If
            Next
        Next

        ' One assignment writes every replacement back to Excel; cells that held no placeholder
        ' are written back with the values they were read with.
        usedRange.Value = values
        ' The footer is updated after the values are written, and the usedRange wrapper is
        ' released last.
        UpdateFooter(sheet, Me._document)
        usedRange.Dispose()
    End Sub
    ''' <summary>
    ''' Fills the two-name first page the same way with offset 2200000; in addition, slots 2210021
    ''' and 2210031 take the company and name of the applicant flagged for the first page.
    ''' </summary>
    Private Sub TransferSheet1_2(ByVal sheet As WorkSheet)

        ' Recomputed with the same ElseIf chain as CreateFile, so it selects the same
        ' lowest-numbered flagged applicant; if none is flagged it stays -1 and both applicant
        ' slots are blanked.
        Dim applyerSend As Integer = -1
        If True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
            applyerSend = 1
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
            applyerSend = 2
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
            applyerSend = 3
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
            applyerSend = 4
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
            applyerSend = 5
        End If

        Dim usedRange As Izumi.ExcelLateBinding.Range = sheet.UsedRange
        Dim values As Object(,) = usedRange.Value

        For row As Integer = 1 To values.GetLength(0)
            For col As Integer = 1 To values.GetLength(1)
                If IsNothing(values.GetValue(row, col)) = False Then
                    Dim itmVal As String = values.GetValue(row, col).ToString
                    If itmVal.StartsWith("#") Then
                        Dim hozonKey As Integer = ConvertValue.ToInt(Replace(itmVal, "#", ""))
                        hozonKey += 2200000
                        Dim hozonData As String = ""
                        Select Case hozonKey
                            Case 2210000 '申請日
                                ' Unlike the one-name page, the date comes from
                                ' Properties.ApplyDateConstruction as stored, with no
                                ' DateConvForReport formatting; only an empty value is replaced by
                                ' the full-width placeholder.
                                hozonData = Me._document.Properties.ApplyDateConstruction
                                If hozonData.Length = 0 Then hozonData = "　　　　年　　月　　日"
                            Case 2210010
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.第一面二名_評価機関名)
                                If hozonData.Trim.Length = 0 Then
                                    hozonData = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                                End If
                            Case 2210020
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                            Case 2210030
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)

                            Case 2210040
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                            Case 2210050
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                            Case 2210060
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                            Case 2210061
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)

                            Case 2210021
                                Select Case applyerSend
                                    Case 1
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                                    Case 2
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名)
                                    Case 3
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名)
                                    Case 4
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名)
                                    Case 5
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名)
                                End Select
                            Case 2210031
                                Select Case applyerSend
                                    Case 1
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
                                    Case 2
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名)
                                    Case 3
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名)
                                    Case 4
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名)
                                    Case 5
                                        hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名)
                                End Select
                        End Select

                        values.SetValue(hozonData, row, col)

                    End If
                End If
            Next
        Next

        usedRange.Value = values
        UpdateFooter(sheet, Me._document)
        usedRange.Dispose()

    End Sub

    ''' <summary>
    ''' Fills the one-name modified-construction first page with offset 3300000; besides the fields
    ''' it shares with the plain first page, it fills the evaluation issue number, the issue date
    ''' formatted by DateConvForReport, the issuer's two lines and three lines of change summary.
    ''' E.g. "#10110" becomes 3310110, the issue date.
    ''' </summary>
    Private Sub TransferSheet1_1Modify(ByVal sheet As WorkSheet)
        Dim usedRange As Izumi.ExcelLateBinding.Range = sheet.UsedRange
        Dim values As Object(,) = usedRange.Value

        For row As Integer = 1 To values.GetLength(0)
            For col As Integer = 1 To values.GetLength(1)
                If IsNothing(values.GetValue(row, col)) = False Then
                    Dim itmVal As String = values.GetValue(row, col).ToString
                    If itmVal.StartsWith("#") Then
                        Dim hozonKey As Integer = ConvertValue.ToInt(Replace(itmVal, "#", ""))
                        hozonKey += 3300000
                        Dim hozonData As String = ""
                        Select Case hozonKey
                            Case 3310000
                                hozonData = Me._document.Properties.ApplyDateConstruction
                                If hozonData.Length = 0 Then hozonData = "　　　　年　　月　　日"

                            Case 3310010
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価機関名)
                                If hozonData.Trim.Length = 0 Then
                                    hozonData = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                                End If
                            Case 3310020
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                            Case 3310030
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
                            Case 3310040
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                            Case 3310050
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                            Case 3310060
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                            Case 3310061
                                hozonData = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                            Case 3310100
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付番号)
                            Case 3310110
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付年月日)
                                hozonData = Me.DateConvForReport(hozonData)
                            Case 3310120
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付者_上段)
                            Case 3310121
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価書交付者_下段)
                            Case 3310200 '変更の概要
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_1行目)
                            Case 3310201 '変更の概要
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_2行目)
                            Case 3310202 '変更の概要
                                hozonData = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_変更の概要_3行目)
                        End Select

                        values.SetValue(hozonData, row, col)

                    End If
                End If
            Next
        Next

        ' The whole array is written back in one assignment before the footer update, as on the
        ' other first pages.
        usedRange.Value = values
        UpdateFooter(sheet, Me._document)
        usedRange.Dispose()
    End Sub

End Class
End Namespace
