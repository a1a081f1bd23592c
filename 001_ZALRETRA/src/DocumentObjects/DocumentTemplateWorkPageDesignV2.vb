' Copies values already gathered on the document (its Properties flags, Overview, IndicationDesign
' and ApplicationSummary) into design-form fields through SetValue, with one private routine per
' form area: the change-application attachment, the third and fourth pages, and the one-, two- and
' three-requester attorney forms. Each routine only reads from _document and writes through
' SetValue; none returns a value, and none reads anything another routine wrote, so they can run
' in any order. Checkbox fields are normally written as "True" for on and "" for off, and a source
' flag counts as on only when it equals "1". Option Compare Text makes every `=` between strings
' here a text comparison rather than a binary one.
Option Compare Text

Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageDesign
        Inherits SimpleDocumentBase

        ''' <summary>
        ''' Fills the 変更_第二面別紙5併用 checkbox group. Each target key takes the same numeric suffix as
        ''' its 性能表示項目 source (for example 性能表示項目8_3 goes to 変更_第二面別紙5併用_8_3), so the labels in the
        ''' Japanese comments are not what pairs them. The last four fields come from
        ''' IndicationDesign string values instead of Boolean properties.
        ''' </summary>
        Private Sub SyncDesignApplicationReport2_Separate5h_Modify()
            ' Reused for every item. Each Properties(...) lookup is stored in a Boolean, so the
            ' value it returns is converted to Boolean before the If test.
            Dim ret As Boolean = False
            Dim res As String = ""

            '耐震設計ルート1_2',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目1_2)
            ' Turns the Boolean into a form value: True gives "True" and False gives "" (not
            ' "False"). For example, if 性能表示項目1_2 is False, 変更_第二面別紙5併用_1_2 is cleared to "".
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_1_2, If(ret, "True", ""))
            '耐震設計ルート1_4',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目1_4)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_1_4, If(ret, "True", ""))
            '耐震設計ルート1_5',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目1_5)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_1_5, If(ret, "True", ""))

            '耐震設計ルート2_1',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目2_1)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_2_1, If(ret, "True", ""))
            '耐震設計ルート2_2',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目2_2)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_2_2, If(ret, "True", ""))
            '耐震設計ルート2_3',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目2_3)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_2_3, If(ret, "True", ""))
            '耐震設計ルート2_4',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目2_4)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_2_4, If(ret, "True", ""))
            '耐震設計ルート2_5',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目2_5)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_2_5, If(ret, "True", ""))
            '耐震設計ルート2_6',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目2_6)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_2_6, If(ret, "True", ""))
            '耐震設計ルート2_7',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目2_7)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_2_7, If(ret, "True", ""))

            '長期使用',   
            '耐久性等関係_ルート1_1',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目5_1)
            ' The 長期使用 items follow the same rule. The index in the source key becomes the suffix
            ' of the target key: 5_x, 6_x, 7_x, 8_x, 9_x and 10_1.
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_5_1, If(ret, "True", ""))
            '耐久性等関係_ルート1_2',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目5_2)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_5_2, If(ret, "True", ""))
            '耐久性等関係_ルート2_1',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目6_1)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_6_1, If(ret, "True", ""))
            '耐久性等関係_ルート2_2',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目6_2)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_6_2, If(ret, "True", ""))
            '耐久性等関係_ルート3_1',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目7_1)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_7_1, If(ret, "True", ""))
            '耐久性等関係_ルート3_2',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目7_2)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_7_2, If(ret, "True", ""))
            '耐久性等関係_ルート4_1',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目8_1)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_8_1, If(ret, "True", ""))
            '耐久性等関係_ルート4_2',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目8_2)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_8_2, If(ret, "True", ""))
            '耐久性等関係_ルート4_3',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目8_3)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_8_3, If(ret, "True", ""))
            '耐久性等関係_ルート4_4',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目8_4)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_8_4, If(ret, "True", ""))
            '耐久性等関係_ルート5_1',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目9_1)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_9_1, If(ret, "True", ""))
            '耐久性等関係_ルート5_2',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目9_2)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_9_2, If(ret, "True", ""))
            '耐久性等関係_ルート6_1',   
            ret = _document.Properties(DocumentIndicationKeys.性能表示項目10_1)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_10_1, If(ret, "True", ""))


            '情報の提供を行う   
            res = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供する)
            ' These four flags are read from IndicationDesign as strings. Only a value equal to
            ' "1" writes "True"; "0", "" or any other text writes "". Each flag is converted on
            ' its own, so the two provide and do-not-provide boxes can both end up "True" if both
            ' sources hold "1".
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_情報提供を行う, If(res = "1", "True", ""))
            '申出書による',   
            res = _document.IndicationDesign.GetValue(DocumentIndicationKeys.情報提供_申出書_別添_による)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_申出書による, If(res = "1", "True", ""))
            '設計評価と同じ',   
            res = _document.IndicationDesign.GetValue(DocumentIndicationKeys.情報提供_設計評価と同じ)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_設計評価と同じ, If(res = "1", "True", ""))
            '情報の提供を行わない',   
            res = _document.IndicationDesign.GetValue(DocumentIndicationKeys.液状化情報提供しない)
            SetValue(DocumentDesignKeys.変更_第二面別紙5併用_情報提供を行わない, If(res = "1", "True", ""))

        End Sub

        ''' <summary>
        ''' Builds the third page. It writes the site and display addresses, exclusive area-type and
        ''' zone flags, building type, areas, per-floor rows, unit counts, structure, usage flags,
        ''' and the other-items and remarks lines. All values come from Overview except the building
        ''' type, which comes from Properties.
        ''' </summary>
        Private Sub SyncDesignApplicationReport3()

            Dim res As String = ""

            '第三面_地名番地',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ' The four address parts are joined with no separator, so an empty part simply drops
            ' out. The result is one field, unlike the attorney forms, which split the requester
            ' address into two lines.
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentDesignKeys.第三面_地名番地, res)
            '第三面_住居表示',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
            SetValue(DocumentDesignKeys.第三面_住居表示, res)
            '第三面_都市計画区域内',   
            SetValue(DocumentDesignKeys.第三面_都市計画区域内, "")
            '第三面_市街化区域',   
            SetValue(DocumentDesignKeys.第三面_市街化区域, "")
            '第三面_市街化調整区域',   
            SetValue(DocumentDesignKeys.第三面_市街化調整区域, "")
            '第三面_区域区分未設定',   
            SetValue(DocumentDesignKeys.第三面_区域区分未設定, "")
            '第三面_準都市計画区域内',   
            SetValue(DocumentDesignKeys.第三面_準都市計画区域内, "")
            '第三面_都市計画区域及び準都市計画区域外',   
            SetValue(DocumentDesignKeys.第三面_都市計画区域及び準都市計画区域外, "")
            ' The six area-type fields above are first cleared to "". This ensures that a "True"
            ' left over from an earlier sync does not remain next to the newly chosen one. Then
            ' exactly one branch of the ElseIf chain may set them again.
            Dim t As String = "1"
            ' The checks run in this order of priority, and only the first source equal to "1" is
            ' used. For example, if both 市街化区域 and 準都市計画区域内 are "1", only the 市街化区域 branch runs.
            ' The first three branches also set 第三面_都市計画区域内. If none match, all six fields stay
            ' "".
            If t = _document.Overview.GetValue(DocumentOverviewKeys.市街化区域) Then
                SetValue(DocumentDesignKeys.第三面_都市計画区域内, "True")
                SetValue(DocumentDesignKeys.第三面_市街化区域, "True")
            ElseIf t = _document.Overview.GetValue(DocumentOverviewKeys.市街化調整区域) Then
                SetValue(DocumentDesignKeys.第三面_都市計画区域内, "True")
                SetValue(DocumentDesignKeys.第三面_市街化調整区域, "True")
            ElseIf t = _document.Overview.GetValue(DocumentOverviewKeys.区域区分未設定) Then
                SetValue(DocumentDesignKeys.第三面_都市計画区域内, "True")
                SetValue(DocumentDesignKeys.第三面_区域区分未設定, "True")
            ElseIf t = _document.Overview.GetValue(DocumentOverviewKeys.準都市計画区域内) Then
                SetValue(DocumentDesignKeys.第三面_準都市計画区域内, "True")
            ElseIf t = _document.Overview.GetValue(DocumentOverviewKeys.都市計画区域及び準都市計画区域外) Then
                SetValue(DocumentDesignKeys.第三面_都市計画区域及び準都市計画区域外, "True")
            End If

            '第三面_防火地域',   
            SetValue(DocumentDesignKeys.第三面_防火地域, "")
            '第三面_準防火地域',   
            SetValue(DocumentDesignKeys.第三面_準防火地域, "")
            '第三面_指定なし',   
            SetValue(DocumentDesignKeys.第三面_指定なし, "")
            ' Unlike the area types, the three fire-zone flags are tested with separate Ifs rather
            ' than ElseIf. Each is set to "True" only if its own source is "1", so more than one
            ' can be set. Each one was cleared just before, so none keeps an old value.
            If _document.Overview.GetValue(DocumentOverviewKeys.防火地域) = "1" Then
                SetValue(DocumentDesignKeys.第三面_防火地域, "True")
            End If
            If _document.Overview.GetValue(DocumentOverviewKeys.準防火地域) = "1" Then
                SetValue(DocumentDesignKeys.第三面_準防火地域, "True")
            End If
            If _document.Overview.GetValue(DocumentOverviewKeys.指定なし) = "1" Then
                SetValue(DocumentDesignKeys.第三面_指定なし, "True")
            End If

            '第三面_敷地面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.敷地面積)
            ' Site area is copied as stored, with no formatting or check that it is a number.
            SetValue(DocumentDesignKeys.第三面_敷地面積, res)
            '第三面_一戸建ての住宅',   
            '第三面_共同住宅等',   
            '第三面_区分所有住宅',   
            res = String.Empty
            ' res was reset to empty just before, so 第三面_区分所有住宅 ends up "" unless the 併用住宅 branch
            ' sets it below. These two fields are written with CStr(True) and CStr(False), so off
            ' appears as "False" here rather than "". For any other construction method, neither
            ' branch runs: the two building-type fields are not written, and only the final
            ' SetValue below clears 区分所有住宅.
            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                SetValue(DocumentDesignKeys.第三面_一戸建ての住宅, CStr(True))
                SetValue(DocumentDesignKeys.第三面_共同住宅等, CStr(False))
                SetValue(DocumentDesignKeys.第三面_区分所有住宅, "")
            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                SetValue(DocumentDesignKeys.第三面_一戸建ての住宅, CStr(False))
                SetValue(DocumentDesignKeys.第三面_共同住宅等, CStr(True))
                ' Select Case True runs the first Case whose expression is True. Because the two
                ' flags share one Case, either of them being True is enough. If both are False,
                ' res stays empty and the field is cleared below.
                Select Case True
                    Case _document.Properties.IsLongTermSelected, _document.Properties.IsAndLongTerm
                        ' The text stored in res is a full label with its answer (有 when the
                        ' source is "1", 無 otherwise). It is not a checkbox value.
                        If _document.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有) = "1" Then
                            res = "区分所有住宅の該当の有無：　有"
                        Else
                            res = "区分所有住宅の該当の有無：　無"
                        End If
                End Select
            End If
            ' Always runs. In the 戸建て住宅 branch, this writes the same "" that was written a few
            ' lines earlier.
            SetValue(DocumentDesignKeys.第三面_区分所有住宅, res)

            '第三面_建築面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.建築面積)
            SetValue(DocumentDesignKeys.第三面_建築面積, res)
            '第三面_延べ面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.延べ面積)
            SetValue(DocumentDesignKeys.第三面_延べ面積, res)
            '第三面_各階の床面積1_階',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.階1)
            ' There are five fixed floor rows (階n and 面積n), each copied as stored.
            ' SyncDesignApplicationReport4 reads the same Overview keys, so the floor rows on the
            ' third and fourth pages always match for a given document.
            SetValue(DocumentDesignKeys.第三面_各階の床面積1_階, res)
            '第三面_各階の床面積1_面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
            SetValue(DocumentDesignKeys.第三面_各階の床面積1_面積, res)
            '第三面_各階の床面積2_階',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.階2)
            SetValue(DocumentDesignKeys.第三面_各階の床面積2_階, res)
            '第三面_各階の床面積2_面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
            SetValue(DocumentDesignKeys.第三面_各階の床面積2_面積, res)
            '第三面_各階の床面積3_階',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.階3)
            SetValue(DocumentDesignKeys.第三面_各階の床面積3_階, res)
            '第三面_各階の床面積3_面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
            SetValue(DocumentDesignKeys.第三面_各階の床面積3_面積, res)
            '第三面_各階の床面積4_階',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.階4)
            SetValue(DocumentDesignKeys.第三面_各階の床面積4_階, res)
            '第三面_各階の床面積4_面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
            SetValue(DocumentDesignKeys.第三面_各階の床面積4_面積, res)
            '第三面_各階の床面積5_階',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.階5)
            SetValue(DocumentDesignKeys.第三面_各階の床面積5_階, res)
            '第三面_各階の床面積5_面積',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
            SetValue(DocumentDesignKeys.第三面_各階の床面積5_面積, res)
            '第三面_建物全体住戸数',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.建物全体)
            ' Unit counts default to "1" when the source is empty or only whitespace. For example,
            ' "  " becomes "1", while "0" is kept as "0".
            If res.Trim.Length = 0 Then
                res = "1"
            End If
            SetValue(DocumentDesignKeys.第三面_建物全体住戸数, res)
            '第三面_評価対象住戸数',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.評価対象住戸)
            ' Follows the same default as the building-wide count, but on its own. A blank 評価対象住戸
            ' becomes "1" even when 建物全体 holds a larger number.
            If res.Trim.Length = 0 Then
                res = "1"
            End If
            SetValue(DocumentDesignKeys.第三面_評価対象住戸数, res)
            '第三面_最高の高さ',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.最高の高さ)
            SetValue(DocumentDesignKeys.第三面_最高の高さ, res)
            '第三面_最高の軒の高さ',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.最高の軒の高さ)
            SetValue(DocumentDesignKeys.第三面_最高の軒の高さ, res)
            '第三面_階数_地上',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.地上)
            SetValue(DocumentDesignKeys.第三面_階数_地上, res)
            '第三面_階数_地下',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.地下)
            SetValue(DocumentDesignKeys.第三面_階数_地下, res)
            '第三面_構造',   
            '新規物件にてWebサービス対応時、省エネ性能であっても「構造入力」となる為、住宅性能評価と同様に当該フラグがたっていればその値を転記する必要がある
            res = _document.Overview.GetValue(DocumentOverviewKeys.構造入力)
            ' 構造入力 wins whenever it has any characters. The test uses Length without Trim, so a
            ' value of only spaces is kept, and 構造 is used only when 構造入力 is exactly empty.
            If res.Length = 0 Then
                res = _document.Overview.GetValue(DocumentOverviewKeys.構造)
            End If
            SetValue(DocumentDesignKeys.第三面_構造, res)
            '第三面_構造_一部',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.一部入力)
            ' Follows the same rule as above: 一部入力 is used whenever it is non-empty, and 一部
            ' otherwise.
            If res.Length = 0 Then
                res = _document.Overview.GetValue(DocumentOverviewKeys.一部)
            End If
            SetValue(DocumentDesignKeys.第三面_構造_一部, res)
            '第三面_利用関係_持家',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.持家)
            ' The four usage-type flags are converted on their own, with "1" giving "True" and
            ' anything else giving "". Nothing here stops more than one from being set.
            SetValue(DocumentDesignKeys.第三面_利用関係_持家, If(res = "1", "True", ""))
            '第三面_利用関係_賃貸',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.賃貸)
            SetValue(DocumentDesignKeys.第三面_利用関係_賃貸, If(res = "1", "True", ""))
            '第三面_利用関係_給与住宅',   
            res = _document.Overview.GetValue(DocumentOverviewKeys.給与住宅)
            SetValue(DocumentDesignKeys.第三面_利用関係_給与住宅, If(res = "1", "True", ""))
            '第三面_利用関係_分譲住宅',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.分譲住宅)
            SetValue(DocumentDesignKeys.第三面_利用関係_分譲住宅, If(res = "1", "True", ""))
            '第三面_その他必要な事項_上段',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.その他事項1)
            ' The three other-items lines and the three remarks lines are copied as stored, one
            ' source key per form line, with no trimming or wrapping.
            SetValue(DocumentDesignKeys.第三面_その他必要な事項_上段, res)
            '第三面_その他必要な事項_中段',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.その他事項2)
            SetValue(DocumentDesignKeys.第三面_その他必要な事項_中段, res)
            '第三面_その他必要な事項_下段',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.その他事項3)
            SetValue(DocumentDesignKeys.第三面_その他必要な事項_下段, res)
            '第三面_備考_1行目',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.備考1)
            SetValue(DocumentDesignKeys.第三面_備考_1行目, res)
            '第三面_備考_2行目',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.備考2)
            SetValue(DocumentDesignKeys.第三面_備考_2行目, res)
            '第三面_備考_3行目',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.備考3)
            SetValue(DocumentDesignKeys.第三面_備考_3行目, res)

        End Sub

        ''' <summary>
        ''' Writes only the fourth page's five floor rows, using the same 階n and 面積n Overview keys
        ''' as the third page. Any change to the row count or sources should be made in both
        ''' routines so the pages stay consistent.
        ''' </summary>
        Private Sub SyncDesignApplicationReport4()


            Dim res As String = ""

            '第四面_各階の床面積1_階',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.階1)
            SetValue(DocumentDesignKeys.第四面_各階の床面積1_階, res)
            '第四面_各階の床面積1_面積',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
            SetValue(DocumentDesignKeys.第四面_各階の床面積1_面積, res)
            '第四面_各階の床面積2_階',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.階2)
            SetValue(DocumentDesignKeys.第四面_各階の床面積2_階, res)
            '第四面_各階の床面積2_面積',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
            SetValue(DocumentDesignKeys.第四面_各階の床面積2_面積, res)
            '第四面_各階の床面積3_階',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.階3)
            SetValue(DocumentDesignKeys.第四面_各階の床面積3_階, res)
            '第四面_各階の床面積3_面積',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
            SetValue(DocumentDesignKeys.第四面_各階の床面積3_面積, res)
            '第四面_各階の床面積4_階',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.階4)
            SetValue(DocumentDesignKeys.第四面_各階の床面積4_階, res)
            '第四面_各階の床面積4_面積',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
            SetValue(DocumentDesignKeys.第四面_各階の床面積4_面積, res)
            '第四面_各階の床面積5_階',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.階5)
            SetValue(DocumentDesignKeys.第四面_各階の床面積5_階, res)
            '第四面_各階の床面積5_面積',  
            res = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
            SetValue(DocumentDesignKeys.第四面_各階の床面積5_面積, res)


        End Sub

        ''' <summary>
        ''' Fills the one-requester attorney form. The job-type checkbox comes from
        ''' IsModifiedDesign, the building name from SubjectName, and the site address from
        ''' Overview. The delegate and requester come from the 設計_代理者 and 設計_申請者 entries in
        ''' ApplicationSummary.
        ''' </summary>
        Private Sub SyncDesignAttorney1()


            Dim res As String = ""

            ' Only one of the two job-type keys is written as "True" here, and this method does
            ' not write the other one.
            If _document.Properties.IsModifiedDesign Then
                SetValue(DocumentDesignKeys.委任状一名_業務_変更設計, "True")
            Else
                SetValue(DocumentDesignKeys.委任状一名_業務_設計評価, "True")
            End If

            res = _document.Properties.SubjectName
            SetValue(DocumentDesignKeys.委任状一名_建築物名称, res)
            ' The site address is built exactly as on the third page: four parts joined with no
            ' separator into one field.
            res = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentDesignKeys.委任状一名_地名地番, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名)
            SetValue(DocumentDesignKeys.委任状一名_委任先_会社名, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名)
            SetValue(DocumentDesignKeys.委任状一名_委任先_氏名, res)
            ' The delegate address goes into one field made of all four parts. The requester
            ' address below is split instead: 都道府県, 市区郡 and 区町村 go on the upper line, and 番地 goes
            ' alone on the lower line.
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_番地)
            SetValue(DocumentDesignKeys.委任状一名_委任先_住所, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村)
            SetValue(DocumentDesignKeys.委任状一名_依頼者_住所_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_番地)
            SetValue(DocumentDesignKeys.委任状一名_依頼者_住所_下段, res)
            ' The requester's company goes on the upper name line and the personal name on the
            ' lower line. Either may be empty if the summary has no value for it.
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
            SetValue(DocumentDesignKeys.委任状一名_依頼者_氏名_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
            SetValue(DocumentDesignKeys.委任状一名_依頼者_氏名_下段, res)


        End Sub
        ''' <summary>
        ''' Produces the same output as SyncDesignAttorney1, written to the 委任状二名 keys, and adds a
        ''' second requester. Job type, building name, site address and delegate are built the same
        ''' way, so a change to one form's rules should normally be repeated in the others.
        ''' </summary>
        Private Sub SyncDesignAttorney2()

            Dim res As String = ""
            If _document.Properties.IsModifiedDesign Then
                SetValue(DocumentDesignKeys.委任状二名_業務_変更設計, "True")
            Else
                SetValue(DocumentDesignKeys.委任状二名_業務_設計評価, "True")
            End If

            res = _document.Properties.SubjectName
            SetValue(DocumentDesignKeys.委任状二名_建築物名称, res)
            res = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentDesignKeys.委任状二名_地名地番, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名)
            SetValue(DocumentDesignKeys.委任状二名_委任先_会社名, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名)
            SetValue(DocumentDesignKeys.委任状二名_委任先_氏名, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_番地)
            SetValue(DocumentDesignKeys.委任状二名_委任先_住所, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村)
            SetValue(DocumentDesignKeys.委任状二名_依頼者1_住所_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_番地)
            SetValue(DocumentDesignKeys.委任状二名_依頼者1_住所_下段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
            SetValue(DocumentDesignKeys.委任状二名_依頼者1_氏名_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
            SetValue(DocumentDesignKeys.委任状二名_依頼者1_氏名_下段, res)
            '申請者2
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_都道府県)
            ' The second requester on the form (依頼者2) is read from the 設計_申請者1 keys. The summary
            ' numbers its extra applicants from 1, while the form counts the first applicant as
            ' 依頼者1.
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_区町村)
            ' Uses the same two-line split as the first requester: the upper line holds the
            ' prefecture, city and town, and the lower line holds only 番地.
            SetValue(DocumentDesignKeys.委任状二名_依頼者2_住所_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_番地)
            SetValue(DocumentDesignKeys.委任状二名_依頼者2_住所_下段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名)
            SetValue(DocumentDesignKeys.委任状二名_依頼者2_氏名_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名)
            SetValue(DocumentDesignKeys.委任状二名_依頼者2_氏名_下段, res)

        End Sub


        ''' <summary>
        ''' Produces the three-requester version of the attorney form. The first two requesters are
        ''' built exactly as in SyncDesignAttorney2, and a third is added.
        ''' </summary>
        Private Sub SyncDesignAttorney3()


            Dim res As String = ""

            ' As in the other attorney forms, IsModifiedDesign selects which single job-type key
            ' receives "True".
            If _document.Properties.IsModifiedDesign Then
                SetValue(DocumentDesignKeys.委任状三名_業務_変更設計, "True")
            Else
                SetValue(DocumentDesignKeys.委任状三名_業務_設計評価, "True")
            End If


            res = _document.Properties.SubjectName
            SetValue(DocumentDesignKeys.委任状三名_建築物名称, res)
            res = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            res &= _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            SetValue(DocumentDesignKeys.委任状三名_地名地番, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名)
            SetValue(DocumentDesignKeys.委任状三名_委任先_会社名, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名)
            SetValue(DocumentDesignKeys.委任状三名_委任先_氏名, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_代理者_番地)
            SetValue(DocumentDesignKeys.委任状三名_委任先_住所, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村)
            SetValue(DocumentDesignKeys.委任状三名_依頼者1_住所_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_番地)
            SetValue(DocumentDesignKeys.委任状三名_依頼者1_住所_下段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名)
            SetValue(DocumentDesignKeys.委任状三名_依頼者1_氏名_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名)
            SetValue(DocumentDesignKeys.委任状三名_依頼者1_氏名_下段, res)
            '申請者2
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_都道府県)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_区町村)
            SetValue(DocumentDesignKeys.委任状三名_依頼者2_住所_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_番地)
            SetValue(DocumentDesignKeys.委任状三名_依頼者2_住所_下段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名)
            SetValue(DocumentDesignKeys.委任状三名_依頼者2_氏名_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名)
            SetValue(DocumentDesignKeys.委任状三名_依頼者2_氏名_下段, res)
            '申請者3
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_都道府県)
            ' The third requester (依頼者3) comes from the 設計_申請者2 keys, one below the form's number,
            ' following the same offset as the second requester.
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_市区郡)
            res &= _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_区町村)
            SetValue(DocumentDesignKeys.委任状三名_依頼者3_住所_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_番地)
            SetValue(DocumentDesignKeys.委任状三名_依頼者3_住所_下段, res)
            ' The company goes on the upper name line and the personal name on the lower line,
            ' matching the first two requesters.
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名)
            SetValue(DocumentDesignKeys.委任状三名_依頼者3_氏名_上段, res)
            res = _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名)
            SetValue(DocumentDesignKeys.委任状三名_依頼者3_氏名_下段, res)

        End Sub


    End Class
End Namespace
