' Copies entries made on the long-term work pages into other parts of the shared document object.
' AfterEditRank turns checked options into the 等級1_1, 等級1_2 and 等級1_3 values of
' _document.Mearsurement, and toggles 等級4_2, 等級4_3 and 等級9_2. AfterEdit1 copies structural entries
' into _document.TemplateDesign. Both read the page through GetBoolValue or GetValue with
' DocumentLongTermKeys and write through SetValue, so the result depends on what the page holds
' when they are called. Later writes to the same key replace earlier ones, so the order of the
' steps decides the final value.
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageLongTerm
    Inherits SimpleDocumentBase

    ''' <summary>
    ''' 設定後イベント
    ''' </summary>
    ''' <param name="construction"></param>
    ''' <param name="workPageKey"></param>
    ''' <remarks></remarks>
    Private Sub AfterEditRank(ByVal construction As ConstructionTypes, ByVal workPageKey As ZALRETRA.WorkPageKeys)
        ' Stays empty unless the 設計内容説明書 branch finds a checked grade; an empty value later means
        ' no grade is written.
        Dim value As String = ""

        ' Only these two work pages set grades here; for any other key this Select does nothing,
        ' and the 併用住宅 checks below still run for every page.
        Select Case workPageKey
            Case ZALRETRA.WorkPageKeys.長期_技術的審査依頼書
                ' The flag chooses between two sets of checkbox keys. The h28_4 set also includes
                ' 耐震等級２, while the other set has only 免震建築物 and 耐震等級３.
                If _document.Properties.IsOnAndAfterH28_0401 Then
                    ' Only a summary value of exactly 2 selects the 二名用 keys. Any other value,
                    ' such as 0, 1 or 3, falls to Case Else and the 一名用 keys.
                    Select Case _document.ApplicationSummary(PersonPages.代表以外の依頼者)
                        Case 2 ' ２名の依頼者がいる場合
                            ' The three checks are separate Ifs, not ElseIf, so when several boxes
                            ' are on the last true one wins. For example, with 免震建築物 and 耐震等級３
                            ' both checked, 等級1_1 and 等級1_2 end as 3 and 等級1_3 ends as 12.
                            If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 11)
                            End If

                            ' A checked 耐震等級２ replaces the 90, 90, 11 written just above with 2,
                            ' 2, 12. A checked 耐震等級３ after it replaces those in turn.
                            If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 2)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 2)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                            End If
                            If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                            End If

                        ' Mirrors the Case 2 branch value for value, reading the 一名用 keys instead
                        ' of the 二名用 keys.
                        Case Else
                            If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 11)
                            End If
                            If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 2)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 2)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                            End If
                            If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                            End If
                    End Select
                Else
                    ' Same person-count split as above, but there is no 耐震等級２ check, so only
                    ' 90/90/11 or 3/3/12 can be written in this part.
                    Select Case _document.ApplicationSummary(PersonPages.代表以外の依頼者)
                        Case 2 ' ２名の依頼者がいる場合
                            If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_免震建築物) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 11)
                            End If
                            ' Runs after the 免震建築物 check, so 耐震等級３ takes precedence when both
                            ' boxes are checked.
                            If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_耐震等級３) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                            End If
                        Case Else
                            If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_免震建築物) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 90)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 11)
                            End If
                            ' When no box in the chosen set is checked, nothing is written and the
                            ' earlier 等級1 values are left as they were.
                            If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_耐震等級３) Then
                                ' 依頼書
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 3)
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                            End If
                    End Select
                End If
            ' Here the grade comes from the 第二面 checkboxes of the given construction type. It is
            ' written to 等級1_1 and 等級1_2 as a string, and 等級1_3 is set to 12 whether the grade is
            ' "2" or "3".
            Case ZALRETRA.WorkPageKeys.長期_設計内容説明書
                ' A construction type other than 木造, S造 or RC造 matches no case, so value stays
                ' empty and no grade is written.
                Select Case construction
                    Case ConstructionTypes.木造
                        Dim bool As Boolean = True
                        ' Comparing with True is a plain checked test. ElseIf gives 等級3 priority,
                        ' so if both 等級3 and 等級2 are checked the result is "3".
                        If bool = GetBoolValue(DocumentLongTermKeys.木造第二面_2_等級3) Then
                            value = "3"
                        ElseIf bool = GetBoolValue(DocumentLongTermKeys.木造第二面_2_等級2) Then
                            value = "2"
                        End If
                    Case ConstructionTypes.S造
                        Dim bool As Boolean = True
                        If bool = GetBoolValue(DocumentLongTermKeys.鉄骨第二面_2_等級3) Then
                            value = "3"
                        ElseIf bool = GetBoolValue(DocumentLongTermKeys.鉄骨第二面_2_等級2) Then
                            value = "2"
                        End If
                    Case ConstructionTypes.RC造
                        Dim bool As Boolean = True
                        If bool = GetBoolValue(DocumentLongTermKeys.ＲＣ第二面_2_等級3) Then
                            value = "3"
                        ElseIf bool = GetBoolValue(DocumentLongTermKeys.ＲＣ第二面_2_等級2) Then
                            value = "2"
                        End If
                End Select
                ' With neither box checked, the 等級1 values keep what they held before; they are
                ' not cleared.
                If value.Length > 0 Then
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, value)
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, value)
                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                End If
        End Select


        ' 併用時
        If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 AndAlso
            construction = ConstructionTypes.木造 Then

            Dim value42 As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2)

            ' Applies only to 木造 under 併用住宅. When the 該当無 checkbox is on, 等級4_2 is set to 91. When
            ' it is off, 等級4_2 is reset to -1, but only if it currently holds 91.
            Dim bool42 As Boolean = GetBoolValue(DocumentLongTermKeys.併用木造第三面_4_2_該当無)
            ' The current value is read first so that a value already at 91 is not rewritten. For
            ' example, with the box off a value of 2 stays 2, while 91 becomes -1.
            If bool42 AndAlso _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2) <> 91 Then
                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級4_2, 91)
            End If
            If Not bool42 AndAlso _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2) = 91 Then
                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級4_2, -1)
            End If


            ' 等級4_3 follows the same 91 / -1 rule, driven by its own 該当無 checkbox and independent
            ' of 等級4_2.
            Dim bool43 As Boolean = GetBoolValue(DocumentLongTermKeys.併用木造第三面_4_3_該当無)
            If bool43 AndAlso _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_3) <> 91 Then
                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級4_3, 91)
            End If
            If Not bool43 AndAlso _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_3) = 91 Then
                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級4_3, -1)
            End If

        End If

        ' Same guard as the block above, kept as a separate block. 等級9_2 follows the same 91 / -1
        ' rule, driven by the 第四面 該当無 checkbox.
        If _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 AndAlso
            construction = ConstructionTypes.木造 Then

            ' 併用時
            Dim bool92 As Boolean = GetBoolValue(DocumentLongTermKeys.併用木造第四面_9_2_等級_該当無)
            If bool92 AndAlso _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_2) <> 91 Then
                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, 91)
            End If
            ' Values other than 91 are left alone when the box is off, so any grade set elsewhere
            ' is kept.
            If Not bool92 AndAlso _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_2) = 91 Then
                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級9_2, -1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' 編集後処理
    ''' </summary>
    ''' <param name="construction"></param>
    ''' <remarks></remarks>
    Private Sub AfterEdit1(ByVal construction As ConstructionTypes)
        ' Reused as a holder for each read-then-write pair; nothing accumulates in it across
        ' pairs.
        Dim value As String = ""

        ' The construction type decides which 第二面 keys feed the certificate usage and the detail
        ' fields that follow. 木造 writes its usage to 戸建併用木造構造_1_1_認定書等品確法の活用, while S造 and RC造
        ' both write to 戸建併用鉄骨RC_1_1_認定書等品確法の活用. Any other type copies none of them.
        Select Case construction
            Case ConstructionTypes.木造

                value = GetValue(DocumentLongTermKeys.木造第二面_耐震_認定書等の活用)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_1_1_認定書等品確法の活用, value)

                value = GetValue(DocumentLongTermKeys.木造第二面_耐震_仕様書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_仕様書, value)
                value = GetValue(DocumentLongTermKeys.木造第二面_耐震_伏図等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_伏図等, value)
                value = GetValue(DocumentLongTermKeys.木造第二面_耐震_計算書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_計算書, value)
                value = GetValue(DocumentLongTermKeys.木造第二面_耐震_認定書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_認定書, value)
                value = GetValue(DocumentLongTermKeys.木造第二面_耐震_自由記載箇所チェック)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所チェック, value)
                value = GetValue(DocumentLongTermKeys.木造第二面_耐震_自由記載箇所)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所, value)
            Case ConstructionTypes.S造

                ' S造 reads the 鉄骨第二面 keys; the RC造 case below reads the ＲＣ第二面 keys for the same
                ' set of fields.
                value = GetValue(DocumentLongTermKeys.鉄骨第二面_耐震_認定書等の活用)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_1_認定書等品確法の活用, value)

                value = GetValue(DocumentLongTermKeys.鉄骨第二面_耐震_仕様書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_仕様書, value)
                value = GetValue(DocumentLongTermKeys.鉄骨第二面_耐震_伏図等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_伏図等, value)
                value = GetValue(DocumentLongTermKeys.鉄骨第二面_耐震_計算書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_計算書, value)
                value = GetValue(DocumentLongTermKeys.鉄骨第二面_耐震_認定書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_認定書, value)
                value = GetValue(DocumentLongTermKeys.鉄骨第二面_耐震_自由記載箇所チェック)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所チェック, value)
                value = GetValue(DocumentLongTermKeys.鉄骨第二面_耐震_自由記載箇所)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所, value)

            Case ConstructionTypes.RC造

                value = GetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_認定書等の活用)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_1_認定書等品確法の活用, value)

                value = GetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_仕様書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_仕様書, value)
                value = GetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_伏図等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_伏図等, value)
                value = GetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_計算書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_計算書, value)
                value = GetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_認定書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_認定書, value)
                value = GetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_自由記載箇所チェック)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所チェック, value)
                value = GetValue(DocumentLongTermKeys.ＲＣ第二面_耐震_自由記載箇所)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_自由記載箇所, value)
        End Select

        ' Runs after the Select for every construction type, so the 木造第二面 keys below are copied
        ' even when construction is S造 or RC造.
        value = GetValue(DocumentLongTermKeys.木造第二面_壁量計算等)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_壁量計算等, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_横架材_許容応力度計算)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_横架材_許容応力度計算, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_横架材_スパン表)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_横架材_スパン表, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_基礎_許容応力度計算)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_許容応力度計算, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_基礎_スパン表)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_スパン表, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_構造躯体_許容応力度計算)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_構造躯体_許容応力度計算, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_構造躯体_偏心率03以下)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_構造躯体_偏心率03以下, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_許容応力度計算_偏心率の検討)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容応力度計算_偏心率の検討, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_許容応力度計算)
        ' The source key and target key are named differently here: 木造第二面_許容応力度計算 goes into the
        ' design key ending in 告1540号第10第2号.
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容応力度計算_告1540号第10第2号, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_その他の計算方法)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_その他の計算方法, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_大臣認定書_基準法_の活用)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_大臣認定書_基準法_の活用, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_限界耐力計算による)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_限界耐力計算, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_免震建築物_免震建築物)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_免震建築物, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_免震建築物_大臣認定書の活用)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_大臣認定書の活用, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_免震建築物_その他)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_その他, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_免震建築物_図書の作成)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_免震建築物_図書の作成, value)
        ' The two 経過措置 checkboxes are copied one by one, each as read. 適用有 goes into
        ' 戸建併用木造構造_基礎_適用有旧基準 and 適用無 into 戸建併用木造構造_基礎_適用無.
        value = GetValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用有)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用有旧基準, value)
        value = GetValue(DocumentLongTermKeys.木造第二面_2_経過措置_適用無)
        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用無, value)
    End Sub
End Class
End Namespace
