' Copies sound-related rating values from the child elements of an XML node into the owning
' document's TemplateDesign and Mearsurement value stores. Option Compare Text makes every string
' comparison below case-insensitive, so element names and inner texts match regardless of letter
' case. The single routine walks each child element once, picks target keys from the element name,
' and turns its inner text into either a flag string or an integer grade. For an accepted grade
' text, the grade becomes the same integer, except "0", which becomes 91. Unrecognised names and
' out-of-range texts produce no write at all, so the stores keep whatever they held before the
' call.
Option Compare Text

Imports System.Xml

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

#Region "住宅性能評価項目_音環境"
    ''' <summary>
    ''' Reads only the direct children of dataNode, not deeper descendants, and writes through
    ''' Me._document, so _document and its TemplateDesign and Mearsurement stores must already exist
    ''' before this is called. Element order only matters when a name repeats: each occurrence
    ''' triggers its own SetValue on the same key, and the one that comes later in the node is
    ''' written last. Nothing is returned; the whole effect is the sequence of SetValue calls.
    ''' </summary>
    Private Sub jikohyouka_oto(ByVal dataNode As XmlElement)

        ' Scratch flag shared by the twelve flag branches (the _US and _DS names). Each of those
        ' branches assigns it on both sides of its If before reading it, so a value from an
        ' earlier child never carries into a later one.
        Dim flagkey As Boolean

        ' The typed loop variable converts every child node to XmlElement. This means dataNode
        ' must hold only element children: a text, whitespace, comment or CDATA child cannot be
        ' converted and stops the loop with an InvalidCastException partway, leaving earlier
        ' writes in place.
        For Each N As XmlElement In dataNode.ChildNodes

            ' Under Option Compare Text this name match ignores case, so "rank8_1a_us" selects the
            ' same branch as "RANK8_1A_US". There is no Case Else, so any element whose name is
            ' not listed is skipped silently. A prefix or namespace in the element name also stops
            ' it from matching, because Name includes the prefix.
            Select Case N.Name

                ' Flag branch: the element's text decides whether both 8_1イ and 8_1イ_2 該当無 keys
                ' are marked.
                Case "RANK8_1A_US"
                    ' Only a text equal to "1" sets the flag. "0", "", " 1" with a leading space,
                    ' "true" or "yes" all give False, since the text is neither trimmed nor
                    ' parsed.
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    ' IIf returns an Object, so the store receives the String "True" or an empty
                    ' String, never a Boolean. A False flag therefore still writes, clearing any
                    ' earlier "True" for this key rather than leaving it alone.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_該当無, IIf(flagkey, "True", ""))
                    ' The 8_1イ_2 copy gets the identical value, keeping the two 8_1イ key families
                    ' in step for every RANK8_1A element. The 8_1B, 8_2A and 8_2B branches write
                    ' only a single key each.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_該当無, IIf(flagkey, "True", ""))

                ' Grade branch for the 最高 keys of both 8_1イ families. Accepted texts are exactly
                ' "0" to "5". For example, text "4" stores the integer 4 in both keys. Text "6",
                ' "", "4.0" or " 4" matches no Case, so neither key is written and the earlier
                ' value survives.
                Case "RANK8_1A_UH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最高, 5)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最高, 4)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最高, 3)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最高, 2)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最高, 1)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高, 1)
                        ' A text of "0" is the one grade not stored as itself: both keys receive
                        ' 91. Code that reads these keys back must expect 91 here, not 0.
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最高, 91)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高, 91)
                    End Select

                ' Same 0 to 5 mapping as the 最高 branch above, written to the 最低 keys of both 8_1イ
                ' families. For example, "2" gives 2 in both keys and "0" gives 91. The branch
                ' does not compare this value with the 最高 value, so a 最低 above 最高 is stored as
                ' given.
                Case "RANK8_1A_UL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最低, 5)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最低, 4)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最低, 3)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最低, 2)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最低, 1)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最低, 91)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低, 91)
                    End Select

                ' Flag branch for the 下階界床 該当無 keys. As with RANK8_1A_US, only text "1" writes
                ' "True" and any other text writes an empty String to both 8_1イ keys.
                Case "RANK8_1A_DS"
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_該当無, IIf(flagkey, "True", ""))
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_該当無, IIf(flagkey, "True", ""))

                ' 下階界床 最高 for both 8_1イ families, 0 to 5 accepted, "0" stored as 91, anything else
                ' ignored. For example, "5" stores 5 twice.
                Case "RANK8_1A_DH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最高, 5)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最高, 4)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最高, 3)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最高, 2)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最高, 1)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最高, 91)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高, 91)
                    End Select

                ' 下階界床 最低 for both 8_1イ families with the same mapping. For example, "1" stores 1
                ' in each key, and an empty element writes nothing.
                Case "RANK8_1A_DL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最低, 5)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最低, 4)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最低, 3)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最低, 2)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最低, 1)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最低, 91)
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低, 91)
                    End Select

                ' 8_1B branches mirror 8_1A but target the 併用音木造_8_1ロ keys, and each writes a
                ' single key. No second key is kept in step here.
                Case "RANK8_1B_US"
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    ' Like the 8_1A flags, a non-"1" text actively writes an empty String rather
                    ' than skipping the write.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_該当無, IIf(flagkey, "True", ""))

                ' Texts "0" to "5" become 91, 1, 2, 3, 4 and 5 respectively. For example, "3"
                ' stores 3, and "7" leaves the key untouched.
                Case "RANK8_1B_UH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最高, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最高, 91)
                    End Select

                ' Same mapping into the 8_1ロ 上階界床 最低 key. The branch does not check the value
                ' against the 最高 key written by RANK8_1B_UH.
                Case "RANK8_1B_UL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最低, 91)
                    End Select

                ' Only exactly "1" marks the 8_1ロ 下階界床 該当無 key. Every other text, including an
                ' empty element, writes an empty String.
                Case "RANK8_1B_DS"
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_該当無, IIf(flagkey, "True", ""))

                ' 8_1ロ 下階界床 最高: "0" stores 91, "1" to "5" store themselves, and any other text
                ' causes no write.
                Case "RANK8_1B_DH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最高, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最高, 91)
                    End Select

                ' 8_1ロ 下階界床 最低 with the identical 0 to 5 mapping. For example, "0" stores 91.
                Case "RANK8_1B_DL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最低, 91)
                    End Select

                ' 8_2A branches use the 併用音_8_2イ keys, one key per element, with the same flag
                ' rule as the other _US names.
                Case "RANK8_2A_US"
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_該当無, IIf(flagkey, "True", ""))

                ' 0 to 5 accepted. For example, "2" stores 2, "0" stores 91 and "-1" writes
                ' nothing.
                Case "RANK8_2A_UH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最高, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最高, 91)
                    End Select

                ' 8_2イ 上階界床 最低, same mapping. A missing element leaves the key as it was, because
                ' the whole method only reacts to elements that are present.
                Case "RANK8_2A_UL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最低, 91)
                    End Select

                ' Text "1" writes "True", anything else writes an empty String to the 8_2イ 下階界床
                ' 該当無 key.
                Case "RANK8_2A_DS"
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_該当無, IIf(flagkey, "True", ""))

                ' 8_2イ 下階界床 最高: "5" stores 5 and "0" stores 91. Texts outside "0" to "5" are
                ' ignored.
                Case "RANK8_2A_DH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最高, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最高, 91)
                    End Select

                ' 8_2イ 下階界床 最低 with the same mapping, for example "4" stores 4.
                Case "RANK8_2A_DL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最低, 91)
                    End Select

                ' 8_2B branches write the 併用音_8_2ロ keys. Here too only "1" counts as set, and the
                ' flag branch always writes a value.
                Case "RANK8_2B_US"
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_該当無, IIf(flagkey, "True", ""))

                ' 0 to 5 accepted for 8_2ロ 上階界床 最高, "0" stored as 91, anything else skipped.
                Case "RANK8_2B_UH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最高, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最高, 91)
                    End Select

                ' Same mapping into 8_2ロ 上階界床 最低. For example, "1" stores 1.
                Case "RANK8_2B_UL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最低, 91)
                    End Select

                ' Only text "1" writes "True" to the 8_2ロ 下階界床 該当無 key. Any other text writes an
                ' empty String.
                Case "RANK8_2B_DS"
                    If N.InnerText = "1" Then
                        flagkey = True
                    Else
                        flagkey = False
                    End If

                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_該当無, IIf(flagkey, "True", ""))

                ' 8_2ロ 下階界床 最高: for example, "3" stores 3 and "0" stores 91. Other texts cause no
                ' write.
                Case "RANK8_2B_DH"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最高, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最高, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最高, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最高, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最高, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最高, 91)
                    End Select

                ' Last of the TemplateDesign grades. The same 0 to 5 mapping goes to the 8_2ロ 下階界床
                ' 最低 key.
                Case "RANK8_2B_DL"
                    Select Case N.InnerText
                        Case "5"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最低, 5)
                        Case "4"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最低, 4)
                        Case "3"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最低, 3)
                        Case "2"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最低, 2)
                        Case "1"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最低, 1)
                        Case "0"
                            Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最低, 91)
                    End Select

                ' From here on, values go to the Mearsurement store, not TemplateDesign, using
                ' DocumentMeasurementKeys. RANK8_3 accepts only "0" to "4". A text of "5", valid
                ' for the RANK8_1 and RANK8_2 names, matches nothing here and is not stored.
                Case "RANK8_3"
                    Select Case N.InnerText
                        Case "4"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_3, 4)
                        Case "3"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_3, 3)
                        Case "2"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_3, 2)
                        Case "1"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_3, 1)
                        Case "0"
                            ' As elsewhere, "0" is stored as 91, so 等級8_3 ends up holding 91, 1,
                            ' 2, 3 or 4, or keeps its prior value.
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_3, 91)
                    End Select

                ' The four toukason8-4 names use a hyphen and a lower-case spelling, unlike the
                ' RANK names. Because of Option Compare Text, "TOUKASON8-4_N" would match this
                ' branch as well. Accepted texts are only "0" to "3", so "4" or "5" writes nothing
                ' to 等級8_4n.
                Case "toukason8-4_n"
                    Select Case N.InnerText
                        Case "3"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4n, 3)
                        Case "2"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4n, 2)
                        Case "1"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4n, 1)
                        Case "0"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4n, 91)
                    End Select

                ' Same 0 to 3 mapping into 等級8_4e. For example, "2" stores 2 and "0" stores 91.
                Case "toukason8-4_e"
                    Select Case N.InnerText
                        Case "3"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4e, 3)
                        Case "2"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4e, 2)
                        Case "1"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4e, 1)
                        Case "0"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4e, 91)
                    End Select

                ' 等級8_4s with the same rule: "3" stores 3, and "4" is ignored.
                Case "toukason8-4_s"
                    Select Case N.InnerText
                        Case "3"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4s, 3)
                        Case "2"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4s, 2)
                        Case "1"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4s, 1)
                        Case "0"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4s, 91)
                    End Select

                ' 等級8_4w, the last branch. Its "0" to "3" texts map as in the three above, and any
                ' other text leaves the key unchanged before the loop moves on to the next child.
                Case "toukason8-4_w"
                    Select Case N.InnerText
                        Case "3"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4w, 3)
                        Case "2"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4w, 2)
                        Case "1"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4w, 1)
                        Case "0"
                            Me._document.Mearsurement.SetValue(DocumentMeasurementKeys.等級8_4w, 91)
                    End Select

            End Select

        Next

    End Sub
#End Region

End Class
End Namespace
