' Builds the applicant ("nintei") part of the output XML from the document's long-term template
' values and overview values, and holds the string helpers the class's XML builders share.
' certificationApplicantInformation appends the nintei element, has addInfoConstruction fill in
' the construction summary, then appends one shared-residence block whose source keys depend on
' ApplicationDtStyle. The helpers turn paired checkbox strings into "0"/"1" codes, join values
' with commas, cut multi-line text into a fixed number of slots, and swap private-use characters
' in a finished XmlDocument for a replacement string. Option Compare Text makes every "=", "<>"
' and Select Case string test in this file case-insensitive.
Option Compare Text

Imports System.Xml
Imports System.Text

Imports ZALRETRA.ZALRETRAConstants
Imports Belsara.Utilitys.XmlTools

Namespace DocumentObjects
    Partial Public Class OutputXmlDocument

        '0200226-2
        '外部施設利用文字列の置換

#Region "申請者情報"


        ''' <summary>申請者情報の生成を行います.</summary>
        ''' <param name="rootNode"></param>
        ''' <remarks></remarks>
        Private Sub certificationApplicantInformation(rootNode As XmlElement)
            '認定申請者情報
            Dim node As XmlElement
            ' nintei holds both the construction summary and the shared-residence block;
            ' addInfoConstruction is called before jyuko_kyoudou is created, so its kenchiku_jikou
            ' element comes first under nintei.
            node = AppendElement(rootNode, "nintei")
            '住戸の概要
            Dim wNode As XmlElement = Nothing
            Dim value As String = ""
            Call addInfoConstruction(node)
            wNode = AppendElement(node, "jyuko_kyoudou")
            ' The id is fixed at 1, so each call emits a single jyuko_kyoudou block.
            Call AppendAttribute(wNode, "id", 1)
            If True Then
                ' This old-standard value is used only by the 旧基準 branch below; the Case Else
                ' branch overwrites value before its first AppendElement.
                value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_1_住戸の番号)

                ' The old standard fills maizonet1 from one combined per-floor area key, writes
                ' maizonet2 to maizonet4 empty and has no maizonet5; every other style reads five
                ' separate per-floor area keys and adds maizonet5.
                Select Case _document.Properties.ApplicationDtStyle
                    Case ApplicationDtStyle.旧基準
                        '旧基準
                        Call AppendElement(wNode, "jyuko_no", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_2_住戸の存する階)
                        Call AppendElement(wNode, "kai", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_3_専用部分の床面積)
                        Call AppendElement(wNode, "yuka_m", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_4_各階ごとの床面積)
                        Call AppendElement(wNode, "maizonet1", value, True)
                        ' maizonet2 to maizonet4 are still appended, as empty elements, rather
                        ' than left out.
                        value = ""
                        Call AppendElement(wNode, "maizonet2", value, True)
                        value = ""
                        Call AppendElement(wNode, "maizonet3", value, True)
                        value = ""
                        Call AppendElement(wNode, "maizonet4", value, True)
                        ' boolToInteger gives "0" when the 無 value is "True", "1" when only the 有
                        ' value is, and "" when neither is, so kaidan, rouka and elv can come out
                        ' empty.
                        value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_共用階段_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_共用階段_有))
                        Call AppendElement(wNode, "kaidan", value, True)
                        value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_共用廊下_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_共用廊下_有))
                        Call AppendElement(wNode, "rouka", value, True)
                        value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_エレベータ_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第三面_併用_エレベータ_有))
                        Call AppendElement(wNode, "elv", value, True)
                    Case Else
                        '新基準
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_1_住戸の番号)
                        Call AppendElement(wNode, "jyuko_no", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_2_住戸の存する階)
                        Call AppendElement(wNode, "kai", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_3_専用部分の床面積)
                        Call AppendElement(wNode, "yuka_m", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積1)
                        Call AppendElement(wNode, "maizonet1", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積2)
                        Call AppendElement(wNode, "maizonet2", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積3)
                        Call AppendElement(wNode, "maizonet3", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積4)
                        Call AppendElement(wNode, "maizonet4", value, True)
                        value = _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_3_各階ごとの床面積5)
                        Call AppendElement(wNode, "maizonet5", value, True)
                        value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_共用階段_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_共用階段_有))
                        Call AppendElement(wNode, "kaidan", value, True)
                        value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_共用廊下_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_共用廊下_有))
                        Call AppendElement(wNode, "rouka", value, True)
                        value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_エレベータ_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.確認_第三面_併用_エレベータ_有))
                        Call AppendElement(wNode, "elv", value, True)

                End Select

            End If
        End Sub

        ''' <summary>
        ''' Appends kenchiku_jikou under target and fills it from Overview values: address parts,
        ''' site, building and total floor areas, building type, an ownership flag for some styles,
        ''' five floor/area pairs, whole-building figures, structure, and the confirmation-exception
        ''' flag taken from the long-term template.
        ''' </summary>
        Private Sub addInfoConstruction(target As XmlElement)
            '住戸の概要
            Dim rootNode As XmlElement
            rootNode = AppendElement(target, "kenchiku_jikou")
            '地名・地番
            Dim node As XmlElement = Nothing
            Dim value As String = ""
            node = AppendElement(rootNode, "chimei_chiban")
            value = ""
            ' The zip code element is always written empty.
            Call AppendElement(node, "cb_zipcode", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            Call AppendElement(node, "cb_address1", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            Call AppendElement(node, "cb_address2", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            Call AppendElement(node, "cb_address3", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            Call AppendElement(node, "cb_address4", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.敷地面積)
            Call AppendElement(rootNode, "shikiti_m", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.建築面積)
            Call AppendElement(rootNode, "kenchiku_m", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.延べ面積)
            Call AppendElement(rootNode, "nobe_m", value, True)

            '建て方
            If _isMultipurpose Then
                value = "2"
            Else
                value = "1"
            End If
            Call AppendElement(rootNode, "ken", value, True)

            '区分
            Select Case _document.Properties.ApplicationDtStyle
                ' For these three styles kubun_syoyuu is not emitted at all. For every other style
                ' it is always emitted: empty when not multipurpose, otherwise "0" or "1".
                Case ApplicationDtStyle.新基準H28_4_1, ApplicationDtStyle.新基準H28_10_1, ApplicationDtStyle.新基準H29_10_1
                    '要求なし
                Case Else
                    value = ""
                    If _isMultipurpose Then
                        value = "0"
                        ' Only a stored value equal to "1" gives "1"; any other value, empty
                        ' included, leaves "0".
                        If _document.Overview.GetValue(DocumentOverviewKeys.区分所有住宅有) = "1" Then
                            value = "1"
                        End If
                    End If
                    Call AppendElement(rootNode, "kubun_syoyuu", value, True)
            End Select

            '住戸の存する階
            node = AppendElement(rootNode, "jyuko_kodate")
            value = _document.Overview.GetValue(DocumentOverviewKeys.階1)
            Call AppendElement(node, "ko_kai1", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.面積1)
            Call AppendElement(node, "ko_men1", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.階2)
            Call AppendElement(node, "ko_kai2", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.面積2)
            Call AppendElement(node, "ko_men2", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.階3)
            Call AppendElement(node, "ko_kai3", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.面積3)
            Call AppendElement(node, "ko_men3", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.階4)
            Call AppendElement(node, "ko_kai4", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.面積4)
            Call AppendElement(node, "ko_men4", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.階5)
            Call AppendElement(node, "ko_kai5", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.面積5)
            Call AppendElement(node, "ko_men5", value, True)

            '建物全体
            value = _document.Overview.GetValue(DocumentOverviewKeys.建物全体)
            Call AppendElement(rootNode, "jyuko_all", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.評価対象住戸)
            Call AppendElement(rootNode, "kosuu", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.最高の高さ)
            Call AppendElement(rootNode, "max_takasa", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.最高の軒の高さ)
            Call AppendElement(rootNode, "noki_takasa", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.地上)
            Call AppendElement(rootNode, "floor", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.地下)
            Call AppendElement(rootNode, "basement", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.構造)
            Call AppendElement(rootNode, "kouzuo", value, True)
            value = _document.Overview.GetValue(DocumentOverviewKeys.一部)
            Call AppendElement(rootNode, "kouzuo_s", value, True)
            ' The date flag picks which pair of template keys supplies kakunin_tokurei; both paths
            ' go through boolToInteger, so the result is "0", "1" or "".
            If _document.Properties.IsOnAndAfterH28_0401 Then
                value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_有))
            Else
                value = boolToInteger(_document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第二面_9_確認の特例_無), _document.TemplateLongTerm.GetValue(DocumentLongTermKeys.第二面_9_確認の特例_有))
            End If
            Call AppendElement(rootNode, "kakunin_tokurei", value, True)
        End Sub


#End Region


        '2020226
        '外部文字置換
        Private Function ReplaceExternalStr(xmlDocument As XmlDocument) As Integer
            ' Works on the serialized text of the whole document and returns how many characters
            ' were replaced; when InstrExternalStr returns a negative value, the document is left
            ' as it is and 0 is returned.
            Dim ltext As String = xmlDocument.InnerXml

            Dim i As Integer
            Dim j As Integer
            Dim ret As Integer

            ret = 0

            If InstrExternalStr(ltext) >= 0 Then

                Dim sb As StringBuilder = New StringBuilder

                For i = 0 To ltext.Length - 1 Step 1
                    ' AscW gives the UTF-16 code unit. U+E000 to U+F8FF is the Private Use Area,
                    ' and each unit in it becomes ExternalStrReplaceStr: "a" + U+E001 + "b" turns
                    ' into "a" + replacement + "b" and returns 1.
                    j = AscW(ltext(i))

                    If j >= &HE000 AndAlso j <= &HF8FF Then '外字領域
                        sb.Append(ExternalStrReplaceStr)
                        ret = ret + 1
                    Else
                        sb.Append(ltext.Chars(i))
                    End If

                Next
                ' Setting InnerXml reparses the text and replaces all child nodes, so the
                ' replacement string must keep the XML well-formed, and XmlElement references
                ' taken before this call no longer belong to the document.
                xmlDocument.InnerXml = sb.ToString
            End If
            Return ret
        End Function
        ''' <summary>
        ''' BeginWaitCursor and EndWaitCursor just set the main window cursor; there is no nesting
        ''' count, so a single EndWaitCursor restores the default even after several begins.
        ''' </summary>
        Protected Sub BeginWaitCursor()

            _root.MainWindow.Cursor = Cursors.WaitCursor

        End Sub

        Protected Sub EndWaitCursor()

            _root.MainWindow.Cursor = Cursors.Default

        End Sub

        ''' <summary>
        ''' Always returns exactly maxSeparation strings, or Nothing when maxSeparation is zero or
        ''' negative. Missing parts become "", and parts beyond the limit are joined onto the last
        ''' slot with no separator: "a\r\nb\r\nc" with 2 gives {"a","bc"}, and "a" with 3 gives
        ''' {"a","",""}.
        ''' </summary>
        Private Function SeparateTextArray(baseText As String, maxSeparation As Integer, Optional separateString As String = vbCrLf) As String()
            Dim result As String()
            If maxSeparation <= 0 Then
                result = Nothing
            Else
                ' CompareMethod.Text makes the separator match case-insensitively.
                Dim parts As String() = Split(baseText, separateString, -1, CompareMethod.Text)
                Dim lines(maxSeparation - 1) As String
                For i As Integer = 0 To maxSeparation - 1
                    If UBound(parts, 1) < i Then
                        lines(i) = ""
                    Else
                        lines(i) = parts(i)
                    End If
                Next
                If UBound(parts, 1) > maxSeparation - 1 Then
                    Dim lastLine As String = lines(maxSeparation - 1)
                    For i As Integer = maxSeparation To UBound(parts, 1)
                        lastLine &= parts(i)
                    Next
                    lines(maxSeparation - 1) = lastLine
                End If
                result = lines
            End If
            Return result
        End Function

        ''' <summary>
        ''' Keeps every character before the first digit, then only digits after it: "地上3階" gives
        ''' "地上3", and "1階2" gives "12" because the later digit is still appended.
        ''' </summary>
        Private Function getFloorValue(arg As String) As String
            Dim result As String = ""
            Dim foundNumber As Boolean = False
            For i As Integer = 1 To arg.Length
                Dim ch As String = Mid(arg, i, 1)
                If IsNumeric(ch) Then
                    foundNumber = True
                    result &= ch
                ElseIf Not foundNumber Then
                    result &= ch
                End If
            Next
            Return result
        End Function

        ''' <summary>
        ''' Merges two equal-length flag strings position by position, taking add's character
        ''' wherever base has "0": "0100" and "0010" give "0110". When the lengths differ, add is
        ''' returned only if base is empty; otherwise base comes back unchanged.
        ''' </summary>
        Private Function bitsAnd(base As String, add As String) As String
            Dim result As String
            If base.Length <> add.Length Then
                If base.Length = 0 Then
                    result = add
                Else
                    result = base
                End If
            Else
                For i As Integer = 1 To base.Length
                    If Mid(base, i, 1) = "0" Then
                        Mid(base, i, 1) = Mid(add, i, 1)
                    End If
                Next
                result = base
            End If
            Return result
        End Function

        ''' <summary>
        ''' Puts a comma between the parts only when both are non-empty: ("a","b") gives "a,b",
        ''' ("","b") gives "b", and ("a","") gives "a".
        ''' </summary>
        Private Function textCnn(base As String, cnn As String) As String
            Return base & If(cnn.Length > 0, If(base.Length > 0, ",", "") & cnn, "")
        End Function

        Private Function textCnn2(base As String, cnn As String) As String
            Dim result As String
            ' IndexOf skips the append whenever cnn occurs anywhere in base, even inside another
            ' item: ("12,3","2") stays "12,3". An empty cnn is found at index 0, so base comes
            ' back unchanged.
            If base.IndexOf(cnn) >= 0 Then
                result = base
            Else
                result = base & If(cnn.Length > 0, If(base.Length > 0, ",", "") & cnn, "")
            End If
            Return result
        End Function

        Private Function boolToInteger(nashi As String, ari As String) As String
            Dim result As String = ""
            Dim trueText As String = "True"
            ' Because of Option Compare Text, "TRUE" or "true" also match. When both arguments are
            ' true, the 無 side wins and gives "0".
            If trueText = nashi Then
                result = "0"
            ElseIf trueText = ari Then
                result = "1"
            End If
            Return result
        End Function

        Private Function boolToInteger2(nashi As String) As String
            Dim result As String = ""
            ' Any non-empty string gives "0". An empty string gives "1", and so does Nothing,
            ' because VB treats Nothing as equal to "" here.
            If nashi <> "" Then
                result = "0"
            Else
                result = "1"
            End If
            Return result
        End Function

        Private Function NumberConnection(keyFrom As DocumentMeasurementKeys, keyTo As DocumentMeasurementKeys, Optional canNull As Boolean = False) As String
            Dim result As String = ""
            Dim values As New List(Of String)
            ' Walks every integer value from keyFrom to keyTo inclusive, so the measurement keys
            ' in the range are expected to be consecutive; values are read in enum order.
            For key As DocumentMeasurementKeys = keyFrom To keyTo
                values.Add(_document.Mearsurement.GetValue(key))
            Next
            For Each item As String In values
                If canNull Then
                    ' With canNull, empty items are kept, but the comma test looks at result's
                    ' length, so a leading empty item leaves no mark: {"","2"} gives "2" while
                    ' {"1","","3"} gives "1,,3". Without canNull, {"1","","3"} gives "1,3".
                    result = result & If(result.Length > 0, ",", "") & item
                ElseIf item.Trim().Length > 0 Then
                    result = result & If(result.Length > 0, ",", "") & item
                End If
            Next
            Return result
        End Function

        ''' <summary>
        ''' Maps rank text to codes from "5" down to "0"; any value not listed returns "". The is8_2
        ''' table uses different thresholds, so "20" gives "4" normally but "3" when is8_2 is set.
        ''' </summary>
        Private Function ExchangeRankOto(rank As String, Optional is8_2 As Boolean = False) As String
            Dim result As String = ""
            If Not is8_2 Then
                Select Case rank
                    Case "27"
                        result = "5"
                    Case "20"
                        result = "4"
                    Case "15"
                        result = "3"
                    Case "11"
                        result = "2"
                    Case "他"
                        result = "1"
                    Case "該当なし"
                        result = "0"
                End Select
            Else
                Select Case rank
                    Case "30"
                        result = "5"
                    Case "25"
                        result = "4"
                    Case "20"
                        result = "3"
                    Case "15"
                        result = "2"
                    Case "他"
                        result = "1"
                    Case "該当なし"
                        result = "0"
                End Select
            End If
            Return result
        End Function
    End Class

End Namespace
