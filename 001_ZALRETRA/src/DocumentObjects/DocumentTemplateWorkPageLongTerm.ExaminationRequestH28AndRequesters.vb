' Copies data already entered elsewhere in the document into the fields of the long-term request
' form on this page. It reads from the application summary, the overview, the measurement section,
' the document properties and the application configuration, and writes every value through this
' class's SetValue. One method chooses between the single-requester and two-requester layouts of
' the form, based on the first of requesters 1 to 5 whose show-on-first-page flag is set, then
' fills addresses, names, fixed checkboxes and text for that layout. The other method gathers the
' requesters that are entered but not flagged for the first page and writes them in order into
' five extra-requester slots, blanking slots with no requester. Most target fields are rewritten
' on every run, but the organization name and the remarks are only filled while blank, so text the
' user typed into them is kept.
Imports System.Xml.Serialization
Imports System.Windows.Documents
Imports My.Resources
Imports System.Windows.Media.Animation

Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageLongTerm
    Inherits SimpleDocumentBase


#Region "H28年4月同期間の評価目的とする場合、長期用　機能同室の反映処理 "

    ''' <summary>
    ''' H28年4月同期間の評価目的とする場合、依頼書（長期用）のデータを反映します。
    ''' </summary>
    Private Sub SyncLongTermExaminationRequestReportAfterH280401()

        ' Fills exactly one of the two layouts of the long-term request form. The value of reqcnt
        ' below decides both the layout and which numbered requester appears as the second person.
        ' Every other value is read from a document section and written with SetValue, so running
        ' this again rewrites these fields from their current sources.
        Dim constType As ConstructionTypes = Me._document.Overview.GetConstructionType()

        '依頼書データ
        Dim sValue As String = ""
        ' Starts at -1 and is reused below for two measurement grades in turn, first grade 1_3 and
        ' then, in one case, grade 1_1.
        Dim iValue As Integer = -1

        '依頼者が一名 or 複数名の判定
        Dim reqcnt As Integer = -1

        ' The flags are tested in order 1 to 5, and the first one that is true sets reqcnt to that
        ' requester's number. For example, with the flags of requesters 2 and 4 set, reqcnt is 2
        ' and requester 4 is not written by this method. If no flag is set, reqcnt stays -1.
        If True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            reqcnt = 1
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            reqcnt = 2
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            reqcnt = 3
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            reqcnt = 4
        ElseIf True = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            reqcnt = 5
        End If

        ' Resets both work values before the branch; each branch assigns sValue before it reads
        ' it.
        sValue = "" : iValue = -1

        ' A value of -1 means no requester is flagged for the first page, so the single-requester
        ' layout is filled. Any value from 1 to 5 selects the two-requester layout, whose second
        ' person is that flagged requester.
        If reqcnt = -1 Then


            '1
            '項　目　は、部位や性能項目、顧客対応リスト等のタイトルです。
            '表　中　は、評価結果や備考等を記述します。

            '依頼者が1名のときの転記
            '依頼書（長期用）　一名用

            '先頭黒四角（（評価申請書：一戸建2020019振り方序.pdf）ＰＤＦ.40）
            '初期転記の際には、記入がない、空欄を許可する（会社名⇒氏名など）
            sValue = Me.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4評価機関名)
            ' Only a blank or whitespace-only organization name is replaced, so a name already
            ' present on the form survives a re-run. Trim makes a value of only spaces count as
            ' blank.
            If sValue.Trim().Length = 0 Then
                ' The default is the configured evaluation organization name followed by a
                ' full-width space and 殿.
                sValue = Me._document.Root.AppConfig.EvaluationOrganizationName + "　殿"
                Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4評価機関名, sValue)
            End If

            '1　依頼者 （7 / 20）
            '② 申請者（1～3など）_依頼者の住所　の住所を該当入力欄に転記する。
            'txt_２　依頼者 全角スペース 住所
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' The four address parts are joined with no separator. For example, parts A, B, C and
            ' D give ABCD, and an empty part simply drops out of the result.
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4依頼者の住所, sValue)

            '2
            '① 依頼者１_依頼者の氏名又は名称 の上段（会社名）を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            ' The first person on this layout is the general requester entry of the application
            ' summary, not one of the numbered requesters 1 to 5. The company name goes to the
            ' upper row and the personal name to the lower row.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4依頼者の氏名又は名称_上段, sValue)
            '② 依頼者１_依頼者の氏名又は名称 の下段（氏名）を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4依頼者の氏名又は名称_下段, sValue)

            '4
            '① 代理者1_代理者の住所　の住所を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            ' The agent's address is joined from its four parts in the same way, without
            ' separators.
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4代理者の住所, sValue)


            '5
            '① 代理者1_代理者の氏名又は名称　の上段（会社名）を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            ' Company name to the upper row and personal name to the lower row, as for the
            ' requester.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4代理者の氏名又は名称_上段, sValue)
            '② 代理者1_代理者の氏名又は名称　の下段（氏名）を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4代理者の氏名又は名称_下段, sValue)


            '修正2:04 03要件
            '９．評価の区分の名称
            '①設計性能評価住宅（確認あり・なし）　チェック
            '②維持管理・更新への配慮に関する技術（省エネルギー性に関して）

            '■チェック項目　　有り／無し
            '認定基準の区分6_1_1・・・　有　ツール／設計者評価
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分6_1_1, "True")

            '①設計性能評価住宅　チェック
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_1_イ, "True")

            ' These criteria boxes are checked on every run, whatever the measurement data holds.
            ' The string "True" marks a checked box and an empty string an unchecked one, as the
            ' conditional assignments below also show.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_1_ロ, "True")

            '４　免震建築物（ある・なし）　チェック
            iValue = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
            ' The seismic-isolation box is checked only when grade 1_3 holds 11. Any other value,
            ' including 12, clears it.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物, If(iValue = 11, "True", ""))
            ' Only when grade 1_3 holds 12 are the two earthquake-resistance boxes recomputed from
            ' grade 1_1, with at most one of them checked. For any other value of grade 1_3, both
            ' boxes keep whatever they held before this run.
            If iValue = 12 Then
                iValue = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
                Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２, If(iValue = EarthquakeResistanceTypeKeys.耐震等級2, "True", ""))
                Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３, If(iValue = EarthquakeResistanceTypeKeys.耐震等級3, "True", ""))
            End If

            '一般に認知されている評価
            '劣化対策等級（構造躯体等）　チェック
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_2, "True")
            '耐久性等
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_3, "True")


            '新築住宅の評価（高齢者、省エネ対策等級）

            '維持管理・更新への配慮に関する技術　チェック
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_4_高齢者, "True")
            ' Like the criteria boxes above, both of these are checked unconditionally.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4認定基準の区分2_4_4_エネルギー, "True")

            '6（住宅の位置）
            '住宅の位置　の部分に入力された都道府県、市区群、区町村、番地を該当入力欄に転記する。
            sValue = Me._document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ' The house location is joined from the four overview place-name parts without
            ' separators and written only to the upper row of the location field.
            sValue &= Me._document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            sValue &= Me._document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            sValue &= Me._document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4住宅の位置_上段, sValue)

            '7
            'Ａ．基本的項目　対象住宅・認定される性能に関する表　物件名　PJ名に入力された物件名を該当入力欄に転記する。
            sValue = Me._document.Properties.SubjectName
            ' The building name is copied unchanged from the document properties' SubjectName.
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4住宅又は建築物の名称, sValue)

            'Ｂ．住宅・建築物の仕様
            '建て方　PJ名の建て方を該当入力欄に転記する。
            Select Case Me._document.Properties.ConstructionMethod
                ' A detached house checks the one-house box and clears the shared-housing box, and
                ' 併用住宅 does the reverse. A construction method that matches neither case leaves
                ' both boxes with their previous values.
                Case ConstructionMethodKeys.戸建て住宅
                    Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4建て方_一戸建ての住宅, "True")
                    Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4建て方_共同住宅等, "")
                Case ConstructionMethodKeys.併用住宅
                    Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4建て方_一戸建ての住宅, "")
                    Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4建て方_共同住宅等, "True")
            End Select

            '9
            '備考
            sValue = Me.GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4備考)
            ' Remarks are seeded from the overview's first remark only while the form's remark is
            ' blank, so text already entered on the form is not overwritten.
            If sValue.Trim().Length = 0 Then
                Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4備考, Me._document.Overview.GetValue(DocumentOverviewKeys.備考1))
            End If

            '13
            '※　下図の青色の☑が記載されている場合には、その下部に「― C23」を記載する。
            Me.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4号の符号, "― C23")

        Else

            '依頼者が2名以上の場合の転記
            '依頼書（長期用）　二名用

            '先頭黒四角（（評価申請書：一戸建2020019振り方序.pdf）ＰＤＦ.40）
            '初期転記の際には、記入がない、空欄を許可する（会社名⇒氏名など）
            sValue = Me.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4評価機関名)
            ' Uses the same blank-only default as the single-requester layout, but under the
            ' two-requester key. Each layout keeps its own fields, and this method writes only one
            ' of them per run.
            If sValue.Trim().Length = 0 Then
                sValue = Me._document.Root.AppConfig.EvaluationOrganizationName + "　殿"
                Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4評価機関名, sValue)
            End If

            '1　依頼者 （7 / 20）
            '② 申請者（1～3など）_依頼者の住所　の住所を該当入力欄に転記する。
            'txt_２　依頼者 全角スペース 住所
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県)
            ' The first person here is again the general requester entry, with its four address
            ' parts joined without separators.
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地)
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4依頼者の住所, sValue)

            '2
            '① 依頼者１_依頼者の氏名又は名称 の上段（会社名）を該当入力欄に転記する。
            'txt_２　依頼者　会社名
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名)
            ' The first person's company name goes to the upper row.
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4依頼者の氏名又は名称_上段, sValue)
            '② 依頼者１_依頼者の氏名又は名称 の下段（氏名）を該当入力欄に転記する。
            'txt_２　依頼者　氏名
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名)
            ' The first person's personal name goes to the lower row.
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4依頼者の氏名又は名称_下段, sValue)

            '②　申請書:依頼者の内容を転記する。
            'txt_２　依頼者　住所
            'txt_２　依頼者　会社名
            'txt_２　依頼者　氏名

            Dim reqpostr As String = ""
            ' These three strings carry the flagged requester's address, company name and personal
            ' name to the second-person fields below.
            Dim reqcompanystr As String = ""
            Dim reqpersonstr As String = ""
            '2人目依頼者情報の住所抜き出し
            Select Case reqcnt
                ' In this branch reqcnt is always between 1 and 5, so exactly one case runs. Each
                ' case reads the same six fields under its own requester number.
                Case 1
                    '申請書依頼者１都道府県を該当入力欄に転記する
                    reqpostr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
                    ' The address is joined from its four parts without separators, as for the
                    ' other addresses.
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
                    reqcompanystr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
                    reqpersonstr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)

                ' These are the same six fields as in case 1, read for requester 2.
                Case 2
                    reqpostr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
                    reqcompanystr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
                    reqpersonstr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)

                Case 3
                    reqpostr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
                    reqcompanystr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
                    reqpersonstr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)

                Case 4
                    reqpostr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
                    reqcompanystr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
                    reqpersonstr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)

                ' Requester 5 is the last number that reqcnt can hold.
                Case 5
                    reqpostr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
                    reqpostr &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
                    reqcompanystr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
                    reqpersonstr = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)

            End Select

            '転記
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4依頼者の住所_2名目, reqpostr)
            ' Company name to the upper row and personal name to the lower row, matching the first
            ' person's fields. All three second-person fields are rewritten on every run in this
            ' branch.
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4依頼者の氏名又は名称_上段_2名目, reqcompanystr)
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4依頼者の氏名又は名称_下段_2名目, reqpersonstr)

            '4
            '① 代理者1_代理者の住所　の住所を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県)
            ' The agent's address is joined from its four parts without separators, as in the
            ' single-requester layout.
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村)
            sValue &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_番地)
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4代理者の住所, sValue)


            '5
            '① 代理者1_代理者の氏名又は名称　の上段（会社名）を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名)
            ' Agent company name to the upper row; the personal name follows in the lower row.
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4代理者の氏名又は名称_上段, sValue)
            '② 代理者1_代理者の氏名又は名称　の下段（氏名）を該当入力欄に転記する。
            sValue = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名)
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4代理者の氏名又は名称_下段, sValue)


            '修正2:04 03要件
            '９．評価の区分の名称
            '①設計性能評価住宅（確認あり・なし）　チェック
            '②維持管理・更新への配慮に関する技術（省エネルギー性に関して）

            '■チェック項目　　有り／無し
            '認定基準の区分6_1_1・・・　有　ツール／設計者評価
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分6_1_1, "True")

            '①設計性能評価住宅　チェック
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_1_イ, "True")

            ' These criteria boxes are checked unconditionally, as in the single-requester layout.
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_1_ロ, "True")

            '４　免震建築物（ある・なし）　チェック
            iValue = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
            ' Checked only when grade 1_3 holds 11; any other value clears the box.
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物, If(iValue = 11, "True", ""))
            ' Only when grade 1_3 holds 12 are the grade-2 and grade-3 boxes recomputed from grade
            ' 1_1. Otherwise they keep their earlier values.
            If iValue = 12 Then
                iValue = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
                Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２, If(iValue = EarthquakeResistanceTypeKeys.耐震等級2, "True", ""))
                Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３, If(iValue = EarthquakeResistanceTypeKeys.耐震等級3, "True", ""))
            End If

            '一般に認知されている評価
            '劣化対策等級（構造躯体等）　チェック
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_2, "True")
            '耐久性等
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_3, "True")


            '新築住宅の評価（高齢者、省エネ対策等級）

            '維持管理・更新への配慮に関する技術　チェック
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_4_高齢者, "True")
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4認定基準の区分2_4_4_エネルギー, "True")

            '6（住宅の位置）
            '住宅の位置　の部分に入力された都道府県、市区群、区町村、番地を該当入力欄に転記する。
            sValue = Me._document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ' The location parts are joined without separators into the upper row.
            sValue &= Me._document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            sValue &= Me._document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            sValue &= Me._document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4住宅の位置_上段, sValue)

            '7
            'Ａ．基本的項目　対象住宅・認定される性能に関する表　物件名　PJ名に入力された物件名を該当入力欄に転記する。
            sValue = Me._document.Properties.SubjectName
            ' The building name is copied unchanged from SubjectName.
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4住宅又は建築物の名称, sValue)

            'Ｂ．住宅・建築物の仕様
            '建て方　PJ名の建て方を該当入力欄に転記する。
            Select Case Me._document.Properties.ConstructionMethod
                ' Other construction methods match neither case and leave both boxes untouched.
                Case ConstructionMethodKeys.戸建て住宅
                    Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4建て方_一戸建ての住宅, "True")
                    Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4建て方_共同住宅等, "")
                Case ConstructionMethodKeys.併用住宅
                    Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4建て方_一戸建ての住宅, "")
                    Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4建て方_共同住宅等, "True")
            End Select

            '9
            '備考
            sValue = Me.GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4備考)
            ' The remark is seeded from the overview's first remark only while the form's remark
            ' is blank.
            If sValue.Trim().Length = 0 Then
                Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4備考, Me._document.Overview.GetValue(DocumentOverviewKeys.備考1))
            End If

            '13
            '※　下図の青色の☑が記載されている場合には、その下部に「― C23」を記載する。
            Me.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4号の符号, "― C23")

        End If


    End Sub

#End Region

#Region "長期申込書　追加依頼者対応"

    ''' <summary>
    ''' 依頼書（長期用）の複数依頼者欄に、第一面に表示しない依頼者を転記します。
    ''' </summary>
    Private Sub SyncLongTermMultipleRequesters()
        ' Collects the numbered requesters that go into the extra-requester slots, keeping number
        ' order from 1 to 5.
        Dim reqCollection As New System.Collections.Generic.List(Of DocumentTemplateWorkPageLongTerm.ClientStructureClass)

        ' A new instance is created for each entered requester before it is filled, so each list
        ' entry is a separate object.
        Dim reqt As DocumentTemplateWorkPageLongTerm.ClientStructureClass

        ' A requester counts as entered when IsEntried reports its company-name kana key as
        ' entered; its other fields are not checked. Its address is joined from four parts without
        ' separators, and its company name and personal name are copied.
        If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) = True Then

            reqt = New DocumentTemplateWorkPageLongTerm.ClientStructureClass()
            reqt.Address = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地)
            reqt.CompanyName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名)
            reqt.PersonName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名)
            ' Requesters flagged for the first page are left out of the list, and the object built
            ' for them is dropped. The first flagged requester is the one the form sync above
            ' writes as the second person. For example, with requesters 1, 2 and 3 entered and 2
            ' flagged, the list holds 1 and then 3.
            If Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) = False Then
                reqCollection.Add(reqt)
            End If

        End If

        ' The same steps run for requester 2. Skipped or left-out requesters leave no gap, because
        ' entries are appended.
        If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) Then
            reqt = New DocumentTemplateWorkPageLongTerm.ClientStructureClass()
            reqt.Address = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地)
            reqt.CompanyName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名)
            reqt.PersonName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名)
            If Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) = False Then
                reqCollection.Add(reqt)
            End If
        End If

        ' The same steps run for requester 3.
        If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) Then
            reqt = New DocumentTemplateWorkPageLongTerm.ClientStructureClass()
            reqt.Address = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地)
            reqt.CompanyName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名)
            reqt.PersonName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名)
            If Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) = False Then
                reqCollection.Add(reqt)
            End If
        End If

        If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) Then
            reqt = New DocumentTemplateWorkPageLongTerm.ClientStructureClass()
            reqt.Address = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地)
            reqt.CompanyName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名)
            reqt.PersonName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名)
            If Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) = False Then
                reqCollection.Add(reqt)
            End If
        End If
        ' Requester 5 is the last candidate, so at most five entries are collected.
        If Me._document.ApplicationSummary.IsEntried(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) Then
            reqt = New DocumentTemplateWorkPageLongTerm.ClientStructureClass()
            reqt.Address = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村)
            reqt.Address &= Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地)
            reqt.CompanyName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名)
            reqt.PersonName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名)
            If Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) = False Then
                reqCollection.Add(reqt)
            End If
        End If

        ' Pads the list with unfilled entries so that all five slots below are written, which
        ' replaces values left from an earlier run when fewer requesters remain.
        If reqCollection.Count < 5 Then
            ' 依頼者データ空にする
            For loop_i As Integer = reqCollection.Count - 1 To 4
                ' The loop runs from Count - 1 to 4, which is 6 - Count times, with its bounds
                ' fixed when the loop starts. For example, two collected requesters get four
                ' padding entries, giving six in all. With five collected, the padding is skipped
                ' and the list holds five. Either way, only the first five entries are written.
                reqt = New DocumentTemplateWorkPageLongTerm.ClientStructureClass()
                reqCollection.Add(reqt)
            Next
        End If

        '1件目
        If reqCollection.Count > 0 Then
            ' List index 0 goes to slot 依頼者2, and each later index goes one slot higher. After
            ' padding the list holds at least five entries, so this guard and the four that follow
            ' always hold.
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者2_依頼者の住所, reqCollection(0).Address)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者2_依頼者の氏名又は名称_上段, reqCollection(0).CompanyName)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者2_依頼者の氏名又は名称_下段, reqCollection(0).PersonName)
        End If
        '2件目
        If reqCollection.Count > 1 Then
            ' Entry 1 goes to slot 依頼者3.
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者3_依頼者の住所, reqCollection(1).Address)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者3_依頼者の氏名又は名称_上段, reqCollection(1).CompanyName)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者3_依頼者の氏名又は名称_下段, reqCollection(1).PersonName)
        End If
        '3件目
        If reqCollection.Count > 2 Then
            ' Entry 2 goes to slot 依頼者4.
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者4_依頼者の住所, reqCollection(2).Address)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者4_依頼者の氏名又は名称_上段, reqCollection(2).CompanyName)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者4_依頼者の氏名又は名称_下段, reqCollection(2).PersonName)
        End If
        '4件目
        If reqCollection.Count > 3 Then
            ' Entry 3 goes to slot 依頼者5.
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者5_依頼者の住所, reqCollection(3).Address)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者5_依頼者の氏名又は名称_上段, reqCollection(3).CompanyName)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者5_依頼者の氏名又は名称_下段, reqCollection(3).PersonName)
        End If
        '5件目
        If reqCollection.Count > 4 Then
            ' Entry 4 fills the last slot, 依頼者6. A sixth padding entry, when present, is never
            ' written.
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者6_依頼者の住所, reqCollection(4).Address)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者6_依頼者の氏名又は名称_上段, reqCollection(4).CompanyName)
            Me.SetValue(DocumentLongTermKeys.複数依頼者_依頼者6_依頼者の氏名又は名称_下段, reqCollection(4).PersonName)
        End If
    End Sub

#End Region

End Class
End Namespace
