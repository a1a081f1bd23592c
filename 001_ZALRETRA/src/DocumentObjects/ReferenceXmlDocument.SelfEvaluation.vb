' Reads the self-evaluation section of a reference XML document into the owning document's
' measurement and template-design stores. The method walks the category element's children and
' either stores a grade directly or passes the element to a per-topic jikohyouka_ handler. The
' same handlers are reached from top-level keys and from inside the jyuutou and jyuko wrapper
' elements. Option Compare Text makes every Select Case on element names and inner text
' case-insensitive, so "rank2_2" matches "RANK2_2". Children are processed in document order, and
' several cases read back what earlier siblings stored under 等級2_4, so that order matters.
Option Compare Text
Option Strict Off
Imports System.Xml

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument


#Region "事後評価"

    ''' <summary>
    ''' Each child of categoryNode, and of the nested wrappers, is iterated as an XmlElement, so
    ''' those parents are expected to hold element children only. Element names that match no case
    ''' fall through every Select Case and are ignored.
    ''' </summary>
    Private Sub jikohyouka(ByVal categoryNode As XmlElement)
        For Each keyNode As XmlElement In categoryNode.ChildNodes
            Select Case keyNode.Name
                Case "hyoukahouhou"
                    Call jikohyouka_hyoukahouhou(keyNode)

                Case "jyuutou"
                    ' jyuutou forwards only these four topics, and any other name inside it is
                    ' ignored. jyuko below accepts more.
                    For Each kouzouNode As XmlElement In keyNode.ChildNodes
                        Select Case kouzouNode.Name
                            Case "kouzou"
                                Call jikohyouka_kouzou(kouzouNode)

                            Case "kasai"
                                Call jikohyouka_kasai(kouzouNode)

                            Case "rekka"
                                Call jikohyouka_rekka(kouzouNode)

                            Case "iji_koushin"
                                Call jikohyouka_iji_koushin(kouzouNode)
                        End Select
                    Next

                Case "jyuko"
                    For Each KouzoukaNode As XmlElement In keyNode.ChildNodes
                        Select Case KouzoukaNode.Name
                            Case "kanchi2-1" '## 2014/01/09 追加
                                ' Only "1" to "4" are stored, as integers. Any other text leaves
                                ' 等級2_1 as it was.
                                Select Case KouzoukaNode.InnerText
                                    Case "4"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 4)
                                    Case "3"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 3)
                                    Case "2"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 2)
                                    Case "1"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 1)
                                End Select

                            ' This uses the same mapping as kanchi2-1, except that "0" is stored
                            ' as 91 rather than skipped.
                            Case "RANK2_2"
                                Select Case KouzoukaNode.InnerText
                                    Case "4"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_2, 4)
                                    Case "3"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_2, 3)
                                    Case "2"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_2, 2)
                                    Case "1"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_2, 1)
                                    Case "0"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_2, 91)
                                End Select

                            ' Writes 等級2_4 as a whole value: 91 for "1" and -1 for "0". A
                            ' RANK2_3SEL that follows dasyutsu2-4 replaces the characters built
                            ' there. One that precedes it is reset to "0000" by the length check
                            ' below if it reads back with other than four characters.
                            Case "RANK2_3SEL"
                                Select Case KouzoukaNode.InnerText
                                    Case "1"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_4, 91)
                                    Case "0"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_4, -1)
                                End Select

                            ' This case has an empty body, so these names match and nothing is
                            ' stored.
                            Case "FR_HAIEN", "FR_HEIMEN" '## 2014/01/09 ここ追加

                            Case "RANK2_3"
                                ' The element's presence alone sets 91, and its inner text is not
                                ' read.
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_3, 91)

                            Case "dasyutsu2-4"
                                ' The children build 等級2_4 as a four-character string, one
                                ' position per character. Positions 1-3 come from baruko and
                                ' position 4 from gaitou.
                                For Each DasyutuNode As XmlElement In KouzoukaNode.ChildNodes
                                    Select Case DasyutuNode.Name
                                        Case "gaitou"
                                            Dim rankValue As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.等級2_4)
                                            ' Any stored value that is not exactly four characters
                                            ' long is replaced by "0000", so the Mid assignments
                                            ' below have positions to write into.
                                            If rankValue.Length <> 4 Then
                                                rankValue = "0000"
                                            End If
                                            ' The Mid statement writes at most one character, so
                                            ' "1" turns "0000" into "0001". Empty text leaves the
                                            ' position unchanged, and longer text contributes only
                                            ' its first character.
                                            Mid(rankValue, 4, 1) = DasyutuNode.InnerText
                                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_4, rankValue)

                                        Case "baruko"
                                            Dim rankValue As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.等級2_4)
                                            If rankValue.Length <> 4 Then
                                                rankValue = "0000"
                                            End If
                                            ' The second character of the text is skipped. Trace:
                                            ' "0000" with text "1021" becomes "1210", and a later
                                            ' gaitou of "1" makes it "1211". Text shorter than
                                            ' four characters yields empty Mid results, which
                                            ' leave the matching positions unchanged.
                                            Mid(rankValue, 1, 1) = Mid(DasyutuNode.InnerText, 1, 1)
                                            Mid(rankValue, 2, 1) = Mid(DasyutuNode.InnerText, 3, 1)
                                            Mid(rankValue, 3, 1) = Mid(DasyutuNode.InnerText, 4, 1)
                                            _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_4, rankValue)

                                        Case "hinan"
                                            Dim rankValue As String = _document.Mearsurement.GetValue(DocumentMeasurementKeys.等級2_4)
                                            Dim kiguValue As String = DasyutuNode.InnerText
                                            ' The value is not normalised here, so the flags
                                            ' depend on position 3 already being set, either by an
                                            ' earlier baruko or by a stored value. With rank
                                            ' "1210" and text "00100000", only the 緩降機 flag
                                            ' becomes "True", and every other flag is set to
                                            ' empty.
                                            If Mid(rankValue, 3, 1) = "1" Then
                                                ' Each of the eight characters of kiguValue maps to
                                                ' one flag, in order. A character past the end of a
                                                ' short string reads as empty and so clears its
                                                ' flag.
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り棒, If(Mid(kiguValue, 1, 1) = "1", "True", ""))
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り台, If(Mid(kiguValue, 2, 1) = "1", "True", ""))
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_緩降機, If(Mid(kiguValue, 3, 1) = "1", "True", ""))
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難用タラップ, If(Mid(kiguValue, 4, 1) = "1", "True", ""))
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難ロープ, If(Mid(kiguValue, 5, 1) = "1", "True", ""))
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難はしご, If(Mid(kiguValue, 6, 1) = "1", "True", ""))
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難橋, If(Mid(kiguValue, 7, 1) = "1", "True", ""))
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_救助袋, If(Mid(kiguValue, 8, 1) = "1", "True", ""))
                                            Else
                                                ' When position 3 is not "1", all eight flags are
                                                ' cleared regardless of kiguValue, so no flag keeps
                                                ' a previous value.
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り棒, "")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り台, "")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_緩降機, "")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難用タラップ, "")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難ロープ, "")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難はしご, "")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難橋, "")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_救助袋, "")
                                            End If

                                        Case "other"
                                            ' The free text is stored as is, independent of the
                                            ' position-3 check that governs the eight flags.
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_その他の値, DasyutuNode.InnerText)
                                    End Select
                                Next
                            Case "RANK2_7"
                                ' This uses the same mapping as RANK2_2: "1" to "4" are stored
                                ' directly, "0" as 91, and anything else is ignored.
                                Select Case KouzoukaNode.InnerText
                                    Case "4"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_7, 4)
                                    Case "3"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_7, 3)
                                    Case "2"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_7, 2)
                                    Case "1"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_7, 1)
                                    Case "0"
                                        _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_7, 91)
                                End Select
                            ' Within jyuko, these topics go to the same handlers used for the
                            ' top-level keys below.
                            Case "iji_koushin"
                                Call jikohyouka_iji_koushin(KouzoukaNode)

                            Case "onnetsu"
                                Call jikohyouka_onnetsu(KouzoukaNode)

                            Case "kuuki"
                                Call jikohyouka_kuuki(KouzoukaNode)

                            Case "hikari_shi"
                                Call jikohyouka_hikari_shi(KouzoukaNode)

                            Case "oto"
                                Call jikohyouka_oto(KouzoukaNode)

                            Case "koureisya"
                                Call jikohyouka_koureisya(KouzoukaNode)

                            Case "bouhan"
                                ' Inside jyuko, bouhan always goes to jikohyouka_bouhan_heiyo,
                                ' without the construction-method check that a top-level bouhan
                                ' gets.
                                Call jikohyouka_bouhan_heiyo(KouzoukaNode)
                        End Select
                    Next

                ' Top-level keys reach the same handlers directly, so a category may list topics
                ' with or without a wrapper element.
                Case "kouzou"
                    Call jikohyouka_kouzou(keyNode)

                Case "kasai"
                    Call jikohyouka_kasai(keyNode)

                Case "rekka"
                    Call jikohyouka_rekka(keyNode)

                Case "iji_koushin"
                    Call jikohyouka_iji_koushin(keyNode)

                Case "onnetsu"
                    Call jikohyouka_onnetsu(keyNode)

                Case "kuuki"
                    Call jikohyouka_kuuki(keyNode)

                Case "hikari_shi"
                    Call jikohyouka_hikari_shi(keyNode)

                Case "oto"
                    Call jikohyouka_oto(keyNode)

                Case "koureisya"
                    Call jikohyouka_koureisya(keyNode)

                Case "bouhan"
                    ' The handler is chosen by the document's ConstructionMethod. For any value
                    ' other than 戸建て住宅 or 併用住宅, the element is ignored.
                    If _document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                        Call jikohyouka_bouhan_kodate(keyNode)
                    ElseIf _document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                        Call jikohyouka_bouhan_heiyo(keyNode)
                    End If

            End Select
        Next
    End Sub


#End Region

End Class
End Namespace
