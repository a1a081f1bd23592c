' Keeps several stores of one document in step after edits on the long-term work page. When the
' construction method is 併用住宅, the 9_2 entries of this page are copied into the design template
' under keys chosen by grade. Request-form checkboxes are turned into 等級1_3 and 等級1_1 measurement
' values. Single cell edits are routed by key, so that one value is mirrored across related
' application fields. All of this shares the _document object and its TemplateDesign,
' TemplateLongTerm, Mearsurement, Properties and ApplicationSummary stores, and SyncLongRealtime
' stores a checkbox before calling AfterEditIraisyo because that method reads the stored flags,
' not the edited cell.
Option Compare Text

Imports ZALRETRA

Namespace DocumentObjects

    Partial Public Class DocumentTemplateWorkPageLongTerm
        Inherits SimpleDocumentBase

#Region "更新系処理"

        ''' <summary>
        ''' Copies the 9_2 entries of this page into TemplateDesign, choosing the destination key
        ''' family (等級5, 4, 3, 2, 1 or the 該当なし key) from the grade. For any other construction
        ''' method nothing is written. Each grade copies a different subset: grades 5 and 4 copy the
        ''' same fifteen items, grade 3 copies nineteen, grade 2 thirteen and grade 1 eight.
        ''' </summary>
        Private Sub AfterEdit9(construction As ConstructionTypes)
            Dim tmp9_2 As String = ""


            If Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                Dim ikou = -1
                tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_等級_該当無)
                ' Any non-empty 該当無 entry overrides the measured grade and sets the selector to
                ' 91, a value no grade case uses, so only the 該当なし copy runs. For example, a 該当無
                ' entry with text gives ikou 91 even when 等級9_2 holds 3.
                If tmp9_2.Length > 0 Then
                    ikou = 91
                Else
                    ' The grade comes from the measurement store. A value outside 1 to 5 matches
                    ' no case, so no design key is touched and earlier design values stay as they
                    ' were.
                    ikou = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_2)
                End If
                Select Case ikou
                    Case 5
                        ' tmp9_2 is reused for each read-then-write pair. Each pair reads one
                        ' 併用木造第四面 entry and writes it unchanged to the design key of the same item
                        ' under 等級5.
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用廊下_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用廊下_119条126条1項, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_勾配等, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_蹴込み, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_形式等, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_共用階段_基準, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーター_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_エレベーター)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーター利用_エレベーター, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター仕様)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーター仕様, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーターホールの広さ)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_エレベーターホールの広さ, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_平面図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_矩計図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_自由記載箇所チェック, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級5_9_2_自由記載箇所, tmp9_2)
                    ' Mirrors the grade 5 case item for item, only with 等級4 destination keys, so a
                    ' change to one list usually belongs in the other too.
                    Case 4
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用廊下_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用廊下_119条126条1項, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_勾配等, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_蹴込み, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_形式等, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_共用階段_基準, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーター_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_エレベーター)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーター利用_エレベーター, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター仕様)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーター仕様, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーターホールの広さ)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_エレベーターホールの広さ, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_平面図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_矩計図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_自由記載箇所チェック, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級4_9_2_自由記載箇所, tmp9_2)
                    Case 3
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用廊下_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用廊下_119条126条1項, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_勾配等, tmp9_2)
                        ' Grade 3 is the only case that also copies the _エレベーター variants of the
                        ' stair slope and riser entries, 共用階段_幅員 and エレベーター利用_共用階段, giving
                        ' nineteen items.
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等_エレベーター)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_勾配等_エレベーター, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_蹴込み, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み_エレベーター)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_蹴込み_エレベーター, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_形式等, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_基準, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_幅員)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_共用階段_幅員, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_エレベーター)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター利用_エレベーター, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター利用_共用階段)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター利用_共用階段, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーター仕様)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーター仕様, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_エレベーターホールの広さ)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_エレベーターホールの広さ, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_平面図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_矩計図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_自由記載箇所チェック, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級3_9_2_自由記載箇所, tmp9_2)
                    ' Grade 2 keeps the stair _エレベーター variants of grade 3 but copies no 幅員 and no
                    ' elevator entries.
                    Case 2
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用廊下_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用廊下_119条126条1項, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_勾配等, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_勾配等_エレベーター)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_勾配等_エレベーター, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_蹴込み, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_蹴込み_エレベーター)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_蹴込み_エレベーター, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_形式等)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_形式等, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_共用階段_基準, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_平面図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_矩計図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_自由記載箇所チェック, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級2_9_2_自由記載箇所, tmp9_2)
                    Case 1
                        ' Grade 1 copies only the corridor entries, the stair 該当なし and 基準 entries,
                        ' the two drawings and the free-text pair.
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用廊下_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用廊下_119条126条1項)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用廊下_119条126条1項, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_該当なし)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用階段_該当なし, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_共用階段_基準)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_共用階段_基準, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_平面図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_平面図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_矩計図)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_矩計図, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所チェック)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_自由記載箇所チェック, tmp9_2)
                        tmp9_2 = Me.GetValue(DocumentLongTermKeys.併用木造第四面_9_2_自由記載箇所)
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者等級1_9_2_自由記載箇所, tmp9_2)

                    Case 91
                        ' tmp9_2 still holds the 該当無 entry read before the Select, because nothing
                        ' else assigns it on this path, so that text is what lands in the 該当なし
                        ' design key.
                        Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用高齢者該当なし_9_2_該当無, tmp9_2)

                End Select

            End If

        End Sub

        ''' <summary>
        ''' Turns the seismic checkbox of the request form into two measurement values. It runs only
        ''' when IsOnAndAfterH28_0401 is set. The application summary decides which set of
        ''' checkboxes (一名用 or 二名用) is read.
        ''' </summary>
        Private Sub AfterEditIraisyo()
            If Me._document.Properties.IsOnAndAfterH28_0401 Then

                '長期・短期依頼書種類 判定
                Dim irai_maisuu As Integer = -1

                ' Select Case True takes the first case that evaluates True, so when several 依頼者
                ' flags are set, the lowest number wins. Below, irai_maisuu only matters as -1
                ' versus any other value.
                Select Case True
                    Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)
                        irai_maisuu = 1
                    Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)
                        irai_maisuu = 2
                    Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)
                        irai_maisuu = 3
                    Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)
                        irai_maisuu = 4
                    Case _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)
                        irai_maisuu = 5

                End Select

                ' If no 依頼者 flag is set, the 一名用 checkboxes are read. Any set flag, whatever its
                ' number, switches to the 二名用 checkboxes.
                If irai_maisuu = -1 Then
                    '一名用

                    Select Case True
                        ' Checkboxes are tested in the order 免震建築物, 耐震等級２, 耐震等級３, so when more
                        ' than one is on, the earlier one decides. 等級1_3 gets 11 for 免震建築物 and 12
                        ' for either 耐震等級, and 等級1_1 gets 90, 2 or 3. When none is on, both values
                        ' keep what they held before.
                        Case Me.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物)

                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 1 + 10)
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 90)
                        Case Me.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２)

                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 2 + 10)
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 2)
                        Case Me.GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３)

                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 2 + 10)
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 3)

                    End Select

                Else

                    ' Same mapping and order as the 一名用 branch, read from the 二名用 checkboxes.
                    Select Case True
                        Case Me.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物)

                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 1 + 10)
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 90)
                        Case Me.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２)

                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 2 + 10)
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 2)
                        Case Me.GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３)

                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 2 + 10)
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 3)
                    End Select

                End If

            End If
        End Sub

        ''' <summary>
        ''' Handles one edited cell, given its key and new value, and propagates it to related
        ''' fields or stores depending on the key. Keys not listed do nothing. Only the 木造第二面_壁量計算等
        ''' branch returns True. Every other branch returns False, even the ones that write values.
        ''' </summary>
        Public Function SyncLongRealtime(ByVal dataKey As DocumentLongTermKeys, cellValue As Object) As Boolean
            Dim result As Boolean = False
            ' Holds the value already stored under dataKey, read before any branch writes. The
            ' 変更確認 branch copies this stored value rather than cellValue.
            Dim tmp As String = Me._document.TemplateLongTerm.GetValue(dataKey)
            Select Case dataKey
                Case DocumentLongTermKeys.第一面_一名用_申請日, DocumentLongTermKeys.第一面_二名用_申請日, DocumentLongTermKeys.変更認定申請書_一名_申請日, DocumentLongTermKeys.変更認定申請書_二名用_申請日,
                 DocumentLongTermKeys.確認_第一面_申請日, DocumentLongTermKeys.変更確認_第一面_申請日
                    '値を排出して、ユーザーシートへSet
                    If cellValue.length > 0 AndAlso IsDate(cellValue) Then
                        ' Only a non-empty value that IsDate accepts is converted; otherwise
                        ' ApplyDateLongTerm keeps its old value. cellValue is an Object, so
                        ' .length is resolved at run time. The format string depends on
                        ' IsWarekiDate, and a failing conversion stores an empty string instead of
                        ' raising.
                        Dim w As String = ""
                        Try
                            w = Format(CDate(cellValue), ZALRETRAConstants.CalenderFormatString(Me._document.Properties.IsWarekiDate))
                        Catch ex As Exception
                            w = ""
                        End Try
                        ' All six application-date keys feed this one property, so the most recent
                        ' date edited on any of these forms is the one kept.
                        Me._document.Properties.ApplyDateLongTerm = w

                    End If
                Case DocumentLongTermKeys.変更依頼書_一名用_4_変更の概要_1行目, DocumentLongTermKeys.変更依頼書_二名用_4_変更の概要_1行目, _
                    DocumentLongTermKeys.変更認定申請書_一名用_変更の概要1, DocumentLongTermKeys.変更認定申請書_二名用_変更の概要1,
                     DocumentLongTermKeys.変更認定申請書_一名用_h28_4変更の概要1, DocumentLongTermKeys.変更認定申請書_二名用_h28_4変更の概要1
                    '1行目の変更後の数値のみ。
                    '代入する
                    tmp = Me._document.TemplateLongTerm.GetValue(dataKey)
                    ' Writes the stored first-line summary to all six summary keys, the edited one
                    ' included, so every form shows the same text. The value is read from
                    ' TemplateLongTerm, not from cellValue, so the edit must already be stored
                    ' under dataKey for the new text to spread.
                    Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更認定申請書_一名用_変更の概要1, tmp)
                    Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更認定申請書_二名用_変更の概要1, tmp)
                    Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4変更の概要1, tmp)
                    Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4変更の概要1, tmp)
                    Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_4_変更の概要_1行目, tmp)
                    Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_4_変更の概要_1行目, tmp)


                Case DocumentLongTermKeys.変更確認_第一面_変更の概要

                    Dim vitem As String = Me._document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4変更の概要1)
                    Dim vfamily As String = Me._document.TemplateLongTerm.GetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4変更の概要1)

                    ' The 変更確認 summary only seeds the two h28_4 summaries. It fills them when both
                    ' are empty and leaves both alone as soon as either holds text. With Option
                    ' Compare Text, these comparisons with "" are text comparisons.
                    If vitem = "" And vfamily = "" Then
                        Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4変更の概要1, tmp)
                        Me._document.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4変更の概要1, tmp)
                    End If
                Case _
                    DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物, _
                    DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３, _
                    DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２, _
                    DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物, _
                    DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３, _
                    DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２

                    ' The checkbox is stored before AfterEditIraisyo runs, because that method
                    ' reads the flags back through GetBoolValue and never sees cellValue.
                    Me.SetValue(dataKey, CStr(cellValue))
                    Me.AfterEditIraisyo()
                Case DocumentLongTermKeys.木造第二面_壁量計算等

                    ' cellValue is late-bound here. False stores "False" and leaves the two notice
                    ' lines untouched. True stores "True" and then writes both notice lines.
                    If Not cellValue Then
                        Me.SetValue(dataKey, CStr(False))
                    Else
                        Me.SetValue(dataKey, CStr(True))
                        ' The notice lines are only ever written here, never cleared, so
                        ' unchecking the box keeps whatever text they already hold.
                        Me.SetValue(DocumentLongTermKeys.木造第二面_2_経過措置_注意書1, "2025年４月１日～2026年３月31日までの申請にあっては、")
                        Me.SetValue(DocumentLongTermKeys.木造第二面_2_経過措置_注意書2, "壁量基準に係る経過措置の適用有無を選択ください。")
                    End If

                    ' Set whether the box was turned on or off. This is the only branch that
                    ' changes the return value.
                    result = True

            End Select

            Return result
        End Function

        ''' <summary>
        ''' Runs SyncLongTerm once for each of fourteen long-term work pages, in a fixed order. Each
        ''' call gets one WorkPageKeys value, and nothing is passed between the calls here.
        ''' </summary>
        Public Sub SyncLongTermAll()
            '個別更新

            Me.SyncLongTerm(WorkPageKeys.長期_技術的審査依頼書)
            Me.SyncLongTerm(WorkPageKeys.長期_技術的審査委任状)
            Me.SyncLongTerm(WorkPageKeys.長期_認定申請書)
            Me.SyncLongTerm(WorkPageKeys.長期_認定申請委任状)
            Me.SyncLongTerm(WorkPageKeys.長期_設計内容説明書)
            Me.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_混構造)
            Me.SyncLongTerm(WorkPageKeys.長期_確認申請書)
            Me.SyncLongTerm(WorkPageKeys.長期_確認申請委任状)
            Me.SyncLongTerm(WorkPageKeys.長期_活用状況_ERI用)
            Me.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_ERI用)
            Me.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_行政用)
            Me.SyncLongTerm(WorkPageKeys.長期_設計内容説明書_混構造_ERI用)
            Me.SyncLongTerm(WorkPageKeys.長期_認定申請委任状_行政用)
            Me.SyncLongTerm(WorkPageKeys.長期_認定申請書_行政用)

        End Sub


#End Region

    End Class

End Namespace
