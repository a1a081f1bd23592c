Option Compare Text
Imports ZALRETRA.ZALRETRAConstants
Imports ZALRETRA
Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase

#Region "確認申請書・第一面"
        ''' <summary>
        ''' Fills the first face: the organization, the main applicant, whether the separate-sheet
        ''' note is needed, and one additional applicant chosen by the first-face flag.
        ''' </summary>
        Private Sub SyncLongTermConApplicationReport1After()
            ' reportValue is reused for every field in this method. Each field starts with a plain
            ' assignment before any &=, so text from the previous field never leaks into the next.
            Dim reportValue As String = ""
            '申請を行う機関
            reportValue = GetValue(DocumentLongTermKeys.確認_第一面_評価機関名)
            ' The organization name is defaulted only while the field is blank, so a name already
            ' on the form is never overwritten. The default is the configured name followed by a
            ' full-width space and the honorific.
            If reportValue.Length = 0 Then
                reportValue = _document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                ' SetValue runs only inside this branch, so when a name is already present the
                ' field is not touched at all, and a later change to the configured name does not
                ' reach an existing form.
                SetValue(DocumentLongTermKeys.確認_第一面_評価機関名, reportValue)
            End If

            '申請者の住所
            reportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' The four address parts are appended with no separator. An empty part simply drops
            ' out, so a missing ward gives prefecture, city and lot number run together.
            reportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            reportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            reportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            ' Unlike the organization name, the applicant address and the two name fields below
            ' are rewritten on every run, so edits made directly on the form are replaced by the
            ' application summary values.
            SetValue(DocumentLongTermKeys.確認_第一面_申請者の住所, reportValue)

            '申請者の氏名
            reportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            ' The main applicant's company name fills the applicant name field, while its person
            ' name fills the representative field below.
            SetValue(DocumentLongTermKeys.確認_第一面_申請者の氏名又は名称, reportValue)

            '代表者の氏名
            reportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.確認_第一面_代表者の氏名, reportValue)

            '記入漏れは下記に記入
            '　依頼者が1名でも会社名と氏名を記入してIsSelected =True にすると
            '　必ずand条件を含む分岐に入り、2人目以降を対象とする書式が
            '　記入されてしまう。
            '　これを避けるため人数を数えてその人数に応じてフォーマットを変更する。

            Dim ReportCount As Integer = 0
            ' A slot is counted only if it has a company-name kana entered and is not flagged for
            ' the first face, because a flagged slot is printed on the face itself. Example: slots
            ' 1 and 2 entered with slot 1 flagged gives a count of 1.
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ)) Then
                ' The flag is read only for slots that have a kana entered, so a flagged slot with
                ' no kana is not counted. The LineNo selection further down does not check the
                ' kana, so it can still pick such a slot.
                If Not (_document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)) Then
                    ReportCount += 1
                End If
            End If
            ' Slots 2 to 5 repeat the same test. Example: slots 1, 3 and 5 entered with none
            ' flagged gives 3, and the same slots with slot 3 flagged gives 2.
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ)) Then
                If Not (_document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)) Then
                    ReportCount += 1
                End If
            End If
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ)) Then
                If Not (_document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)) Then
                    ReportCount += 1
                End If
            End If
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ)) Then
                If Not (_document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)) Then
                    ReportCount += 1
                End If
            End If
            If (_document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ)) Then
                If Not (_document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)) Then
                    ReportCount += 1
                End If
            End If

            ' Any applicant left off the face brings in the separate-sheet note. A count of zero
            ' writes an empty string, so a note from an earlier run does not remain.
            If ReportCount > 0 Then
                ' The text in _certificationDocCommentText is written unchanged. The count only
                ' decides whether it appears, so one left-off applicant and five give the same
                ' note.
                reportValue = _certificationDocCommentText
            Else
                reportValue = ""
            End If

            ' This field is written on every run, with either the note or an empty string.
            SetValue(DocumentLongTermKeys.確認_第一面_別紙記載文言, reportValue)

            'PrintFlag
            'チェックの付いている番号を取る
            Dim LineNo As Integer = -1
            ' This stays True. It is only the value each flag is compared against below.
            Dim IsSelected As Boolean = True

            ' The first slot whose show-on-first-face flag is True wins, checked in order 1 to 5,
            ' and any later flagged slot is ignored. Example: if slots 2 and 4 are both flagged,
            ' LineNo is 2.
            If IsSelected = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                ' IsSelected is True, so each test is simply whether that slot's flag is True.
                LineNo = 1
            ElseIf IsSelected = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                LineNo = 2
            ElseIf IsSelected = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                LineNo = 3
            ElseIf IsSelected = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                LineNo = 4
            ElseIf IsSelected = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                LineNo = 5
            End If

            ' If no slot is flagged, LineNo stays -1 and the second-applicant fields are
            ' written as empty strings, so nothing from an earlier run remains.
            If LineNo <> -1 Then
                '2名目に印刷する依頼者が見つかったら情報を取得して記入
                Dim Address As String = ""
                ' The three values start empty, but the Select below always assigns all three,
                ' because LineNo can only be 1 to 5 inside this branch.
                Dim CopmanyName As String = ""
                Dim UserName As String = ""

                ' The same four address parts and two names are read for whichever slot was
                ' picked, then written to the second-applicant fields.
                Select Case LineNo
                    ' The Select has no Case Else. No other value can reach it, since LineNo is
                    ' set only to -1 or to one of these numbers.
                    Case 1
                        'インデックス要素を使って呼び出すものは直値ではなく 以下のように表現して更新性を上げる
                        Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                        CopmanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                        ' The person name goes to the representative field, matching how the main
                        ' applicant's 氏名 is placed above.
                        UserName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                    Case 2
                        Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                        CopmanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                        UserName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                    Case 3
                        Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                        CopmanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                        UserName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
                    Case 4
                        Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                        CopmanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                        UserName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
                    Case 5
                        Address = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                        Address &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                        CopmanyName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                        UserName = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
                End Select


                '申請者の住所
                SetValue(DocumentLongTermKeys.確認_第一面_申請者の住所_2名目, Address)

                '申請者の氏名
                SetValue(DocumentLongTermKeys.確認_第一面_申請者の氏名又は名称_2名目, CopmanyName)

                '代表者の氏名
                SetValue(DocumentLongTermKeys.確認_第一面_代表者の氏名_2名目, UserName)
            Else
                ' Each field is cleared separately, so a second applicant shown by an earlier run
                ' is removed once no flag is set.
                SetValue(DocumentLongTermKeys.確認_第一面_申請者の住所_2名目, "")
                SetValue(DocumentLongTermKeys.確認_第一面_申請者の氏名又は名称_2名目, "")
                SetValue(DocumentLongTermKeys.確認_第一面_代表者の氏名_2名目, "")
            End If
        End Sub
#End Region

#Region "確認申請書・第二面"
        ''' <summary>
        ''' Fills the second face from the overview, switching the floor-area and unit-count rows by
        ''' construction method.
        ''' </summary>
        Private Sub SyncLongTermConApplicationReport2After()
            ' reportValue is reused for every field of the second face, and each field starts with
            ' a plain assignment.
            Dim reportValue As String = ""
            '1地名地番
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            reportValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            reportValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            reportValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            ' The site location comes from the overview's place-name parts, not from any applicant
            ' address, and is joined with no separator.
            SetValue(DocumentLongTermKeys.確認_第二面_1_地名地番, reportValue)

            '住宅の名称
            reportValue = _document.Properties.SubjectName
            ' The house name comes from the document properties rather than the overview.
            SetValue(DocumentLongTermKeys.確認_第二面_名称, reportValue)

            '敷地面積
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.敷地面積)
            ' The site area is copied as text, with no numeric check and no unit added.
            SetValue(DocumentLongTermKeys.確認_第二面_2_敷地面積, reportValue)

            '建築物の種類
            SetValue(DocumentLongTermKeys.確認_第二面_新築, Boolean.TrueString)
            ' The new-build box is always set and the extension or alteration box is always
            ' cleared. Nothing in this method ever marks a build as an extension.
            SetValue(DocumentLongTermKeys.確認_第二面_増築改築, "")

            '建築面積
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.建築面積)
            ' Building area and total floor area are copied as entered. Nothing checks that the
            ' total matches the per-floor values written below.
            SetValue(DocumentLongTermKeys.確認_第二面_4_建築面積, reportValue)

            '床面積の合計
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.延べ面積)
            SetValue(DocumentLongTermKeys.確認_第二面_5_床面積の合計, reportValue)

            '建て方
            Select Case _document.Properties.ConstructionMethod
                ' Only the two listed construction methods set these boxes, and each sets exactly
                ' one of them. For any other method both boxes keep the values from an earlier
                ' run.
                Case ConstructionMethodKeys.戸建て住宅
                    SetValue(DocumentLongTermKeys.確認_第二面_6_建て方_一戸建ての住宅, Boolean.TrueString)
                    SetValue(DocumentLongTermKeys.確認_第二面_6_建て方_共同住宅等, "")
                Case ConstructionMethodKeys.併用住宅
                    SetValue(DocumentLongTermKeys.確認_第二面_6_建て方_一戸建ての住宅, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_6_建て方_共同住宅等, Boolean.TrueString)
            End Select

            '建て方が　一戸建ての住宅　の場合に、各階の床面積を入力
            Select Case _document.Properties.ConstructionMethod
                Case ConstructionMethodKeys.戸建て住宅
                    ' For a detached house the five floor rows are copied from the overview text
                    ' for text. An empty overview value clears the matching row.
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階1)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積1_階, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積1_面積, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階2)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積2_階, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積2_面積, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階3)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積3_階, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積3_面積, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階4)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積4_階, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積4_面積, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階5)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積5_階, reportValue)
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積5_面積, reportValue)

                    '住戸の数（空）
                    SetValue(DocumentLongTermKeys.確認_第二面_住戸の数_建築物全体, "")
                    ' A detached house has no unit counts, so both count fields are cleared.
                    SetValue(DocumentLongTermKeys.確認_第二面_住戸の数_認定申請対象住戸, "")
                Case ConstructionMethodKeys.併用住宅
                    ' For a combined-use house the floor rows on this face are cleared. The
                    ' third-face method below writes the same overview floor values into its own
                    ' rows, whatever the construction method.
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積1_階, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積1_面積, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積2_階, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積2_面積, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積3_階, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積3_面積, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積4_階, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積4_面積, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積5_階, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_各階の床面積5_面積, "")

                    '住戸の数
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.建物全体)

                    ' A blank or whitespace-only building unit count is written as 1; the
                    ' applied-unit count below follows the same rule.
                    If reportValue.Trim.Length = 0 Then
                        reportValue = "1"
                    End If

                    SetValue(DocumentLongTermKeys.確認_第二面_住戸の数_建築物全体, reportValue)
                    ' The applied-unit count is read separately and gets the same blank-to-1
                    ' default. The two counts are not compared, so a target count larger than the
                    ' whole-building count is written as it is.
                    reportValue = _document.Overview.GetValue(DocumentOverviewKeys.評価対象住戸)
                    If reportValue.Trim.Length = 0 Then
                        reportValue = "1"
                    End If
                    SetValue(DocumentLongTermKeys.確認_第二面_住戸の数_認定申請対象住戸, reportValue)
            End Select

            '最高の高さ
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.最高の高さ)
            ' Heights and storey counts are copied as text without checks, so a blank overview
            ' value clears the field.
            SetValue(DocumentLongTermKeys.確認_第二面_最高の高さ, reportValue)

            '最高の軒の高さ
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.最高の軒の高さ)
            SetValue(DocumentLongTermKeys.確認_第二面_最高の軒の高さ, reportValue)

            '階数（地上）
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.地上)
            SetValue(DocumentLongTermKeys.確認_第二面_階数_地上, reportValue)

            '階数（地下）
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.地下)
            SetValue(DocumentLongTermKeys.確認_第二面_階数_地下, reportValue)

            '構造 主要構造部である躯体の構造（主要構造部である躯体の一部が木造の場合にあっては、木造以外の構造）
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.構造入力)

            ' A hand-entered structure takes precedence over the selected one. Only a zero-length
            ' value falls back, so whitespace counts as entered, unlike the unit counts above,
            ' which are trimmed.
            If reportValue.Length = 0 Then
                reportValue = _document.Overview.GetValue(DocumentOverviewKeys.構造)
            End If

            SetValue(DocumentLongTermKeys.確認_第二面_8_構造_主, reportValue)

            '一部
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.一部入力)
            ' The partial structure follows the same rule as the main structure. A zero-length
            ' hand entry falls back to the selected value, and whitespace counts as entered.
            If reportValue.Length = 0 Then
                reportValue = _document.Overview.GetValue(DocumentOverviewKeys.一部)
            End If
            SetValue(DocumentLongTermKeys.確認_第二面_8_構造_一部, reportValue)

            '着手予定年月日・認定申請予定日
            Dim tmpDate As DateTime = DateTime.MinValue
            ' tmpDate starts at DateTime.MinValue and reportValue at an empty string, which is
            ' what gets written if parsing fails.
            reportValue = String.Empty
            ' Parsing uses the current culture. An empty or unparseable date leaves the field
            ' blank rather than raising an error.
            If (DateTime.TryParse(_document.Overview.GetValue(DocumentOverviewKeys.着手予定日), tmpDate) = True) Then
                ' With the era flag set, formatting is handed to ConvertToEraDate on the
                ' application config. Otherwise the Format call builds the string from
                ' CalenderFormatString.
                If _document.Properties.IsWarekiDate = True Then
                    reportValue = _document.Root.AppConfig.ConvertToEraDate(tmpDate)
                Else
                    ' In this branch the era flag is always False, so the Western calendar format
                    ' is requested.
                    reportValue = Format(tmpDate, CalenderFormatString(_document.Properties.IsWarekiDate))
                End If
            End If
            ' The start date field is written on every run, so a date removed from the overview
            ' clears it here.
            SetValue(DocumentLongTermKeys.確認_第二面_10_着手予定年月日, reportValue)

            ' This reset is needed because tmpDate and reportValue are reused. Without it, a
            ' failed parse would carry the start date into the application date field.
            reportValue = String.Empty
            ' The planned application date goes through the same parse and era choice as the start
            ' date.
            If (DateTime.TryParse(_document.Overview.GetValue(DocumentOverviewKeys.認定申請日), tmpDate) = True) Then
                If _document.Properties.IsWarekiDate = True Then
                    reportValue = _document.Root.AppConfig.ConvertToEraDate(tmpDate)
                Else
                    reportValue = Format(tmpDate, CalenderFormatString(_document.Properties.IsWarekiDate))
                End If
            End If
            SetValue(DocumentLongTermKeys.確認_第二面_10_認定申請予定日, reportValue)

            '区分所有住宅
            'まず「一戸建ての住宅」の場合
            Select Case _document.Properties.ConstructionMethod
                ' Both boxes are cleared for a detached house, and exactly one is set for a
                ' combined-use house. Any other construction method leaves both as they were.
                Case ConstructionMethodKeys.戸建て住宅
                    SetValue(DocumentLongTermKeys.確認_第二面_区分所有住宅の該当の無, "")
                    SetValue(DocumentLongTermKeys.確認_第二面_区分所有住宅の該当の有, "")
                Case ConstructionMethodKeys.併用住宅
                    '「区分所有住宅有」が1の時に区分所有住宅の該当の有     をチェック
                    '「区分所有住宅有」が1以外の時に区分所有住宅の該当の無をチェック
                    If _document.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有) = "1" Then
                        ' Only the exact string 1 selects 有. An empty value, or any other value
                        ' such as 0 or 2, selects 無.
                        SetValue(DocumentLongTermKeys.確認_第二面_区分所有住宅の該当の有, Boolean.TrueString)
                        SetValue(DocumentLongTermKeys.確認_第二面_区分所有住宅の該当の無, "")
                    Else
                        SetValue(DocumentLongTermKeys.確認_第二面_区分所有住宅の該当の無, Boolean.TrueString)
                        SetValue(DocumentLongTermKeys.確認_第二面_区分所有住宅の該当の有, "")
                    End If

            End Select
        End Sub
#End Region

#Region "確認申請書・第三面"

        ''' <summary>
        ''' Fills the third face: per-floor areas and the shared stair, corridor and elevator boxes.
        ''' </summary>
        Private Sub SyncLongTermConApplicationReport3After()
            ' reportValue is reused for each of the ten floor fields below.
            Dim reportValue As String = ""

            '各階ごとの床面積 並びに 共用階段、共用廊下、共用エレベーターの共用部分を設けた住戸の床面積
            '第4面	「3 各階ごとの床面積」の階1
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階1)
            ' These floor rows are written on every run, whatever the construction method or
            ' application style, so for a detached house they hold the same values as the
            ' second-face floor rows.
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの階1, reportValue)

            '「3 各階ごとの床面積」の床面積1
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積1, reportValue)

            '「3 各階ごとの床面積」の階2
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階2)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの階2, reportValue)

            '第4面	「3 各階ごとの床面積」の床面積2
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積2, reportValue)

            '第4面	「3 各階ごとの床面積」の階3
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階3)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの階3, reportValue)

            '第4面	「3 各階ごとの床面積」の床面積3
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積3, reportValue)

            '第4面	「3 各階ごとの床面積」の階4
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階4)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの階4, reportValue)

            '第4面	「3 各階ごとの床面積」の床面積4
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積4, reportValue)

            '第4面	「3 各階ごとの床面積」の階5
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.階5)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの階5, reportValue)

            '「3 各階ごとの床面積」の床面積5
            reportValue = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
            SetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積5, reportValue)

            '4面 5 共用階段、共用廊下、共用エレベーターの共用部分を設けた住戸の床面積（照合）
            '共用階段
            '第三面の入力がない場合、第4面のシステム入力値で第三面を更新。

            Dim KBool As Boolean
            ' KBool and MBool are reused for all three pairs. KBool holds the 無 box and MBool the
            ' 有 box, and each pair is read fresh before its own check.
            Dim MBool As Boolean

            ' Both boxes are read before any SetValue in this group, so the check sees the face as
            ' it was before this update.
            KBool = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第三面_併用_共用階段_無)
            MBool = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第三面_併用_共用階段_有)

            ' The design data's fourth-face answer is copied only when neither box is already
            ' checked on this face, so an answer given here is never replaced. The copy only sets
            ' boxes and never clears one; if the design data has both boxes checked, both are set
            ' here too.
            If KBool = False AndAlso MBool = False Then
                If (_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用階段_無)) Then
                    SetValue(DocumentLongTermKeys.確認_第三面_併用_共用階段_無, CStr(True))
                End If
                If (_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用階段_有)) Then

                    SetValue(DocumentLongTermKeys.確認_第三面_併用_共用階段_有, CStr(True))
                End If

            End If

            '第4面	「共用廊下」
            KBool = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第三面_併用_共用廊下_無)
            MBool = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第三面_併用_共用廊下_有)

            ' Corridors follow the same rule as the stairs. The design values are copied only when
            ' both boxes here are unset.
            If KBool = False AndAlso MBool = False Then

                If (_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用廊下_無)) Then
                    SetValue(DocumentLongTermKeys.確認_第三面_併用_共用廊下_無, CStr(True))
                End If
                If (_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_共用廊下_有)) Then
                    SetValue(DocumentLongTermKeys.確認_第三面_併用_共用廊下_有, CStr(True))
                End If
            End If

            '第4面	「エレベーター」
            KBool = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第三面_併用_エレベータ_無)
            ' The long-term keys spell エレベータ and the design keys spell エレベーター, so each name has to
            ' be used as it stands.
            MBool = _document.TemplateLongTerm.GetBoolValue(DocumentLongTermKeys.確認_第三面_併用_エレベータ_有)
            If KBool = False AndAlso MBool = False Then
                If (_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_エレベーター_無)) Then
                    SetValue(DocumentLongTermKeys.確認_第三面_併用_エレベータ_無, CStr(True))
                End If
                If (_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.第四面_エレベーター_有)) Then

                    SetValue(DocumentLongTermKeys.確認_第三面_併用_エレベータ_有, CStr(True))
                End If
            End If

        End Sub

        ''' <summary>
        ''' Fills the power of attorney: the delegated task, the building, the agent, and up to
        ''' three requesters.
        ''' </summary>
        Private Sub SyncLongTermConApplication()
            ' ReportValue is reused for each field of the power of attorney, and each field starts
            ' with a plain assignment.
            Dim ReportValue As String = ""
            ' 確認申請・委任状
            '委任業務
            '[委任状]
            ' 確認申請書・委任状_委任業務_確認申請
            If _document.Properties.IsModifiedLontTerm = True Then
                ' IsModifiedLontTerm decides which delegated task is marked. Exactly one of the
                ' two boxes is set and the other is cleared on every run.
                SetValue(DocumentLongTermKeys.確認申請書_委任状_委任業務_確認申請, "")
                SetValue(DocumentLongTermKeys.確認申請書_委任状_委任業務_変更確認申請, Boolean.TrueString)

            Else
                SetValue(DocumentLongTermKeys.確認申請書_委任状_委任業務_確認申請, Boolean.TrueString)
                SetValue(DocumentLongTermKeys.確認申請書_委任状_委任業務_変更確認申請, "")
            End If

            '建築物名称
            ReportValue = _document.Properties.SubjectName
            ' The building name and the location below use the same sources as the second face:
            ' the property name, and the overview place-name parts joined with no separator.
            SetValue(DocumentLongTermKeys.確認申請書_委任状_建築物名称, ReportValue)

            '住宅の位置(地名地番)
            ReportValue = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ReportValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            ReportValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            ReportValue &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentLongTermKeys.確認申請書_委任状_住宅の位置, ReportValue)

            '委任先
            '会社名
            ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            ' The agent's company name, person name and address come from the 代理者 keys of the
            ' application summary.
            SetValue(DocumentLongTermKeys.確認申請書_委任状_委任先_会社名, ReportValue)

            '氏名
            ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            SetValue(DocumentLongTermKeys.確認申請書_委任状_委任先_氏名, ReportValue)

            '住所
            ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            ' The agent address is joined into one field. The requester addresses below are
            ' instead split across two lines.
            ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            SetValue(DocumentLongTermKeys.確認申請書_委任状_委任先_住所, ReportValue)

            '依頼者1
            '住所[upper]
            ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' The main requester's address is split. Prefecture, city and ward are joined on the
            ' upper line, and the lot number goes alone on the lower line.
            ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者1_住所_上段, ReportValue)

            ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者1_住所_下段, ReportValue)

            '会社名[upper]
            ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            ' The company name goes on the upper name line and the representative's name on the
            ' lower one.
            SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者1_氏名_上段, ReportValue)

            '代表者の氏名[lower]
            ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者1_氏名_下段, ReportValue)

            '依頼者2
            Dim RequesterCount As Integer = _document.ApplicationSummary(PersonPages.代表以外の依頼者)
            ' RequesterCount comes from the application summary indexer for 代表以外の依頼者. A count of 1
            ' or more fills requester row 2 from slot 1. Rows are filled by this count alone,
            ' without the kana or first-face checks used on the first face.
            If RequesterCount >= 1 Then
                '住所[upper]
                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者2_住所_上段, ReportValue)

                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者2_住所_下段, ReportValue)

                '会社名[upper]
                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者2_氏名_上段, ReportValue)

                '代表者の氏名[lower]
                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
                ' When the count is 0 this block is skipped and row 2 keeps whatever it held
                ' before. This method never clears requester rows.
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者2_氏名_下段, ReportValue)
            End If
            '依頼者3
            If RequesterCount >= 2 Then
                '住所[upper]
                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                ' Row 3 is filled from slot 2 only when the count is at least 2. This method
                ' writes nothing for slots 3 to 5, however high the count is.
                ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                ReportValue &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者3_住所_上段, ReportValue)

                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者3_住所_下段, ReportValue)

                '会社名[upper]
                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者3_氏名_上段, ReportValue)

                '代表者の氏名[lower]
                ReportValue = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
                ' Slot 2's person name fills the lower name line of row 3, just as slot 1's fills
                ' row 2.
                SetValue(DocumentLongTermKeys.確認申請書_委任状_依頼者3_氏名_下段, ReportValue)
            End If
        End Sub
#End Region

    End Class
End Namespace
