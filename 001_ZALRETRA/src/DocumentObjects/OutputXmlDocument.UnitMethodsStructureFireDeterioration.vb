' Builds the self-evaluation parts of the output XML by appending one group element under a given
' parent node and filling it with child elements. The values come from the current document's
' measurement grades, design-template fields, overview and indication flags. Each value is
' converted to the XML's codes as it is written: special grade values become "0" or an empty
' string, and checkbox groups become strings of "1"/"0" digits. The fire group nests the escape
' block only for detached houses outside the multipurpose case. Elements are appended in code
' order, so moving a block changes the element order in the output.
Option Compare Text

Imports Belsara.Utilitys
Imports System.Xml

Namespace DocumentObjects
    Partial Public Class OutputXmlDocument


        ''' <summary>
        ''' 自己評価(単位関係)
        ''' </summary>
        Private Sub selfMeasurementUnit(ByVal parent As XmlElement)
            ' uchi_ryokan_keshiki is reused for every HYOUKA_* value and uchi_ryokan_ninteisohusu
            ' for every NINTEI_* value. Each append writes whatever the variable holds at that
            ' moment, so a new branch that forgets to assign one of them would repeat the previous
            ' item's value.
            Dim uchi_ryokan_keshiki As String = ""
            Dim uchi_ryokan_ninteisohusu As String = ""
            ' tempkensetsugo_deta holds the 8-1 and later the 8-2 grade; its -1 start value is
            ' overwritten before it is first read.
            Dim tempkensetsugo_deta As Integer = -1

            Dim groupNode As XmlElement
            ' Every HYOUKA/NINTEI element below is a child of this hh_jyuko node.
            groupNode = XmlTools.AppendElement(parent, "hh_jyuko")
            ' Items 2-1, 2-2, 2-4, 2-7, 5-x, 6-x, 7-x, 8-3, 8-4, 9-x and 10-1 follow this pattern.
            ' When the item's 性能表示項目 flag is set, the stored evaluation method is written;
            ' otherwise "0000" is written.
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目2_1) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_1)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_2_1", uchi_ryokan_keshiki, True)
            ' The certificate number is built by NumberConnection whether or not the item flag
            ' above is set, so NINTEI is filled even when HYOUKA is "0000".
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号2_1_1, DocumentMeasurementKeys.認定書番号2_1_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_2_1", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目2_2) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_2)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_2_2", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号2_2_1, DocumentMeasurementKeys.認定書番号2_2_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_2_2", uchi_ryokan_ninteisohusu, True)
            ' The mode check comes first: in 設計評価 mode, 2-3 is "0000" even when its indication
            ' flag is set. Only outside that mode does the flag decide.
            If _root.MainWindow.OperationMode = ZALRETRA.MainWindow.OperationModeKeys.設計評価 Then
                '評価方法
                uchi_ryokan_keshiki = "0000"
            ElseIf Me._document.Properties(DocumentIndicationKeys.性能表示項目2_3) Then
                '評価方法
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_3)
            Else
                '評価方法
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_2_3", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号2_3_1, DocumentMeasurementKeys.認定書番号2_3_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_2_3", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目2_4) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_4)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_2_4", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号2_4_1, DocumentMeasurementKeys.認定書番号2_4_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_2_4", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目2_7) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_7)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_2_7", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号2_7_1, DocumentMeasurementKeys.認定書番号2_7_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_2_7", uchi_ryokan_ninteisohusu, True)
            ' 4-1 has no flag check; the stored evaluation method is always written.
            uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_1)
            XmlTools.AppendElement(groupNode, "HYOUKA_4_1", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号4_1_1, DocumentMeasurementKeys.認定書番号4_1_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_4_1", uchi_ryokan_ninteisohusu, True)
            ' 4-4 is fixed output: "0000" and an empty certificate number, with no document data
            ' read.
            uchi_ryokan_keshiki = "0000"
            XmlTools.AppendElement(groupNode, "HYOUKA_4_4", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = ""
            XmlTools.AppendElement(groupNode, "NINTEI_4_4", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目5_1) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_1)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_5_1", uchi_ryokan_keshiki, True)
            ' 5-1, 5-2 and 8-4 pass the _1 and _8 certificate keys to NumberConnection; the other
            ' items pass _1 and _2.
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号5_1_1, DocumentMeasurementKeys.認定書番号5_1_8, False)
            XmlTools.AppendElement(groupNode, "NINTEI_5_1", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目5_2) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_2)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_5_2", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号5_2_1, DocumentMeasurementKeys.認定書番号5_2_8, False)
            XmlTools.AppendElement(groupNode, "NINTEI_5_2", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目6_1) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_1)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_6_1", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号6_1_1, DocumentMeasurementKeys.認定書番号6_1_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_6_1", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目6_2) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_2)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_6_2", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号6_2_1, DocumentMeasurementKeys.認定書番号6_2_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_6_2", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目7_1) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_1)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_7_1", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号7_1_1, DocumentMeasurementKeys.認定書番号7_1_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_7_1", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目7_2) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_2)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_7_2", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号7_2_1, DocumentMeasurementKeys.認定書番号7_2_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_7_2", uchi_ryokan_ninteisohusu, True)
            ' These two one-character flags pick which of the two 8-1 output slots receives the
            ' evaluation method and certificate number.
            Dim hyouka821_sel As String = "0"
            Dim hyouka822_sel As String = "0"
            ' Grade 7, 8 or 9 sets the first flag, and 10 sets the second. Any other value,
            ' including -1, leaves both flags "0". For example, grade 10 gives SEL "01", and grade
            ' 8 gives "10".
            tempkensetsugo_deta = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_1)
            Select Case tempkensetsugo_deta
                Case 7, 8, 9
                    hyouka821_sel = "1"
                Case 10
                    hyouka822_sel = "1"
            End Select
            ' HYOUKA_8_1_SEL is the two flags joined: "10", "01" or "00". Both flags are never "1"
            ' together.
            uchi_ryokan_keshiki = hyouka821_sel & hyouka822_sel
            XmlTools.AppendElement(groupNode, "HYOUKA_8_1_SEL", uchi_ryokan_keshiki, True)
            ' The first slot gets the 評価方法8_1 value and the 8-1 certificate number only for grades
            ' 7 to 9; otherwise it gets "0000" and "".
            If hyouka821_sel = "1" Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_1)
                uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号8_1_1, DocumentMeasurementKeys.認定書番号8_1_2, False)
            Else
                uchi_ryokan_keshiki = "0000"
                uchi_ryokan_ninteisohusu = ""
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_8_1_1", uchi_ryokan_keshiki, True)
            XmlTools.AppendElement(groupNode, "NINTEI_8_1_1", uchi_ryokan_ninteisohusu, True)
            ' The second slot reads the same 評価方法8_1 and 8-1 certificate keys as the first. Only
            ' the grade decides which slot is filled; for grade 10, 8_1_1 is "0000"/"" and 8_1_2
            ' holds the data.
            If hyouka822_sel = "1" Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_1)
                uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号8_1_1, DocumentMeasurementKeys.認定書番号8_1_2, False)
            Else
                uchi_ryokan_keshiki = "0000"
                uchi_ryokan_ninteisohusu = ""
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_8_1_2", uchi_ryokan_keshiki, True)
            XmlTools.AppendElement(groupNode, "NINTEI_8_1_2", uchi_ryokan_ninteisohusu, True)

            ' The flags must be reset here; otherwise a "1" left from the 8-1 grade would carry
            ' into the 8-2 selection.
            hyouka821_sel = "0"
            hyouka822_sel = "0"
            tempkensetsugo_deta = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_2)
            ' The 8-2 grade sets are 6, 7 or 9 for the first slot and 10 for the second. For
            ' example, grade 6 gives HYOUKA_8_2_SEL "10", and grade 8 gives "00".
            Select Case tempkensetsugo_deta
                Case 6, 7, 9
                    hyouka821_sel = "1"
                Case 10
                    hyouka822_sel = "1"
            End Select
            uchi_ryokan_keshiki = hyouka821_sel & hyouka822_sel
            XmlTools.AppendElement(groupNode, "HYOUKA_8_2_SEL", uchi_ryokan_keshiki, True)
            ' As with 8-1, both 8-2 slots use the same 評価方法8_2 and 8-2 certificate keys, and the
            ' unselected slot gets "0000" and "".
            If hyouka821_sel = "1" Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_2)
                uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号8_2_1, DocumentMeasurementKeys.認定書番号8_2_2, False)
            Else
                uchi_ryokan_keshiki = "0000"
                uchi_ryokan_ninteisohusu = ""
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_8_2_1", uchi_ryokan_keshiki, True)
            XmlTools.AppendElement(groupNode, "NINTEI_8_2_1", uchi_ryokan_ninteisohusu, True)
            If hyouka822_sel = "1" Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_2)
                uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号8_2_1, DocumentMeasurementKeys.認定書番号8_2_2, False)
            Else
                uchi_ryokan_keshiki = "0000"
                uchi_ryokan_ninteisohusu = ""
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_8_2_2", uchi_ryokan_keshiki, True)
            XmlTools.AppendElement(groupNode, "NINTEI_8_2_2", uchi_ryokan_ninteisohusu, True)
            ' From 8-3 onward, items return to the flag-or-"0000" pattern.
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目8_3) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_3)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_8_3", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号8_3_1, DocumentMeasurementKeys.認定書番号8_3_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_8_3", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目8_4) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_4)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_8_4", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号8_4_1, DocumentMeasurementKeys.認定書番号8_4_8, False)
            XmlTools.AppendElement(groupNode, "NINTEI_8_4", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目9_1) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_1)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_9_1", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号9_1_1, DocumentMeasurementKeys.認定書番号9_1_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_9_1", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目9_2) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_2)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_9_2", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号9_2_1, DocumentMeasurementKeys.認定書番号9_2_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_9_2", uchi_ryokan_ninteisohusu, True)
            If Me._document.Properties(DocumentIndicationKeys.性能表示項目10_1) Then
                uchi_ryokan_keshiki = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法10_1)
            Else
                uchi_ryokan_keshiki = "0000"
            End If
            XmlTools.AppendElement(groupNode, "HYOUKA_10_1", uchi_ryokan_keshiki, True)
            uchi_ryokan_ninteisohusu = NumberConnection(DocumentMeasurementKeys.認定書番号10_1_1, DocumentMeasurementKeys.認定書番号10_1_2, False)
            XmlTools.AppendElement(groupNode, "NINTEI_10_1", uchi_ryokan_ninteisohusu, True)
        End Sub

        ''' <summary>
        ''' 自己評価(構造関係)
        ''' </summary>
        Private Sub selfStruct(ByVal groupNode As XmlElement)
            Dim node As XmlElement = Nothing
            Dim node2 As XmlElement = Nothing
            Dim temp_string As String = ""
            Dim temp_int As Integer = 0

            ' 構造関係
            node = XmlTools.AppendElement(groupNode, "kouzou")

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' 1-1
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_1)
            ' -1:"等級の設定なし", 90:"等級")
            ' taishin1-1 = 0：等級の設定なし 1:等級(1) 2:等級(2) 3:等級(3)
            temp_int = If(temp_int = 90, 0, temp_int)
            ' Only 90 is mapped to 0 here; -1 is not remapped, so an unset 1-1 grade is written as
            ' "-1". For example, 90 gives "0" and 2 gives "2".
            XmlTools.AppendElement(node, "taishin1-1", temp_int.ToString, True)


            ' ２－１－１
            temp_string = ""
            ' Select Case True takes the first check that is true: 適用無 gives "0", 適用有旧基準 gives
            ' "1", and neither gives "". These 木造 template keys are read for every construction
            ' type.
            Select Case True
                Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用無)
                    temp_string = "0"
                Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_基礎_適用有旧基準)
                    temp_string = "1"
                Case Else
                    temp_string = ""
            End Select
            XmlTools.AppendElement(node, "TransitionalMeasure", temp_string, True)

            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_2)
            ' -1:"等級の設定なし", 90:"等級")
            ' taishin1-1 = 0：等級の設定なし 1:等級(1) 2:等級(2) 3:等級(3)
            temp_int = If(temp_int = 90, 0, temp_int)
            ' 1-2 uses the same mapping as 1-1: 90 becomes "0", and every other value, including
            ' -1, is written as is.
            XmlTools.AppendElement(node, "taishin1-2", temp_int.ToString, True)


            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_3)
            ' - 1:"等級の設定なし", 11:"型式100または200", 12:"型式1000")
            ' other1-3 = 0：型式１００または２００ 1:型式１０００
            Select Case temp_int
                Case 11
                    temp_string = "1"
                Case 12
                    temp_string = "0"
                Case Else
                    temp_string = ""
            End Select
            XmlTools.AppendElement(node, "other1-3", temp_string, True)

            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_4)
            ' -1:"等級の設定なし", 93:"等級")
            ' taifuu1-4 = 0：等級の設定なし 1:等級(1) 2:等級(2) 3:等級(3)
            temp_int = If(temp_int = 93 OrElse temp_int = -1, 0, temp_int)
            ' Unlike 1-1 and 1-2, both 93 and -1 become 0 here, so an unset 1-4 grade is written
            ' as "0".
            XmlTools.AppendElement(node, "taifuu1-4", temp_int.ToString, True)


            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)
            ' -1:"等級の設定なし", 92:"等級")
            ' taisetsu1-5 = 0：等級の設定なし 1:等級(1) 2:等級(2) 3:等級(3)
            temp_int = If(temp_int = 92, 0, temp_int)
            ' For 1-5, only 92 is mapped to 0; -1 is passed through unchanged.
            XmlTools.AppendElement(node, "taisetsu1-5", temp_int, True)

            ' 1-6
            node2 = XmlTools.AppendElement(node, "jiban_or_kui1-6")

            ' Steel and reinforced-concrete buildings read the 鉄骨RC keys, and 木造 reads the 木造構造
            ' keys. For any other construction type, the jiban_or_kui1-6 element is still appended
            ' but stays empty.
            Select Case Me._document.Overview.GetConstructionType()
                Case ConstructionTypes.鉄骨, ConstructionTypes.鉄筋コンクリート
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤の許容応力度の値)
                    XmlTools.AppendElement(node2, "kyoyou", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力度の値)
                    XmlTools.AppendElement(node2, "kai_siji_do", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_許容支持力の値)
                    XmlTools.AppendElement(node2, "kai_siji", temp_string, True)

                    ' 併用は使用しない
                    If Not Me._isMultipurpose Then
                        ' sijiryoku_n is written empty and only when not multipurpose; in the
                        ' multipurpose case the element is absent altogether.
                        XmlTools.AppendElement(node2, "sijiryoku_n", "", True)
                    End If

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭の許容支持力の値)
                    XmlTools.AppendElement(node2, "sijiryoku", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤調査方法等)
                    XmlTools.AppendElement(node2, "settei", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_地盤改良方法)
                    XmlTools.AppendElement(node2, "kairyou", temp_string, True)
                ' The 木造 branch writes the same element names in the same order as the steel/RC
                ' branch, so the two branches must be changed together.
                Case ConstructionTypes.木造
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_地盤の許容応力度の値)
                    XmlTools.AppendElement(node2, "kyoyou", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力度の値)
                    XmlTools.AppendElement(node2, "kai_siji_do", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_許容支持力の値)
                    XmlTools.AppendElement(node2, "kai_siji", temp_string, True)

                    ' 併用は使用しない
                    If Not Me._isMultipurpose Then
                        XmlTools.AppendElement(node2, "sijiryoku_n", "", True)
                    End If

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_杭の許容支持力の値)
                    XmlTools.AppendElement(node2, "sijiryoku", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_地盤調査方法等)
                    XmlTools.AppendElement(node2, "settei", temp_string, True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_地盤改良方法)
                    XmlTools.AppendElement(node2, "kairyou", temp_string, True)

            End Select

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' 1-7
            node2 = XmlTools.AppendElement(node, "kouzou_and_keishiki1-7")

            ' Foundation type and form follow the same construction-type split as 1-6; other types
            ' leave kouzou_and_keishiki1-7 empty.
            Select Case Me._document.Overview.GetConstructionType()
                Case ConstructionTypes.鉄骨, ConstructionTypes.鉄筋コンクリート
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_直接基礎)
                    ' The stored template text is compared with "True"; Option Compare Text makes
                    ' this case-insensitive, so "true" also gives "1". Any other text, including
                    ' empty, gives "0".
                    XmlTools.AppendElement(node2, "kiso_sel", If(temp_string = "True", "1", "0"), True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭基礎)
                    XmlTools.AppendElement(node2, "kuikiso", If(temp_string = "True", "1", "0"), True)

                    temp_string = ""
                    ' The first true checkbox wins: 鉄筋コンクリート造 takes precedence over その他. If
                    ' neither is checked, kouzou is written empty.
                    Select Case True
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_構造方法_鉄筋コンクリート造)
                            temp_string = "鉄筋コンクリート造"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_構造方法_その他)
                            temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の構造方法_その他の値)
                    End Select
                    XmlTools.AppendElement(node2, "kouzou", temp_string, True)

                    ' 基礎の形式
                    temp_string = ""
                    ' Precedence is 布基礎, then べた基礎, then 独立基礎, then the free text for その他. With no
                    ' box checked, keishiki is empty.
                    Select Case True
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_布基礎)
                            temp_string = "布基礎"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_べた基礎)
                            temp_string = "べた基礎"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_独立基礎)
                            temp_string = "独立基礎"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_その他)
                            temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_基礎の形式_その他の値)
                    End Select
                    XmlTools.AppendElement(node2, "keishiki", temp_string, True)

                    ' 1-7-5 杭種
                    temp_string = ""
                    ' Pile kind is coded "1" for 支持杭 and "2" for 摩擦杭, with 支持杭 winning if both are
                    ' set. If neither is set, kuisyu is empty.
                    Select Case True
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_杭種_支持杭)
                            temp_string = "1"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用鉄骨RC_杭種_摩擦杭)
                            temp_string = "2"
                    End Select
                    XmlTools.AppendElement(node2, "kuisyu", temp_string, True)

                    ' 1-7-7 杭径
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭径の値)
                    XmlTools.AppendElement(node2, "kuikei", temp_string, True)

                    ' 1-7-8
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用鉄骨RC_杭長の値)
                    XmlTools.AppendElement(node2, "kuicyou", temp_string, True)

                ' The 木造 branch mirrors the steel/RC branch key for key using 戸建併用木造構造 keys,
                ' including the same precedence orders.
                Case ConstructionTypes.木造
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_直接基礎)
                    XmlTools.AppendElement(node2, "kiso_sel", If(temp_string = "True", "1", "0"), True)

                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_杭基礎)
                    XmlTools.AppendElement(node2, "kuikiso", If(temp_string = "True", "1", "0"), True)

                    temp_string = ""
                    Select Case True
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_構造方法_鉄筋コンクリート造)
                            temp_string = "鉄筋コンクリート造"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_構造方法_その他)
                            temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_基礎の構造方法_その他の値)
                    End Select
                    XmlTools.AppendElement(node2, "kouzou", temp_string, True)

                    ' 基礎の形式
                    temp_string = ""
                    Select Case True
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_布基礎)
                            temp_string = "布基礎"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_べた基礎)
                            temp_string = "べた基礎"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_独立基礎)
                            temp_string = "独立基礎"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_その他)
                            temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_基礎の形式_その他の値)
                    End Select
                    XmlTools.AppendElement(node2, "keishiki", temp_string, True)

                    ' 1-7-5 杭種
                    temp_string = ""
                    Select Case True
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_杭種_支持杭)
                            temp_string = "1"
                        Case Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用木造構造_杭種_摩擦杭)
                            temp_string = "2"
                    End Select
                    XmlTools.AppendElement(node2, "kuisyu", temp_string, True)

                    ' 1-7-7 杭径
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_杭径の値)
                    XmlTools.AppendElement(node2, "kuikei", temp_string, True)

                    ' 1-7-8
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造構造_杭長の値)
                    XmlTools.AppendElement(node2, "kuicyou", temp_string, True)

            End Select

        End Sub

        ''' <summary>
        ''' 自己評価(火災関係)
        ''' </summary>
        Private Sub selfFire(ByVal groupNode As XmlElement)

            Dim node As XmlElement = Nothing
            Dim temp_string As String = ""
            Dim temp_int As Integer = 0

            ' All fire-related elements, including the optional escape block, go under this kasai
            ' node.
            node = XmlTools.AppendElement(groupNode, "kasai")

            ' The construction method is read from _root.ActiveDocument rather than Me._document.
            ' For any method other than 戸建て住宅, neither kanchi2-1 nor the escape block is written.
            If _root.ActiveDocument.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then

                temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_1)
                ' -1 becomes an empty string; any other grade is written as its digits, for
                ' example 3 gives "3".
                temp_string = If(temp_int = -1, "", (temp_int).ToString)
                XmlTools.AppendElement(node, "kanchi2-1", temp_string, True)
                ' 2_1 避難関係 戸建住宅のみ
                If Not Me._isMultipurpose Then
                    ' The escape block is appended inside kasai only when both conditions hold: a
                    ' detached house and not multipurpose.
                    selfFireEscape(node)
                End If
            End If


            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_5)
            ' 等級３　→　xmlの値は２となる
            ' 等級２　→　xmlの値は１となる
            ' 等級１　→　xmlの値は０となる
            ' 等級１（評価を必要としない項目）の場合はxmlの値は０となる
            ' 無等級　→　xmlの値は空欄となる
            temp_string = If(temp_int = 91, "0", temp_int.ToString)
            ' Combined with the previous line, 91 gives "0", -1 gives "", and any other grade is
            ' written unchanged; for example, 2 gives "2".
            temp_string = If(temp_int = -1, "", temp_string)
            XmlTools.AppendElement(node, "taika2-5", temp_string, True)

            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_6)
            ' 等級３　→　xmlの値は２となる
            ' 等級２　→　xmlの値は１となる
            ' 等級１　→　xmlの値は０となる
            ' 等級１（評価を必要としない項目）の場合はxmlの値は０となる
            ' 無等級　→　xmlの値は空欄となる
            temp_string = If(temp_int = 91, "0", temp_int.ToString)
            ' 2-6 uses the same conversion as 2-5.
            temp_string = If(temp_int = -1, "", temp_string)
            XmlTools.AppendElement(node, "taika2-6", temp_string, True)

        End Sub

        ''' <summary>
        ''' 自己評価(火災関係)
        ''' </summary>
        Private Sub selfFireEscape(ByVal groupNode As XmlElement)

            Dim node As XmlElement = Nothing
            Dim temp_string As String = ""
            Dim tempstring As String = ""

            ' The escape block is a dasyutsu2-4 node nested under the node passed in by the
            ' caller.
            node = XmlTools.AppendElement(groupNode, "dasyutsu2-4")
            Dim hyouka241 As String = "0"
            Dim hyouka242 As String = "0"
            Dim hyouka243 As String = "0"
            Dim hyouka244 As String = "0"
            Dim hyouka245 As String = "0"
            ' The 2-4 value is read as a digit string. Characters 1, 2 and 3 become hyouka241,
            ' hyouka243 and hyouka244, and character 4 becomes hyouka245; hyouka242 is always "0".
            ' For example, "1011" gives 241="1", 243="0", 244="1" and 245="1".
            temp_string = Me._document.Mearsurement.GetValue(DocumentMeasurementKeys.等級2_4)
            ' A value shorter than four characters leaves every flag at its "0" default.
            ' Characters beyond the fourth are ignored.
            If temp_string.Length >= 4 Then
                hyouka241 = Mid(temp_string, 1, 1)
                hyouka242 = "0"
                hyouka243 = Mid(temp_string, 2, 1)
                hyouka244 = Mid(temp_string, 3, 1)
                hyouka245 = Mid(temp_string, 4, 1)
            End If

            ' gaitou carries the fourth character of the 2-4 value. For "1011" it is "1".
            XmlTools.AppendElement(node, "gaitou", hyouka245, True)
            ' baruko is four digits with a fixed "0" in second place. For "1011" it is
            ' "1"&"0"&"0"&"1", which gives "1001".
            tempstring = hyouka241 & hyouka242 & hyouka243 & hyouka244
            XmlTools.AppendElement(node, "baruko", tempstring, True)
            ' selfFire calls this method only when _isMultipurpose is False, so the 戸建火災 branch is
            ' the one reached from there. The Else branch writes the same elements from 併用火災 keys.
            If Not Me._isMultipurpose Then
                ' When hyouka243 is "1", hinan is eight digits, one per escape device, in this
                ' fixed order: 滑り棒, 滑り台, 緩降機, 避難用タラップ, 避難ロープ, 避難はしご, 避難橋, 救助袋. Otherwise hinan is
                ' "00000000", whatever the checkboxes hold.
                If hyouka243 = "1" Then
                    tempstring = ""
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り棒), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_滑り台), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_緩降機), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難用タラップ), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難ロープ), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難はしご), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_避難橋), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建火災_2_4_避難器具_救助袋), "1", "0")
                Else
                    tempstring = "00000000"
                End If
                XmlTools.AppendElement(node, "hinan", tempstring, True)
                ' The free text for other devices is written only when hyouka244 is "1". For
                ' "1011" it is included, while hinan stays "00000000" because hyouka243 is "0".
                If hyouka244 = "1" Then
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.戸建火災_2_4_避難器具_その他の値)
                Else
                    temp_string = ""
                End If
                XmlTools.AppendElement(node, "other", temp_string, True)
            Else
                ' This branch mirrors the one above, including digit order and the "00000000"
                ' default, using the 併用火災 template keys.
                If hyouka243 = "1" Then
                    tempstring = ""
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_滑り棒), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_滑り台), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_緩降機), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_避難用タラップ), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_避難ロープ), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_避難はしご), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_避難橋), "1", "0")
                    tempstring = tempstring & If(Me._document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用火災_2_4_避難器具_救助袋), "1", "0")
                Else
                    tempstring = "00000000"
                End If
                XmlTools.AppendElement(node, "hinan", tempstring, True)
                If hyouka244 = "1" Then
                    temp_string = Me._document.TemplateDesign.GetValue(DocumentDesignKeys.併用火災_2_4_避難器具_その他の値)
                Else
                    temp_string = ""
                End If
                XmlTools.AppendElement(node, "other", temp_string, True)
            End If

        End Sub

        ''' <summary>
        ''' 自己評価(劣化関係)
        ''' </summary>
        Private Sub selfDeterioration(ByVal groupNode As XmlElement)

            Dim temp_string As String = ""
            Dim temp_int As Integer = 0

            Dim node As XmlElement
            ' The deterioration grade is written under this rekka node.
            node = XmlTools.AppendElement(groupNode, "rekka")

            ' 3-1
            temp_int = Me._document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級3_1)
            ' -1 becomes an empty string; any other 3-1 grade is written as its digits, for
            ' example 3 gives "3".
            temp_string = If(temp_int = -1, "", (temp_int).ToString)
            XmlTools.AppendElement(node, "rekka3-1", temp_string, True)

        End Sub

    End Class
End Namespace
