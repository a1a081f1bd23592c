' Writes XML output for a document: the 8-series grade fields, several blocks of person and
' company details, and the selected performance-indication items. Each private method is handed an
' existing XmlElement and appends child elements to it through XmlTools.AppendElement, reading
' values from the shared _document stores (Mearsurement, TemplateDesign, Overview,
' ApplicationSummary, IndicationDesign). The detail helpers read a run of consecutive
' ApplicationSummary slots from a caller-supplied offset, so the caller chooses whose block is
' written and where. Child elements appear in call order, so moving an AppendElement call changes
' the XML. Option Compare Text makes string comparisons here text-based, and Option Strict Off
' allows the implicit Integer-to-enum conversions used below, such as the bound 201 in the
' indication loop.
Option Compare Text
Option Strict Off

Imports Belsara.Utilitys

Namespace DocumentObjects

    Partial Public Class OutputXmlDocument

        ''' <summary>
        ''' Appends one "oto" element under groupNode and fills it from four measurement grades: 8_1
        ''' picks between the A set (イ keys) and the B set (ロ keys), 8_2 does the same, 8_3 is
        ''' written as a plain number, and 8_4 is written once per direction. A grade value outside
        ''' the listed cases leaves that group's RANK elements out entirely, so the set of children
        ''' depends on the stored grades as well as on the design values.
        ''' </summary>
        Private Sub selfUnitSound(ByVal groupNode As Xml.XmlElement)

            Dim valueString As String = ""
            Dim rankNumber As Integer = -1
            Dim targetNode As Xml.XmlElement

            ' Every element written below goes under this new child, not directly under groupNode.
            targetNode = XmlTools.AppendElement(groupNode, "oto")

            ' Only 7, 8, 9, 10 and 91 are handled; any other value, including the -1 used for a
            ' missing grade further down, skips this whole Select, so none of the twelve RANK8_1
            ' elements are written.
            rankNumber = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_1)
            Select Case rankNumber
                Case 7
                    ' The 該当無 flag goes through boolToInteger2 for the US/DS slots, while the
                    ' highest and lowest grades on the next lines are copied as stored, without
                    ' the ExchangeRankOto mapping that the B set uses.
                    valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_該当無))
                    XmlTools.AppendElement(targetNode, "RANK8_1A_US", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最高)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UH", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_上階界床_等級_最低)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UL", valueString, True)

                    valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_該当無))
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DS", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最高)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DH", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_下階界床_等級_最低)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DL", valueString, True)

                    ' In the A-only cases the six B slots are still written, each as "0", so the
                    ' full set of twelve RANK8_1 elements is present.
                    XmlTools.AppendElement(targetNode, "RANK8_1B_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_1B_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_DL", "0", True)
                    Exit Select
                Case 8
                    ' Same layout as case 7, but the A values come from the イ_2 key family; the
                    ' element names are identical, so a reader of the XML cannot tell the two
                    ' cases apart by name.
                    valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_該当無))
                    XmlTools.AppendElement(targetNode, "RANK8_1A_US", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最高)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UH", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_2_上階界床_等級_最低)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UL", valueString, True)

                    valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_該当無))
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DS", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最高)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DH", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1イ_2_下階界床_等級_最低)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DL", valueString, True)

                    XmlTools.AppendElement(targetNode, "RANK8_1B_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_1B_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_DL", "0", True)
                    Exit Select
                Case 9, 10
                    ' Grades 9 and 10 both use the B set, so the six A slots are written as "0".
                    XmlTools.AppendElement(targetNode, "RANK8_1A_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_1A_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DL", "0", True)

                    ' 2010.07.09 質問34 AutoCalcよりコードをコピーしたため、下記の仕様変更が反映されていなかった
                    ' 仕様変更の内容は、等級8-1でロ、ハを選択した場合、木造は併用音-木造につく、それ以外は併用音がつく、というもの。
                    '   木造以外：併用音
                    '   木造：併用音-木造
                    Select Case _document.Overview.GetConstructionType()
                        ' Which B keys are read depends on the construction type; for any type
                        ' other than RC, SRC or 木造 no case matches and the six B elements are not
                        ' written at all, leaving only the six zeroed A slots.
                        Case ConstructionTypes.RC, ConstructionTypes.SRC
                            valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1ロ_上階界床_該当無))
                            XmlTools.AppendElement(targetNode, "RANK8_1B_US", valueString, True)
                            ' Every 8_1 B grade passes False as the second argument of
                            ' ExchangeRankOto, while the 8_2 B grades pass True, so the same
                            ' stored grade can be written differently in the two groups.
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1ロ_上階界床_等級_最高), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_UH", valueString, True)
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1ロ_上階界床_等級_最低), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_UL", valueString, True)

                            valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1ロ_下階界床_該当無))
                            XmlTools.AppendElement(targetNode, "RANK8_1B_DS", valueString, True)
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1ロ_下階界床_等級_最高), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_DH", valueString, True)
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_1ロ_下階界床_等級_最低), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_DL", valueString, True)
                        Case ConstructionTypes.木造
                            ' For wooden construction the upper-floor US slot is written as a
                            ' fixed "1" instead of being read from a 該当無 flag, yet the lower-floor
                            ' DS slot below still reads its flag from the 木造 keys.
                            valueString = "1"
                            XmlTools.AppendElement(targetNode, "RANK8_1B_US", valueString, True)
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最高), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_UH", valueString, True)
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音木造_8_1ロ_上階界床_等級_最低), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_UL", valueString, True)

                            valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_該当無))
                            XmlTools.AppendElement(targetNode, "RANK8_1B_DS", valueString, True)
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最高), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_DH", valueString, True)
                            valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音木造_8_1ロ_下階界床_等級_最低), False)
                            XmlTools.AppendElement(targetNode, "RANK8_1B_DL", valueString, True)
                    End Select
                    Exit Select
                Case 91
                    ' Grade 91 writes all twelve RANK8_1 slots as "0", so the elements exist but
                    ' carry no design values.
                    XmlTools.AppendElement(targetNode, "RANK8_1A_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_1A_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1A_DL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_1B_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_1B_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_1B_DL", "0", True)
                    Exit Select
            End Select

            ' Grade 8_2 handles only 6, 10 and 91; any other value, -1 included, writes no RANK8_2
            ' elements.
            rankNumber = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_2)
            Select Case rankNumber
                Case 6
                    ' Case 6 follows the same pattern as 8_1 case 7: A values read from the イ keys
                    ' with the 該当無 flag converted by boolToInteger2, and the B slots zero-filled.
                    valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_該当無))
                    XmlTools.AppendElement(targetNode, "RANK8_2A_US", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最高)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_UH", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2イ_上階界床_等級_最低)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_UL", valueString, True)

                    valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_該当無))
                    XmlTools.AppendElement(targetNode, "RANK8_2A_DS", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最高)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_DH", valueString, True)
                    valueString = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2イ_下階界床_等級_最低)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_DL", valueString, True)

                    XmlTools.AppendElement(targetNode, "RANK8_2B_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_2B_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_DL", "0", True)
                    Exit Select
                Case 10
                    XmlTools.AppendElement(targetNode, "RANK8_2A_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_2A_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_DL", "0", True)

                    ' As in the wooden 8_1 branch, US is a fixed "1" here, while DS below still
                    ' comes from the 該当無 flag.
                    valueString = "1"
                    XmlTools.AppendElement(targetNode, "RANK8_2B_US", valueString, True)
                    ' True is passed to ExchangeRankOto for every 8_2 B grade, in contrast to the
                    ' False used for 8_1.
                    valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最高), True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_UH", valueString, True)
                    valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2ロ_上階界床_等級_最低), True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_UL", valueString, True)

                    valueString = boolToInteger2(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_該当無))
                    XmlTools.AppendElement(targetNode, "RANK8_2B_DS", valueString, True)
                    valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最高), True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_DH", valueString, True)
                    valueString = ExchangeRankOto(_document.TemplateDesign.GetValue(DocumentDesignKeys.併用音_8_2ロ_下階界床_等級_最低), True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_DL", valueString, True)
                    Exit Select
                Case 91
                    ' Grade 91 writes all twelve RANK8_2 slots as "0".
                    XmlTools.AppendElement(targetNode, "RANK8_2A_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_2A_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2A_DL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_2B_US", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_UH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_UL", "0", True)

                    XmlTools.AppendElement(targetNode, "RANK8_2B_DS", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_DH", "0", True)
                    XmlTools.AppendElement(targetNode, "RANK8_2B_DL", "0", True)
                    Exit Select
            End Select

            ' RANK8_3 is always written, as the grade number in text or as an empty string; for
            ' example 4 gives "4", while 91 and -1 both give "".
            rankNumber = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_3)
            valueString = If(rankNumber = 91, "", rankNumber.ToString())
            ' The -1 check comes second and overwrites the previous result, so a missing grade is
            ' empty whatever the first line produced.
            valueString = If(rankNumber = -1, "", valueString)
            XmlTools.AppendElement(targetNode, "RANK8_3", valueString, True)

            ' The four 8_4 directions use the same two-step mapping as 8_3, except that 91 becomes
            ' "0" instead of an empty string; for example 3 gives "3", 91 gives "0" and -1 gives
            ' "".
            rankNumber = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4n)
            valueString = If(rankNumber = 91, "0", rankNumber.ToString())
            valueString = If(rankNumber = -1, "", valueString)
            XmlTools.AppendElement(targetNode, "toukason8-4_n", valueString, True)

            rankNumber = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4e)
            valueString = If(rankNumber = 91, "0", rankNumber.ToString())
            valueString = If(rankNumber = -1, "", valueString)
            XmlTools.AppendElement(targetNode, "toukason8-4_e", valueString, True)

            rankNumber = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4s)
            valueString = If(rankNumber = 91, "0", rankNumber.ToString())
            valueString = If(rankNumber = -1, "", valueString)
            XmlTools.AppendElement(targetNode, "toukason8-4_s", valueString, True)

            rankNumber = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4w)
            valueString = If(rankNumber = 91, "0", rankNumber.ToString())
            valueString = If(rankNumber = -1, "", valueString)
            XmlTools.AppendElement(targetNode, "toukason8-4_w", valueString, True)

        End Sub

        ''' <summary>
        ''' Writes ten elements from ApplicationSummary slots begin through begin+9, in slot order:
        ''' company and person names with their kana readings, postcode, four address lines and
        ''' telephone. For example, begin = 40 reads slots 40 to 49, with "tel" taken from 49.
        ''' </summary>
        Private Sub addInfoStandard(ByVal target As Xml.XmlElement, ByVal begin As Integer)

            Dim addText As String

            ' A Nothing from the summary is replaced with an empty string, so every element is
            ' written with text content.
            addText = _document.ApplicationSummary.GetValue(begin + 0) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "kaisya_kana", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 1) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "kaisya", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 2) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "name_kana", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 3) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "name", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 4) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "zip", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 5) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address1", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 6) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address2", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 7) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address3", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 8) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address4", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 9) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "tel", addText, True)

        End Sub

        ''' <summary>
        ''' Reads fourteen slots, begin through begin+13, but writes them out of slot order: the
        ''' lc_* fields from offsets 0 to 2, then kj_* from 5 to 7, then kaisya and name from 3 and
        ''' 4, then zip, addresses and tel from 8 to 13. For example, with begin = 60, kj_class
        ''' comes from slot 65 and kaisya from slot 63.
        ''' </summary>
        Private Sub addInfoDesigner(ByVal target As Xml.XmlElement, ByVal begin As Integer)

            Dim addText As String

            ' Unlike the other detail helpers, this one passes each value on without turning
            ' Nothing into an empty string.
            addText = _document.ApplicationSummary.GetValue(begin)
            XmlTools.AppendElement(target, "lc_class", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 1)
            XmlTools.AppendElement(target, "lc_reg", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 2)
            XmlTools.AppendElement(target, "lc_no", addText, True)

            ' Offsets jump from 2 to 5 here; offsets 3 and 4 are read further down, so the element
            ' order differs from the slot order.
            addText = _document.ApplicationSummary.GetValue(begin + 5)
            XmlTools.AppendElement(target, "kj_class", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 6)
            XmlTools.AppendElement(target, "kj_reg", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 7)
            XmlTools.AppendElement(target, "kj_no", addText, True)

            ' Company and person name sit between the two licence groups in the summary but are
            ' written after both.
            addText = _document.ApplicationSummary.GetValue(begin + 3)
            XmlTools.AppendElement(target, "kaisya", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 4)
            XmlTools.AppendElement(target, "name", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 8)
            XmlTools.AppendElement(target, "zip", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 9)
            XmlTools.AppendElement(target, "address1", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 10)
            XmlTools.AppendElement(target, "address2", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 11)
            XmlTools.AppendElement(target, "address3", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 12)
            XmlTools.AppendElement(target, "address4", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 13)
            XmlTools.AppendElement(target, "tel", addText, True)

        End Sub

        ''' <summary>
        ''' Writes ten elements from slots begin through begin+9, putting perm and perm_no (offsets
        ''' 2 and 3) before kaisya and name (offsets 0 and 1); postcode, the four address lines and
        ''' telephone follow from offsets 4 to 9 in order.
        ''' </summary>
        Private Sub addInfoContractor(ByVal target As Xml.XmlElement, ByVal begin As Integer)

            Dim addText As String

            ' Nothing becomes an empty string before each element is appended, as in
            ' addInfoStandard.
            addText = _document.ApplicationSummary.GetValue(begin + 2) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "perm", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 3) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "perm_no", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 0) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "kaisya", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 1) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "name", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 4) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "zip", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 5) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address1", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 6) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address2", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 7) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address3", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 8) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "address4", addText, True)

            addText = _document.ApplicationSummary.GetValue(begin + 9) : If (addText Is Nothing) Then addText = ""
            XmlTools.AppendElement(target, "tel", addText, True)

        End Sub

        ''' <summary>
        ''' Writes the client block only when the main window is in 長期優良 operation mode; in any
        ''' other mode the method returns without adding anything, so target stays without children.
        ''' </summary>
        Private Sub addInfoClient(ByVal target As Xml.XmlElement, ByVal begin As Integer)

            Dim addText As String = ""
            '20110916 施主情報を長期版のみに限定　標準版では生成しない
            ' INSERT START 2011/03/03
            If (_root.MainWindow.OperationMode = ZALRETRA.MainWindow.OperationModeKeys.長期優良) Then
                ' Reads slots begin through begin+9 in order, with the same layout as
                ' addInfoStandard.
                addText = _document.ApplicationSummary.GetValue(begin + 0) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "kaisya_kana", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 1) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "kaisya", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 2) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "name_kana", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 3) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "name", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 4) : If (addText Is Nothing) Then addText = ""
                ' This block names the postcode element "zipcode", while the standard, designer
                ' and contractor blocks use "zip".
                XmlTools.AppendElement(target, "zipcode", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 5) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "address1", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 6) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "address2", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 7) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "address3", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 8) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "address4", addText, True)
                addText = _document.ApplicationSummary.GetValue(begin + 9) : If (addText Is Nothing) Then addText = ""
                XmlTools.AppendElement(target, "tel", addText, True)
            End If
            ' INSERT END 2011/03/03
        End Sub

        ''' <summary>
        ''' Writes one SEL_* element per performance-indication item as the value stored in
        ''' IndicationDesign, then a single SEL_ekijyouka element derived from a range of keys.
        ''' </summary>
        Private Sub addInfoAccountDesign(ByVal target As Xml.XmlElement)

            ' Holds the final SEL_ekijyouka value after the loop; it starts empty so the loop has
            ' a defined value to start from.
            Dim addText As String = ""

            ' Values are copied without Nothing substitution or mapping.
            XmlTools.AppendElement(target, "SEL_1_2", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_2), True)
            XmlTools.AppendElement(target, "SEL_1_4", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_4), True)
            XmlTools.AppendElement(target, "SEL_1_5", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目1_5), True)
            XmlTools.AppendElement(target, "SEL_2_1", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目2_1), True)
            ' The _isMultipurpose flag gates seven items (2_2, 2_3, 4_4, 8_1, 8_2, 8_3 and 9_2);
            ' when it is False those elements are left out, not written empty.
            If _isMultipurpose Then
                XmlTools.AppendElement(target, "SEL_2_2", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目2_2), True)
                XmlTools.AppendElement(target, "SEL_2_3", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目2_3), True)
            End If
            XmlTools.AppendElement(target, "SEL_2_4", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目2_4), True)
            XmlTools.AppendElement(target, "SEL_2_5", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目2_5), True)
            XmlTools.AppendElement(target, "SEL_2_6", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目2_6), True)
            XmlTools.AppendElement(target, "SEL_2_7", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目2_7), True)
            If _isMultipurpose Then XmlTools.AppendElement(target, "SEL_4_4", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目4_4), True)
            XmlTools.AppendElement(target, "SEL_5_1", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目5_1), True)
            XmlTools.AppendElement(target, "SEL_5_2", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目5_2), True)
            XmlTools.AppendElement(target, "SEL_6_1", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目6_1), True)
            XmlTools.AppendElement(target, "SEL_6_2", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目6_2), True)
            XmlTools.AppendElement(target, "SEL_7_1", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目7_1), True)
            XmlTools.AppendElement(target, "SEL_7_2", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目7_2), True)
            If _isMultipurpose Then
                XmlTools.AppendElement(target, "SEL_8_1", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目8_1), True)
                XmlTools.AppendElement(target, "SEL_8_2", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目8_2), True)
                XmlTools.AppendElement(target, "SEL_8_3", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目8_3), True)
            End If
            XmlTools.AppendElement(target, "SEL_8_4", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目8_4), True)
            XmlTools.AppendElement(target, "SEL_9_1", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目9_1), True)
            If _isMultipurpose Then XmlTools.AppendElement(target, "SEL_9_2", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目9_2), True)
            XmlTools.AppendElement(target, "SEL_10_1", _document.IndicationDesign.GetValue(DocumentIndicationKeys.性能表示項目10_1), True)

            ' Scans IndicationDesign from the 特定測定物質の測定 key up to value 201 and stops at the first
            ' key with a non-empty value; the loop variable is a DocumentOverviewKeys value even
            ' though it indexes IndicationDesign, which depends on Option Strict Off.
            For i As DocumentOverviewKeys = DocumentOverviewKeys.特定測定物質の測定 To 201
                addText = _document.IndicationDesign.GetValue(i)
                ' VB string comparison treats Nothing as equal to "", so both Nothing and empty
                ' values let the loop continue.
                If addText <> "" Then
                    ' The first key maps to "1" and key 201 maps to "0"; a match on any key in
                    ' between keeps that key's stored text as it is.
                    Select Case i
                        Case DocumentOverviewKeys.特定測定物質の測定
                            addText = "1"
                        Case 201
                            addText = "0"
                    End Select
                    ' The first match wins, so a later non-empty key in the range is never
                    ' considered.
                    Exit For
                End If
            Next
            ' If no key in the range had a value, addText holds whatever the last read returned,
            ' which is empty or Nothing.
            XmlTools.AppendElement(target, "SEL_ekijyouka", addText, True)

        End Sub

    End Class

End Namespace
