' Fills the design-sheet check items for sections 1 and 2 from the document's measured grades, its
' evaluation-method strings and its indication settings. Values are read from
' `_document.Overview`, `Mearsurement`, `IndicationDesign` and `Properties`, and written back
' through `SetValue`. Grade numbers become display text through `GetRankName`. Some flags are
' stored as Boolean True/False and others as the strings "True" or "", so both forms occur side by
' side. `Option Compare Text` makes every string `=` and `<>` below a text comparison.
Option Compare Text
Imports ZALRETRA.ZALRETRAConstants
Imports Belsara.BaseCollections
Imports Belsara.FixedDataObjects

Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageDesign
        Inherits SimpleDocumentBase


        '2014.07 
        Private Sub SyncDesignConstructionReport1(Optional ByVal isMain As Boolean = True)
            ' Both wooden-frame flags are rewritten on every call, so changing the detail type
            ' clears the flag that no longer applies. For any non-wood detail type both end up
            ' False.
            If _document.Overview.GetConstructionDetailType = ConstructionDetailTypeKeys.木造_在来工法 Then
                SetValue(DocumentDesignKeys.戸建併用木造構造_木造軸組, True)
            Else
                SetValue(DocumentDesignKeys.戸建併用木造構造_木造軸組, False)
            End If
            If _document.Overview.GetConstructionDetailType = ConstructionDetailTypeKeys.木造_２Ｘ４ Then
                SetValue(DocumentDesignKeys.戸建併用木造構造_木造枠組, True)
            Else
                SetValue(DocumentDesignKeys.戸建併用木造構造_木造枠組, False)
            End If

            Dim _intValue As Integer = -1             'V3 number
            Dim _sixLen As String = ""                '評価方法
            Dim _targetkya1 As Boolean = False        '対策等級1 ' 特例措置が適用される建築物が
            Dim _kannitekyya1i As Boolean = False     '簡易な評価方法
            Dim _oizumitekya As Boolean = False       '小住宅等
            ' Evaluation-method strings are read by 1-based character position with `Mid`. For
            ' items 1-1, 1-2 and 1-4 only positions 3 and 4 are inspected. A value shorter than
            ' four characters leaves both flags of that item False.
            _sixLen = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1)
            If _sixLen.Length >= 4 Then
                _kannitekyya1i = Mid(_sixLen, 3, 1) = "1"
                _oizumitekya = Mid(_sixLen, 4, 1) = "1"
            End If
            Dim _tokurei1_2 As Boolean = False        '１－２対策への適用はイメージできるが
            Dim _tokureimyuru2 As Boolean = False     '""１－２免震構造の適用はありえない""
            _sixLen = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_2)
            If _sixLen.Length >= 4 Then
                _tokurei1_2 = Mid(_sixLen, 3, 1) = "1"
                _tokureimyuru2 = Mid(_sixLen, 4, 1) = "1" '#279
            End If
            Dim _tokurei1_4 As Boolean = False        '１－４対策への適用はイメージできるが
            Dim _tokureimyuru4 As Boolean = False     '""１－４免震構造の適用はありえない""
            _sixLen = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_4)
            If _sixLen.Length >= 4 Then
                _tokurei1_4 = Mid(_sixLen, 3, 1) = "1"
                _tokureimyuru4 = Mid(_sixLen, 4, 1) = "1"
            End If
            ' `_targetkya1` becomes True only when each of the three items has position 3 or 4 set
            ' to "1". For example, 1-1 "0010", 1-2 "0001" and 1-4 "0010" give True, but changing
            ' 1-4 to "1100" gives False.
            If _kannitekyya1i OrElse _oizumitekya Then
                If _tokurei1_2 OrElse _tokureimyuru2 Then
                    If _tokurei1_4 OrElse _tokureimyuru4 Then
                        _targetkya1 = True
                    End If
                End If
            End If
            Dim tokurei As ConstructionTypes = ConstructionTypes.None

            ' The main pass uses the main construction type and always clears the 一部RC造 flag. The
            ' sub pass uses the sub type and sets that flag only for RC造. Calling main after sub
            ' therefore wipes the flag set by the sub pass.
            If isMain Then
                tokurei = _document.Overview.GetConstructionType
                SetValue(DocumentDesignKeys.戸建併用鉄骨RC_一部RC造, False)
            Else
                tokurei = _document.Overview.GetSubConstructionType
                If tokurei = ConstructionTypes.RC造 Then
                    SetValue(DocumentDesignKeys.戸建併用鉄骨RC_一部RC造, True)
                Else
                    SetValue(DocumentDesignKeys.戸建併用鉄骨RC_一部RC造, False)
                End If

            End If
            ' A construction type other than 鉄骨造, RC造 or 木造 matches no case, so none of the grade
            ' keys are written and their earlier values remain.
            Select Case tokurei
                Case ConstructionTypes.鉄骨造, ConstructionTypes.RC造
                    _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
                    SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_1_等級, GetRankName(_intValue))

                    ' A grade value of exactly 90 writes the string "True" to 対象外, and any other
                    ' value writes an empty string.
                    SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_1_対象外, IIf(_intValue = 90, "True", ""))

                    '↑以上にするとレ点がチェックされる
                    If _targetkya1 Then
                        ' This flag is only ever set to True here and never cleared. Once set, it
                        ' stays set even if `_targetkya1` later turns False.
                        SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_1_認定書等品確法の活用, True)
                    End If
                    ' Items 1-2 and 1-5 are written only when their indication item equals "1".
                    ' Otherwise their keys keep whatever they held before.
                    If _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_2) = "1" Then
                        _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_2)
                        SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_2_等級, GetRankName(_intValue))
                        SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_2_対象外, IIf(_intValue = 90, "True", ""))
                    End If
                    _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)

                    ' Item 1-3 gets no rank name. A value of 11 or 12 selects one of two check
                    ' flags, and any other value leaves both as empty strings.
                    SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_3_免震, IIf(_intValue = 11, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_3_その他, IIf(_intValue = 12, "True", ""))

                    _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_4)

                    SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_4_等級, GetRankName(_intValue))

                    If _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_5) = "1" Then
                        _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)

                        SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_5_等級, GetRankName(_intValue))

                        ' Only a grade value of 92 marks 区域外, and every other value writes an
                        ' empty string.
                        SetValue(DocumentDesignKeys.戸建併用鉄骨RC_1_5_区域外, IIf(_intValue = 92, "True", ""))
                    End If
                ' The wood branch repeats the steel/RC logic step for step, but writes to the 木造構造
                ' keys instead.
                Case ConstructionTypes.木造

                    _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)

                    SetValue(DocumentDesignKeys.戸建併用木造構造_1_1_等級, GetRankName(_intValue))

                    SetValue(DocumentDesignKeys.戸建併用木造構造_1_1_対象外, IIf(_intValue = 90, "True", ""))

                    '↑以上にするとレ点がチェックされる
                    If _targetkya1 Then
                        SetValue(DocumentDesignKeys.戸建併用木造構造_1_1_認定書等品確法の活用, True)
                    End If
                    If _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_2) = "1" Then
                        _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_2)

                        SetValue(DocumentDesignKeys.戸建併用木造構造_1_2_等級, GetRankName(_intValue))

                        SetValue(DocumentDesignKeys.戸建併用木造構造_1_2_対象外, IIf(_intValue = 90, "True", ""))
                    End If
                    _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)

                    SetValue(DocumentDesignKeys.戸建併用木造構造_1_3_免震, IIf(_intValue = 11, "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用木造構造_1_3_その他, IIf(_intValue = 12, "True", ""))

                    _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_4)

                    SetValue(DocumentDesignKeys.戸建併用木造構造_1_4_等級, GetRankName(_intValue))

                    If _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_5) = "1" Then
                        _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)

                        SetValue(DocumentDesignKeys.戸建併用木造構造_1_5_等級, GetRankName(_intValue))

                        SetValue(DocumentDesignKeys.戸建併用木造構造_1_5_区域外, IIf(_intValue = 92, "True", ""))
                    End If
            End Select
        End Sub
        ''' <summary>
        ''' Section 2 grades are copied unconditionally, while items 2-4, 2-5 and 2-6 derive extra
        ''' check flags. Item 2-6 also reconciles against a stored transition flag, which can show a
        ''' message box.
        ''' </summary>
        Private Sub SyncDesignConstructionReport2()
            Dim _intValue As Integer = -1             'V3 number
            Dim _sixLen As String = ""                '評価方法
            Dim _targetkya1 As Boolean = False        '対策等級1 ' 特例措置が適用される建築物が
            Dim _kannitekyya1i As Boolean = False     '簡易な評価方法
            Dim _oizumitekya As Boolean = False       '小住宅等

            _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_1)

            SetValue(DocumentDesignKeys.戸建併用火災_2_1_等級, GetRankName(_intValue))

            _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_2)

            SetValue(DocumentDesignKeys.併用火災_2_2_等級, GetRankName(_intValue))

            SetValue(DocumentDesignKeys.併用火災_2_2_該当無, IIf(_intValue = 91, "True", ""))

            ' Item 2-3 is marked 該当無 on every call, regardless of any measurement.
            SetValue(DocumentDesignKeys.併用火災_2_3_該当無, "True")

            _sixLen = _document.Mearsurement.GetValue(DocumentMeasurementKeys.等級2_4)
            _targetkya1 = False
            _kannitekyya1i = False
            _oizumitekya = False
            Dim _tokurei1_4 As Boolean = False        '１－４対策への適用はイメージができる
            ' Unlike section 1, item 2-4 uses all four positions: 1 sets the balcony flag, 2 sets
            ' 避難器具, 3 sets その他 and 4 sets 該当無. For example, "0101" sets 避難器具 and 該当無.
            If _sixLen.Length >= 4 Then
                _tokurei1_4 = Mid(_sixLen, 1, 1) = "1"
                _kannitekyya1i = Mid(_sixLen, 2, 1) = "1"
                _oizumitekya = Mid(_sixLen, 3, 1) = "1"
                _targetkya1 = Mid(_sixLen, 4, 1) = "1"
            End If

            ' Only 戸建て住宅 and 併用住宅 get the 2-4 flags written. Any other construction method leaves
            ' both sets of 2-4 keys untouched.
            If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                SetValue(DocumentDesignKeys.戸建火災_2_4_直通階段に直接通ずるバルコニー, _tokurei1_4)
                SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具, _kannitekyya1i)
                SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_その他, _oizumitekya)
                SetValue(DocumentDesignKeys.戸建火災_2_4_該当無, _targetkya1)

            ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                SetValue(DocumentDesignKeys.併用火災_2_4_直通階段に直接通ずるバルコニー, _tokurei1_4)
                SetValue(DocumentDesignKeys.併用火災_2_4_避難器具, _kannitekyya1i)
                SetValue(DocumentDesignKeys.併用火災_2_4_避難器具_その他, _oizumitekya)
                SetValue(DocumentDesignKeys.併用火災_2_4_該当無, _targetkya1)
            End If
            _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_5)

            SetValue(DocumentDesignKeys.戸建併用火災_2_5_等級, GetRankName(_intValue))

            SetValue(DocumentDesignKeys.戸建併用火災_2_5_該当無, IIf(_intValue = 91, "True", ""))

            ' Grade 3 forces 60分以上 on and the others off. Grades 2 and 1 keep the existing
            ' choices, rewritten as "True"/"" strings, and grade 2 also clears その他. Any other
            ' grade skips this block.
            Select Case _intValue
                Case 3
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間60分以上, True)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間20分以上, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間その他, False)
                Case 2
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間60分以上, If(GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間60分以上), "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間20分以上, If(GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間20分以上), "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間その他, False)
                Case 1
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間60分以上, If(GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間60分以上), "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間20分以上, If(GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間20分以上), "True", ""))
                    SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間その他, If(GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間その他), "True", ""))
            End Select
            ' If no fire-resistance flag is set after that, one is chosen from the grade. For
            ' example, grade 2 with nothing checked sets 20分以上. A grade such as 91 leaves all
            ' three empty.
            If GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間60分以上) = False AndAlso _
                GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間20分以上) = False AndAlso _
                GetBoolValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間その他) = False Then
                SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間60分以上, IIf(_intValue = 3, "True", ""))
                SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間20分以上, IIf(_intValue = 2, "True", ""))
                SetValue(DocumentDesignKeys.戸建併用火災_2_5_耐火時間その他, IIf(_intValue = 1, "True", ""))
            End If
            _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_6)

            SetValue(DocumentDesignKeys.戸建併用火災_2_6_等級, GetRankName(_intValue))

            SetValue(DocumentDesignKeys.戸建併用火災_2_6_該当無, IIf(_intValue = 91, "True", ""))

            _sixLen = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_6)
            _tokurei1_4 = False
            _targetkya1 = False
            _kannitekyya1i = False
            _oizumitekya = False
            Dim _zireoizumitekya As Boolean = False   '「１－４及び１－５への適用はイメージできるが戸建て住宅にはありえない」欄
            ' The four positions of the 2-6 method string each feed one flag. These flags only
            ' decide the 認定書 check below; the raw string itself is what gets compared and passed
            ' on.
            If _sixLen.Length >= 4 Then
                _tokurei1_4 = Mid(_sixLen, 1, 1) = "1"
                _kannitekyya1i = Mid(_sixLen, 2, 1) = "1"
                _oizumitekya = Mid(_sixLen, 3, 1) = "1"
                _zireoizumitekya = Mid(_sixLen, 4, 1) = "1"
            End If
            ' Reconciliation runs only when the 2-6 property is true. The stored flag is compared
            ' with the grade text followed by the method string; for example, grade 3 with "1000"
            ' gives "31000". An empty flag counts as changed, with no message. A mismatch shows a
            ' notice, clears the eight 外壁/軒裏 flags and counts as changed. A match leaves the
            ' current flags as they are.
            If _document.Properties.Item(DocumentIndicationKeys.性能表示項目2_6) Then
                Dim _changed As Boolean = False
                Dim _waza26 As String = GetValue(DocumentDesignKeys.戸建併用火災_2_6_遷移フラグ)
                If _waza26 = "" Then
                    _changed = True
                ElseIf _waza26 <> _intValue.ToString + _sixLen Then
                    MessageBox.Show("2-6の等級、評価方法が変更されているので再設定します", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _changed = True
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間60分以上, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間45分以上, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間20分以上, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_外壁_耐火時間その他, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間60分以上, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間45分以上, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間20分以上, False)
                    SetValue(DocumentDesignKeys.戸建併用火災_2_6_軒裏_耐火時間その他, False)
                Else
                    _changed = False
                End If
                If _changed Then
                    ' `Cng2_6Val` receives the current grade and method string, and is only
                    ' reached when the comparison above found a change.
                    Cng2_6Val(_intValue, _sixLen)
                End If

            End If
            ' The 認定書 flag is set when any of the four positions is "1". It is never cleared here.
            If _tokurei1_4 OrElse _kannitekyya1i OrElse _oizumitekya OrElse _zireoizumitekya Then
                SetValue(DocumentDesignKeys.戸建併用火災_2_6_認定書等品確法の活用, True)
            End If

            _intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_7)

            SetValue(DocumentDesignKeys.併用火災_2_7_等級, GetRankName(_intValue))

            ' As with items 2-2, 2-5 and 2-6, a grade value of 91 marks 該当無 and any other value
            ' writes an empty string.
            SetValue(DocumentDesignKeys.併用火災_2_7_該当無, IIf(_intValue = 91, "True", ""))
        End Sub
    End Class
End Namespace
