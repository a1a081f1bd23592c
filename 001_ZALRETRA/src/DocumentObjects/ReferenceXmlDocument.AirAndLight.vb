' Reads the XML data for the air and light self-assessment sections and turns it into entries on
' _document: check marks and text on TemplateDesign, and grades on Mearsurement. Each method walks
' the direct children of the node it is given and branches on the element name. Group elements get
' one more level of the same walk. Only recognised names and codes write anything; all other input
' leaves the existing entry unchanged. Option Compare Text makes every Select Case and "=" string
' test here case-insensitive, so "KENZAI" matches the same branch as "kenzai".
Option Compare Text
Option Strict Off

Imports System.Xml
Imports ZALRETRA.Kintone
Imports Utility

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

    ''' <summary>
    ''' Maps the air section: the insulation-photo flags and grades under horumu6-1, and the
    ''' ventilation marks under horumu6-2 or kanki6-2. Other column names are skipped.
    ''' </summary>
    Private Sub jikohyouka_kuuki(dataNode As XmlElement)
        ' The loop variable is typed XmlElement, so every child node must be an element. A text or
        ' comment node among the children would fail the cast.
        For Each columnNode As XmlElement In dataNode.ChildNodes
            Select Case (columnNode.Name)
                Case ("horumu6-1")
                    For Each childColumnNode As XmlElement In columnNode.ChildNodes
                        Select Case (childColumnNode.Name)
                            Case ("kenzai")
                                '外断熱に関するイニシャル
                                Dim insu As String = childColumnNode.InnerText
                                ' The three characters are read as positional flags. For example,
                                ' "101" sets 屋根天井無 True, 屋根天井有 False and 外壁 True. Any length other
                                ' than 3 skips all three keys, so their earlier values stay.
                                If insu.Length = 3 Then
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建住宅_自己評価_空気_6_1_断熱施工が確認出来る写真_屋根天井無, If(
                                        Mid(insu, 1, 1) = "1", True, False))
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建住宅_自己評価_空気_6_1_断熱施工が確認出来る写真_屋根天井有, If(
                                        Mid(insu, 2, 1) = "1", True, False))
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建住宅_自己評価_空気_6_1_断熱施工が確認出来る写真_外壁, If(
                                        Mid(insu, 3, 1) = "1", True, False))
                                End If
                            Case ("naisou")
                                '内相対空気 断熱施工が確認できる写真
                                Dim naisou As String = childColumnNode.InnerText
                                ' The codes "1" to "3" are stored as the same number. "0" is
                                ' stored as 91 rather than 0. Any other text sets nothing.
                                Select Case (naisou)
                                    Case ("3")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級6_1n, 3)
                                    Case ("2")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級6_1n, 2)
                                    Case ("1")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級6_1n, 1)
                                    Case ("0")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級6_1n, 91)
                                End Select
                            Case ("tenjyouura")
                                '天井裏 断熱施工が確認できる写真
                                Dim tenjyou As String = childColumnNode.InnerText
                                ' Only "3", "2" and "0" are mapped here, with "0" stored as 91.
                                ' Unlike naisou, "1" is not a case, so "1" and any other value
                                ' leave 等級6_1t unchanged.
                                Select Case (tenjyou)
                                    Case ("3")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級6_1t, 3)
                                    Case ("2")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級6_1t, 2)
                                    Case ("0")
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級6_1t, 91)
                                End Select
                        End Select
                    Next
                ' Both group names go through the same child handling, so either element name
                ' fills the same 6_2 keys.
                Case "horumu6-2", "kanki6-2"
                    For Each childColumnNode As XmlElement In columnNode.ChildNodes
                        Select Case (childColumnNode.Name)
                            Case ("air_kanki")
                                '空気_高評価判断基準複数選択（機械換気、その他）
                                Dim air_kanki_choice As String = childColumnNode.InnerText
                                ' Only "1" (machine ventilation) and "3" (other) set a mark, and
                                ' each only sets it to True. Other codes, "2" included, write
                                ' nothing, and nothing here clears a mark already set.
                                Select Case (air_kanki_choice)
                                    Case ("1")
                                        '機械換気ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_機械換気設備, True)
                                    Case ("3")
                                        'その他ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他, True)
                                End Select
                            ' The free text is copied as-is, including an empty string, whatever
                            ' the air_kanki choice was.
                            Case ("air_kanki_other")
                                'OFSFIELD 空気_高評価判断基準複数選択（その他入力）
                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他の値, childColumnNode.InnerText)

                            ' These three "not" flags differ from the choice fields below: they
                            ' always write a value. They are True only for exactly "1" and False
                            ' for anything else, including empty text.
                            Case ("air_tl_not")
                                '空気_高評価判断基準複数選択（換気措置等級、便所）
                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気措置なし, If(childColumnNode.InnerText = "1", True, False))

                            Case ("air_bt_not")
                                '空気_高評価判断基準複数選択（換気措置等級、浴室）
                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気措置なし, If(childColumnNode.InnerText = "1", True, False))

                            Case ("air_kc_not")
                                '空気_高評価判断基準複数選択（換気措置等級、台所）
                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気措置なし, If(childColumnNode.InnerText = "1", True, False))

                                '換気手段
                            Case ("air_tl_mc")
                                '空気_換気措置等級6-2(換気手段_便所_機械換気)
                                Dim air_tl_mc_choice As String = childColumnNode.InnerText
                                ' The same pattern applies to each toilet, bath and kitchen field
                                ' below: "1" sets the 有 mark and "0" sets the 無 mark, and each
                                ' only to True. Any other value writes neither mark. A repeated
                                ' element can therefore leave both 有 and 無 set.
                                Select Case (air_tl_mc_choice)
                                    Case ("1")
                                        'トイレ_機械換気設備ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_有, True)
                                    Case ("0")
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_無, True)
                                End Select
                            Case ("air_tl_wd")
                                '空気_換気措置等級6-2(換気手段_便所_換気のできる窓)
                                Dim air_tl_wd_choice As String = childColumnNode.InnerText
                                Select Case (air_tl_wd_choice)
                                    Case ("1")
                                        'トイレ_換気のできる窓ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_有, True)
                                    Case ("0")
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_無, True)
                                End Select
                            Case ("air_bt_mc")
                                '空気_換気措置等級6-2(換気手段_浴室_機械換気)
                                Dim air_bt_mc_choice As String = childColumnNode.InnerText
                                Select Case (air_bt_mc_choice)
                                    Case ("1")
                                        '浴室_機械換気設備ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_有, True)
                                    Case ("0")
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_無, True)
                                End Select
                            Case ("air_bt_wd")
                                '空気_換気措置等級6-2(換気手段_浴室_換気のできる窓)
                                Dim air_bt_wd_choice As String = childColumnNode.InnerText
                                Select Case (air_bt_wd_choice)
                                    Case ("1")
                                        '浴室_換気ができる窓ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_有, True)
                                    Case ("0")
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_無, True)
                                End Select
                            Case ("air_kc_mc")
                                '空気_換気措置等級6-2(換気手段_台所_機械換気)
                                Dim air_kc_mc_choice As String = childColumnNode.InnerText
                                Select Case (air_kc_mc_choice)
                                    Case ("1")
                                        '台所_機械換気設備ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_有, True)
                                    Case ("0")
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_無, True)
                                End Select
                            Case ("air_kc_wd")
                                '空気_換気措置等級6-2(換気手段_台所_換気のできる窓)
                                Dim air_kc_wd_choice As String = childColumnNode.InnerText
                                Select Case (air_kc_wd_choice)
                                    Case ("1")
                                        '台所_換気ができる窓ONだったらマーク入る
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_有, True)
                                    Case ("0")
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_無, True)
                                End Select
                            Case "tl_kikaikanki", "tl_kankimado", "bt_kikaikanki", "bt_kankimado", "kc_kikaikanki"
                            Case ("kc_kankimado")
                        End Select
                    Next
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Maps the light section: the simple opening ratio as raw text, and the five directional
    ''' opening ratios under houi7-2, each with an optional "以上" suffix entry.
    ''' </summary>
    Private Sub jikohyouka_hikari_shi(dataNode As XmlElement)
        For Each columnNode As XmlElement In dataNode.ChildNodes
            Select Case (columnNode.Name)
                ' The text is written unchanged, with no numeric check or formatting.
                Case ("tanjyun7-1")
                    '単純開口率
                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_1_単純開口率, columnNode.InnerText)
                Case ("houi7-2")
                    '方位別開口比

                    For Each childColumnNode As XmlElement In columnNode.ChildNodes
                        Select Case (childColumnNode.Name)
                            ' Each direction below follows the same steps. If the text is numeric,
                            ' it is converted to Decimal. A value strictly between 0 and 1 is
                            ' replaced by zero and flagged, so "0.35" writes "以上" and "0". A value
                            ' of 1 or more, zero or a negative writes "" and the Decimal's own
                            ' text, so "1.50" stays "1.50".
                            Case ("kita")
                                '北面＞0かつ＜1の場合、以上のみ出力。「0.」はカット
                                Dim Ijyou_Kita As Boolean = False
                                ' IsNumeric guards the CType conversion below. Text it rejects,
                                ' including an empty string, goes to the Else branch instead of
                                ' raising a conversion error.
                                If IsNumeric(childColumnNode.InnerText) Then
                                    Dim _Kita As Decimal = CType(childColumnNode.InnerText(), Decimal)
                                    If _Kita > 0 AndAlso _Kita < 1 Then
                                        ' Assigning Nothing to a Decimal gives zero with no
                                        ' decimal places, which is why ToString then yields just
                                        ' "0".
                                        _Kita = Nothing
                                        Ijyou_Kita = True
                                    End If
                                    ' The suffix key is always written on the numeric path, with
                                    ' "" for values outside the range. This clears any "以上" left
                                    ' from earlier input.
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_北面以上, If(Ijyou_Kita, "以上", ""))
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_北面, _Kita.ToString())
                                Else
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_北面, childColumnNode.InnerText)
                                End If
                            Case ("higashi")
                                '東面＞0かつ＜1の場合、以上のみ出力。「0.」はカット
                                Dim Ijyou_Higashi As Boolean = False
                                If IsNumeric(childColumnNode.InnerText) Then
                                    Dim _Higashi As Decimal = CType(childColumnNode.InnerText(), Decimal)
                                    ' The east face uses the same range test: for example, "0.8"
                                    ' becomes "0" plus "以上".
                                    If _Higashi > 0 AndAlso _Higashi < 1 Then
                                        _Higashi = Nothing
                                        Ijyou_Higashi = True
                                    End If
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_東面以上, If(Ijyou_Higashi, "以上", ""))
                                    ' When the value is outside the range, it is kept, and
                                    ' ToString reproduces the parsed Decimal with its scale.
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_東面, _Higashi.ToString())
                                Else
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_東面, childColumnNode.InnerText)
                                End If
                            Case ("minami")
                                '南面＞0かつ＜1の場合、以上のみ出力。「0.」はカット
                                Dim Ijyou_Minami As Boolean = False
                                If IsNumeric(childColumnNode.InnerText) Then
                                    Dim _Minami As Decimal = CType(childColumnNode.InnerText(), Decimal)
                                    ' The south face uses the same range test. Exactly 0 or
                                    ' exactly 1 fails the strict comparisons, so neither gets
                                    ' "以上".
                                    If _Minami > 0 AndAlso _Minami < 1 Then
                                        _Minami = Nothing
                                        Ijyou_Minami = True
                                    End If
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_南面以上, If(Ijyou_Minami, "以上", ""))
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_南面, _Minami.ToString())
                                Else
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_南面, childColumnNode.InnerText)
                                End If
                            Case ("nishi")
                                '西面＞0かつ＜1の場合、以上のみ出力。「0.」はカット
                                Dim Ijyou_Nishi As Boolean = False
                                If IsNumeric(childColumnNode.InnerText) Then
                                    Dim _Nishi As Decimal = CType(childColumnNode.InnerText(), Decimal)
                                    ' The west face uses the same range test. A negative number
                                    ' passes IsNumeric but fails "> 0", so it is written unchanged
                                    ' with an empty suffix.
                                    If _Nishi > 0 AndAlso _Nishi < 1 Then
                                        _Nishi = Nothing
                                        Ijyou_Nishi = True
                                    End If
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_西面以上, If(Ijyou_Nishi, "以上", ""))
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_西面, _Nishi.ToString())
                                Else
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_西面, childColumnNode.InnerText)
                                End If
                            Case ("maue")
                                '真上＞0かつ＜1の場合、以上のみ出力。「0.」はカット
                                Dim Ijyou_Maue As Boolean = False
                                If IsNumeric(childColumnNode.InnerText) Then
                                    ' The overhead value is converted the same way as the others.
                                    ' Calling InnerText with or without the trailing parentheses
                                    ' reads the same property.
                                    Dim _Maue As Decimal = CType(childColumnNode.InnerText, Decimal)
                                    If _Maue > 0 AndAlso _Maue < 1 Then
                                        _Maue = Nothing
                                        Ijyou_Maue = True
                                    End If
                                    ' As with the other faces, the suffix key is written on every
                                    ' numeric input, so a later value of 1 or more resets an
                                    ' earlier "以上" to "".
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_真上以上, If(Ijyou_Maue, "以上", ""))
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_真上, _Maue.ToString())
                                Else
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建光視_7_2_真上, childColumnNode.InnerText)
                                End If


                        End Select
                    Next
            End Select
        Next
    End Sub

End Class
End Namespace
