' Reads the child elements of one XML element and copies their values into the document's
' measurement and template-design stores, matching element names and most text values
' case-insensitively because of Option Compare Text. Grade elements turn text codes into numbers
' in the measurement store. Ground, pile and foundation elements are routed by the construction
' type read from the document overview, so that type must already be set before the import runs.
' RC and steel share one set of keys and wooden construction has its own. Elements with unknown
' names are skipped.
Option Compare Text

Imports System.Xml
Imports FENLANIX

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

#Region "取り込み処理"

#Region "事前に自動チェックするための処理"
    ''' <summary>
    ''' Runs through the children of dataNode in document order, casting each one to XmlElement, so
    ''' only element children are expected. When a name appears twice, the later element overwrites
    ''' any key the two both write. Flags that are only ever set to True here are never cleared by a
    ''' later element.
    ''' </summary>
    Private Sub jikohyouka_kouzou(ByVal dataNode As XmlElement)
        ' Read once before the loop. If the type is not RC, steel or wooden, the ground and
        ' foundation sections below find no matching branch and write nothing.
        Dim contype = _document.Overview.GetConstructionType
        For Each node As XmlElement In dataNode.ChildNodes
            Select Case node.Name
#Region "等級"
                ' The codes "3", "2" and "1" are stored as the same number. "0" is stored as 90,
                ' not 0. Any other text, including empty, leaves the stored grade as it was.
                Case "taishin1-1"
                    Select Case node.InnerText
                        Case "3"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 3)
                        Case "2"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 2)
                        Case "1"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 1)
                        Case "0"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, 90)
                    End Select

                ' Uses the same mapping as taishin1-1 but writes the 1_2 key. For example, "0" is
                ' stored as 90.
                Case "taishin1-2"
                    Select Case node.InnerText
                        Case "3"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 3)
                        Case "2"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 2)
                        Case "1"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 1)
                        Case "0"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, 90)
                    End Select

                ' Here the digits are not kept: "1" becomes 11 and "0" becomes 12, and any other
                ' text writes nothing.
                Case "other1-3"
                    Select Case node.InnerText
                        Case "1"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 11)
                        Case "0"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, 12)
                    End Select

                ' Only "2" and "1" are accepted. A "0" or any other text leaves 等級1_4 unchanged.
                Case "taifuu1-4"
                    Select Case node.InnerText
                        Case "2"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_4, 2)
                        Case "1"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_4, 1)
                    End Select

                ' "0" is stored as 92, which differs from the 90 used for the taishin grades. "2"
                ' and "1" are kept as they are.
                Case "taisetsu1-5"
                    Select Case node.InnerText
                        Case "2"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_5, 2)

                        Case "1"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_5, 1)
                        Case "0"
                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_5, 92)

                    End Select

#End Region

                ' Each child of this element is a ground or pile item. The construction type picks
                ' the key family: RC and steel share the 鉄骨RC keys, while wooden uses the 木造構造
                ' keys.
                Case "jiban_or_kui1-6"
                    For Each itaku_node As XmlElement In node.ChildNodes
                        Select Case contype
                            Case ConstructionTypes.RC, ConstructionTypes.鉄骨
                                Select Case itaku_node.Name
                                    Case "kyoyou"
                                        ' The raw text is stored even when empty. The matching
                                        ' flag is the string "True" only when the text is
                                        ' non-empty and not "0", and "" otherwise. These are
                                        ' strings, unlike the Boolean values written in the
                                        ' foundation section.
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤の許容応力度の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤の許容応力度, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤の許容応力度, "")
                                        End If
                                    ' 杭状改良地盤チェック is shared with kai_siji, and neither branch ever
                                    ' clears it. For example, kai_siji_do "0" with kai_siji "150"
                                    ' gives 杭状改良地盤チェック "True", 許容支持力度チェック "" and 許容支持力チェック "True".
                                    Case "kai_siji_do"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力度の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭状改良地盤チェック, "True")
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力度チェック, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力度チェック, "")
                                        End If
                                    ' Works the same as kai_siji_do, but uses the 許容支持力 value and
                                    ' flag. A non-zero value here also turns on the shared
                                    ' 杭状改良地盤チェック.
                                    Case "kai_siji"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭状改良地盤チェック, "True")
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力チェック, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力チェック, "")
                                        End If
                                    ' This name matches but runs no code, so it has the same
                                    ' effect as an unlisted name.
                                    Case "sijiryoku_n"

                                    ' The pile bearing value is stored as written. Its flag
                                    ' follows the same rule: non-empty and not "0" gives "True".
                                    Case "sijiryoku"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭の許容支持力の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭の許容支持力チェック, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭の許容支持力チェック, "")
                                        End If
                                    ' The survey method text is copied as written, with no check.
                                    Case "settei"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤調査方法等, itaku_node.InnerText)
                                    ' Non-empty text sets the flag and stores the method. Empty
                                    ' text clears only the flag, so any improvement method stored
                                    ' earlier remains.
                                    Case "kairyou"
                                        If itaku_node.InnerText.Length > 0 Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤改良有, "True")
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤改良方法, itaku_node.InnerText)
                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤改良有, "")
                                        End If
                                End Select

                            ' Mirrors the RC and steel branch item by item, writing the 木造構造 keys
                            ' instead.
                            Case ConstructionTypes.木造
                                Select Case itaku_node.Name
                                    Case "kyoyou"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤の許容応力度の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤の許容応力度, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤の許容応力度, "")
                                        End If
                                    ' As in the RC branch, 杭状改良地盤チェック is shared with kai_siji and
                                    ' is only ever set here, never cleared.
                                    Case "kai_siji_do"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力度の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭状改良地盤チェック, "True")
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力度チェック, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力度チェック, "")
                                        End If
                                    Case "kai_siji"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭状改良地盤チェック, "True")
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力チェック, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力チェック, "")
                                        End If
                                    ' This name matches with no action, just as in the RC and
                                    ' steel branch.
                                    Case "sijiryoku_n"

                                    Case "sijiryoku"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭の許容支持力の値, itaku_node.InnerText)
                                        If itaku_node.InnerText.Length > 0 AndAlso itaku_node.InnerText <> "0" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭の許容支持力チェック, "True")

                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭の許容支持力チェック, "")
                                        End If
                                    Case "settei"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤調査方法等, itaku_node.InnerText)
                                    ' Empty text clears only 地盤改良有 and leaves any earlier 地盤改良方法
                                    ' value in place.
                                    Case "kairyou"
                                        If itaku_node.InnerText.Length > 0 Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤改良有, "True")
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤改良方法, itaku_node.InnerText)
                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_地盤改良有, "")
                                        End If
                                End Select


                        End Select

                    Next

                ' The foundation items below are written as Boolean values rather than strings.
                ' Each flag is only set to True, never to False, except kiso_sel and kuikiso,
                ' which store the result of the comparison.
                Case "kouzou_and_keishiki1-7"
                    For Each itaku_node As XmlElement In node.ChildNodes
                        Select Case contype
                            Case ConstructionTypes.RC, ConstructionTypes.鉄骨
                                Select Case itaku_node.Name
                                    Case "kiso_sel"
                                        ' This is True only when the text is exactly "1". Text
                                        ' such as "0", "2" or an empty string gives False.
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の構造方法, (itaku_node.InnerText = "1"))
                                    Case "kuikiso"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭基礎, (itaku_node.InnerText = "1"))
                                    ' Only the literal 鉄筋コンクリート造 sets the concrete flag. Any other
                                    ' text, including empty, sets the その他 flag and stores the text
                                    ' as its value.
                                    Case "kouzou"
                                        If itaku_node.InnerText = "鉄筋コンクリート造" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造方法_鉄筋コンクリート造, True)
                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造方法_その他, True)
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の構造方法_その他の値, itaku_node.InnerText)
                                        End If


                                    ' Three foundation forms are matched by their literal names.
                                    ' Anything else, including empty text, sets その他 and keeps the
                                    ' text. For example, "杭基礎" ends up as その他 with the value
                                    ' "杭基礎".
                                    Case "keishiki"
                                        Select Case itaku_node.InnerText
                                            Case "布基礎"
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_布基礎, True)
                                            Case "べた基礎"
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_べた基礎, True)
                                            Case "独立基礎"
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_独立基礎, True)
                                            Case Else
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_その他, True)
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_その他の値, itaku_node.InnerText)
                                        End Select
                                    ' Only the codes "1" and "2" set a pile kind. Any other text
                                    ' sets neither flag.
                                    Case "kuisyu"
                                        Select Case itaku_node.InnerText
                                            Case "1" '支持杭
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭種_支持杭, True)
                                            Case "2" '摩擦杭
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭種_摩擦杭, True)
                                        End Select
                                    ' The pile diameter and the length below are stored as raw
                                    ' strings, with no parsing or range check.
                                    Case "kuikei"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭径の値, itaku_node.InnerText)
                                    Case "kuicyou"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭長の値, itaku_node.InnerText)
                                End Select

                            ' Mirrors the RC and steel foundation branch, writing the 木造構造 keys.
                            Case ConstructionTypes.木造
                                Select Case itaku_node.Name
                                    Case "kiso_sel"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎の構造方法, (itaku_node.InnerText = "1"))
                                    Case "kuikiso"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭基礎, (itaku_node.InnerText = "1"))
                                    ' As in the RC branch, any text other than 鉄筋コンクリート造 sets the
                                    ' その他 flag and stores the text.
                                    Case "kouzou"
                                        If itaku_node.InnerText = "鉄筋コンクリート造" Then
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_構造方法_鉄筋コンクリート造, True)
                                        Else
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_構造方法_その他, True)
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎の構造方法_その他の値, itaku_node.InnerText)
                                        End If


                                    ' This uses the same three literal forms, and anything else,
                                    ' including empty text, goes to その他 with its text kept.
                                    Case "keishiki"
                                        Select Case itaku_node.InnerText
                                            Case "布基礎"
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_布基礎, True)
                                            Case "べた基礎"
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_べた基礎, True)
                                            Case "独立基礎"
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_独立基礎, True)
                                            Case Else
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_その他, True)
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_その他の値, itaku_node.InnerText)
                                        End Select
                                    ' Only "1" and "2" set a pile kind, as in the RC and steel
                                    ' branch.
                                    Case "kuisyu"
                                        Select Case itaku_node.InnerText
                                            Case "1" '支持杭
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭種_支持杭, True)
                                            Case "2" '摩擦杭
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭種_摩擦杭, True)
                                        End Select
                                    Case "kuikei"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭径の値, itaku_node.InnerText)
                                    Case "kuicyou"
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_杭長の値, itaku_node.InnerText)
                                End Select
                        End Select

                    Next

                ' This element always writes wooden keys, whatever the construction type. "0" sets
                ' 壁量計算等 and 基礎_適用無. "1" sets 壁量計算等 and 基礎_適用有旧基準. Other text writes nothing.
                Case "TransitionalMeasure"
                    Select Case node.InnerText
                        Case "0"
                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_壁量計算等, True)
                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用無, True)
                        Case "1"
                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_壁量計算等, True)
                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用有旧基準, True)
                    End Select

                ' Elements with any other name are skipped without error, so extra elements in the
                ' XML do not stop the import.
                Case Else

            End Select
        Next
    End Sub
#End Region

#End Region
End Class
End Namespace
