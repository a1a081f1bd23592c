' Reads the self-evaluation sections of an imported XML application and copies their codes into
' the shared `_document` stores. Each routine takes one section element, walks its direct children
' and matches each child by element name. Grade codes become integers in `Mearsurement`,
' evacuation-device and insulation flags become strings in `TemplateDesign`, and the energy region
' becomes text in `Overview`. Unknown element names and unlisted codes are skipped, so the
' existing stored value stays as it was. `Option Compare Text` makes every string match here
' case-insensitive, including the element names in the `Select Case` tests.
Option Compare Text

Imports Belsara
Imports Belsara.FixedDataObjects
Imports <xmlns:ns="urn://www2.housing.or.jp/schema/chouki-juutaku/nintei/shinsei/2012/">
Imports <xmlns:ns2="urn://www2.housing.or.jp/schema/common/basic/2012/">

Namespace DocumentObjects

    Partial Public Class ReferenceXmlDocument

#Region " 自己評価 "

        ' 自己評価 火災及び避難
        Private Sub jikohyouka_kasai(ByVal dataNode As System.Xml.XmlElement)

            ' Four-character flag string built from two sibling elements. Positions 1 to 3 come
            ' from baruko and position 4 comes from gaitou. It starts as all "0", so any flag that
            ' is never read stays "0".
            Dim dasyutsu As String = "0000"              ' 脱出口

            ' The loop variable is typed as XmlElement, so every child of the section must be an
            ' element; a text or comment child would fail the cast.
            For Each dnode As System.Xml.XmlElement In dataNode.ChildNodes
                Select Case dnode.Name
                    Case "kanchi2-1"
                        Dim kanchi2_1 As String = dnode.InnerText
                        ' Only the codes "1" to "4" are stored, with the same number. Any other
                        ' text leaves 等級2_1 untouched.
                        Select Case kanchi2_1
                            Case "4"
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 4)
                            Case "3"
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 3)
                            Case "2"
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 2)
                            Case "1"
                                _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_1, 1)
                        End Select
                    ' This section is nested, so its child elements are walked separately.
                    ' dasyutsu is shared across them and keeps the positions already filled.
                    Case "dasyutsu2-4"
                        For Each cnode As System.Xml.XmlElement In dnode.ChildNodes
                            Select Case cnode.Name
                                Case "gaitou"
                                    Dim gaitou As String = cnode.InnerText
                                    Select Case gaitou
                                        Case "0", "1"
                                            ' The Mid statement overwrites one character in place,
                                            ' so dasyutsu stays four characters long. A gaitou
                                            ' value other than "0" or "1" leaves position 4 as it
                                            ' was, but the string is still stored below.
                                            Mid(dasyutsu, 4, 1) = gaitou
                                    End Select
                                    ' 等級2_4 receives the assembled dasyutsu whenever a gaitou or
                                    ' baruko element is read, so it holds the flags read so far
                                    ' whichever element comes first in document order.
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_4, dasyutsu)
                                Case "baruko"
                                    Dim baruko As String = cnode.InnerText
                                    ' Characters 1, 3 and 4 of baruko fill positions 1 to 3, and
                                    ' character 2 is dropped. For example, baruko "1011" followed
                                    ' by gaitou "0" gives "1110". If baruko is not exactly four
                                    ' characters, the positions keep their earlier values.
                                    If baruko.Length = 4 Then
                                        Mid(dasyutsu, 1, 1) = Mid(baruko, 1, 1)
                                        Mid(dasyutsu, 2, 1) = Mid(baruko, 3, 1)
                                        Mid(dasyutsu, 3, 1) = Mid(baruko, 4, 1)
                                    End If
                                    _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_4, dasyutsu)
                                Case "hinan"
                                    Dim yogu As String = cnode.InnerText
                                    ' The eight positions of hinan map in order to the eight
                                    ' evacuation devices. A "1" stores "1", and any other
                                    ' character stores "", which clears that device. If hinan is
                                    ' not exactly eight characters, none of the device keys is
                                    ' written.
                                    If yogu.Length = 8 Then
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り棒, If(Mid(yogu, 1, 1) = "1", "1", ""))
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り台, If(Mid(yogu, 2, 1) = "1", "1", ""))
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_緩降機, If(Mid(yogu, 3, 1) = "1", "1", ""))
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難用タラップ, If(Mid(yogu, 4, 1) = "1", "1", ""))
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難ロープ, If(Mid(yogu, 5, 1) = "1", "1", ""))
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難はしご, If(Mid(yogu, 6, 1) = "1", "1", ""))
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難橋, If(Mid(yogu, 7, 1) = "1", "1", ""))
                                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_救助袋, If(Mid(yogu, 8, 1) = "1", "1", ""))
                                    End If
                                ' Matched so that the element is recognised, but its content is
                                ' not used.
                                Case "other"

                            End Select
                        Next
                    Case "taika2-5"
                        Dim taika2_5 As String = dnode.InnerText
                        Select Case taika2_5
                            Case "3" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_5, 3)
                            Case "2" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_5, 2)
                            Case "1" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_5, 1)
                            ' "0" is stored as 91 rather than 0. Codes "1" to "3" keep their own
                            ' number, and anything else is ignored.
                            Case "0" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_5, 91)
                        End Select
                    Case "taika2-6"
                        Dim taika2_6 As String = dnode.InnerText
                        Select Case taika2_6
                            Case "4" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_6, 4)
                            Case "3" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_6, 3)
                            Case "2" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_6, 2)
                            Case "1" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_6, 1)
                            ' As in 2-5, "0" becomes 91, "1" to "4" are stored as is, and other
                            ' text leaves 等級2_6 unset.
                            Case "0" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級2_6, 91)
                        End Select

                End Select
            Next

        End Sub

        ' 自己評価 劣化対策
        Private Sub jikohyouka_rekka(ByVal dataNode As System.Xml.XmlElement)

            For Each dnode As System.Xml.XmlElement In dataNode.ChildNodes
                Select Case dnode.Name
                    ' Only "1" to "3" are stored as 等級3_1. Any other code leaves the grade
                    ' untouched.
                    Case "rekka3-1"
                        Dim rekkataisako3_1 As String = dnode.InnerText
                        Select Case rekkataisako3_1
                            Case "3" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級3_1, 3)
                            Case "2" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級3_1, 2)
                            Case "1" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級3_1, 1)
                        End Select
                End Select
            Next

        End Sub

        ' 自己評価 維持管理等
        Private Sub jikohyouka_iji_koushin(ByVal dataNode As System.Xml.XmlElement)

            For Each dnode As System.Xml.XmlElement In dataNode.ChildNodes
                Select Case dnode.Name
                    ' Only "1" to "3" are stored as 等級4_1. Any other code leaves the grade
                    ' untouched.
                    Case "ijikanri4-1"
                        Dim ijikanri4_1 As String = dnode.InnerText
                        Select Case ijikanri4_1
                            Case "3" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級4_1, 3)
                            Case "2" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級4_1, 2)
                            Case "1" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級4_1, 1)
                        End Select
                End Select
            Next

        End Sub

        ' 自己評価 温熱、エネルギー
        Private Sub jikohyouka_onnetsu(ByVal dataNode As System.Xml.XmlElement)

            ' The construction type is read once, before the loop. It decides which set of design
            ' keys gaihi and reibou write to. For a type other than RC造, 木造 or 鉄骨, both values are
            ' dropped.
            Dim 構造の種類 As ConstructionTypes = _document.Overview.GetConstructionType

            For Each dnode As System.Xml.XmlElement In dataNode.ChildNodes
                Select Case dnode.Name
                    Case "kubun"
                        Dim kubun As String = ""
                        ' Looks up the region whose key, reduced to its digits by OnlyNumber,
                        ' equals the element text, and keeps that region's display text. The first
                        ' match wins. With no match, kubun stays empty, and the empty value still
                        ' overwrites 温熱環境地域区分.
                        For Each rt In FixedDatas.EnergySavingRegionTypes
                            If FixedDatas.EnergySavingRegionTypes.OnlyNumber(rt.Key) = dnode.InnerText Then
                                kubun = rt.Text
                                Exit For
                            End If
                        Next
                        _document.Overview.SetValue(DocumentOverviewKeys.温熱環境地域区分, kubun)
                    Case "dannetsu5-1"
                        For Each cnode As System.Xml.XmlElement In dnode.ChildNodes
                            Select Case cnode.Name
                                Case "toukyu"
                                    Dim toukyu5_1 As String = cnode.InnerText
                                    Select Case toukyu5_1
                                        ' Each grade has a short and a long form, and both are
                                        ' stored as the long one. For example, "7" and "17" both
                                        ' become 17, and "6" becomes 16. "1" to "5" are kept as
                                        ' is, and other codes are ignored.
                                        Case "7", "17" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_1, 17)
                                        Case "6", "16" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_1, 16)
                                        Case "5" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_1, 5)
                                        Case "4" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_1, 4)
                                        Case "3" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_1, 3)
                                        Case "2" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_1, 2)
                                        Case "1" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_1, 1)
                                    End Select
                                Case "gaihi"
                                    Select Case 構造の種類
                                        Case ConstructionTypes.RC造
                                            ' The raw UA text is stored even when it is empty or
                                            ' "0". The display check is set to "True" only for
                                            ' non-empty text other than "0", and cleared
                                            ' otherwise. The 基準に適合 flag is only ever set here,
                                            ' never cleared, so an earlier "True" survives an
                                            ' empty or "0" value.
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_UAの値を評価書に表示するの値, cnode.InnerText)
                                            '5.1 UAは基準適合に入力されていれば、チェックを付ける
                                            If cnode.InnerText.Length > 0 AndAlso cnode.InnerText <> "0" Then
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_UAの基準に適合, "True")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_UAの値を評価書に表示するチェック, "True")
                                            Else
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_UAの値を評価書に表示するチェック, "")
                                            End If
                                        ' Wood and steel construction share one set of design
                                        ' keys, separate from the RC keys above. The same
                                        ' empty-or-"0" rule decides the check marks.
                                        Case ConstructionTypes.木造, ConstructionTypes.鉄骨
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの値を評価書に表示するの値, cnode.InnerText)
                                            '5.1 UAは基準適合に入力されていれば、チェックを付ける
                                            If cnode.InnerText.Length > 0 AndAlso cnode.InnerText <> "0" Then
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの基準に適合, "True")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの値を評価書に表示するチェック, "True")
                                            Else
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの値を評価書に表示するチェック, "")
                                            End If
                                    End Select
                                ' ηA follows the same pattern as UA: the raw value is always
                                ' stored, and the checks are set or cleared by construction type.
                                Case "reibou"
                                    Select Case 構造の種類
                                        Case ConstructionTypes.RC造
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_ηAの値を評価書に表示するの値, cnode.InnerText)
                                            '5.1 ηAは基準適合に入力されていれば、チェックを付ける
                                            If cnode.InnerText.Length > 0 AndAlso cnode.InnerText <> "0" Then
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_ηAの基準に適合, "True")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_ηAの値を評価書に表示するチェック, "True")
                                            Else
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC_5_1_ηAの値を評価書に表示するチェック, "")
                                            End If
                                        Case ConstructionTypes.木造, ConstructionTypes.鉄骨
                                            _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの値を評価書に表示するの値, cnode.InnerText)
                                            '5.1 ηAは基準適合に入力されていれば、チェックを付ける
                                            If cnode.InnerText.Length > 0 AndAlso cnode.InnerText <> "0" Then
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの基準に適合, "True")
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの値を評価書に表示するチェック, "True")
                                            Else
                                                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの値を評価書に表示するチェック, "")
                                            End If
                                    End Select
                            End Select
                        Next
                    Case "energy5-2"
                        For Each cnode As System.Xml.XmlElement In dnode.ChildNodes
                            Select Case cnode.Name
                                Case "toukyu"
                                    Dim toukyu5_2 As String = cnode.InnerText
                                    Select Case toukyu5_2
                                        ' Only "6" or "16" (stored as 16), "5", "4" and "1" are
                                        ' recognised. "2", "3" and other codes leave 等級5_2 unset.
                                        Case "6", "16" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_2, 16)
                                        Case "5" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_2, 5)
                                        Case "4" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_2, 4)
                                        Case "1" : _document.Mearsurement.SetValue(DocumentMeasurementKeys.等級5_2, 1)
                                    End Select
                                Case "energy"
                                    ' The design primary energy figure is copied as raw text, with
                                    ' no check on its format or length.
                                    _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の値, cnode.InnerText)
                            End Select
                        Next
                End Select
            Next

        End Sub

#End Region

    End Class


End Namespace
