Imports DocumentObjects
Imports Belsara.Utilitys
Imports System.Xml


Namespace DocumentObjects
    Partial Public Class OutputXmlDocument
        ' 未選択・対象外のときに評価方法の代わりに書く値と、その判定に使う等級コード
        Private Const C_ErrorNotSelectStringData As String = "1000"
        ''' <summary>
        ''' Grade value that suppresses an evaluation method for 2-4 here, and for 4-2 and 4-3 in
        ''' selfMeasurementBuild. A selected 2-4 whose 等級2_4 is read as 0 gets
        ''' C_ErrorNotSelectStringData. Any other grade, 91 included, writes 評価方法2_4.
        ''' </summary>
        Private Const C_LevelNotConfirmation As Integer = 0
        ''' <summary>
        ''' Grade value compared only for 5-1, 5-2, 6-1 and 9-1. For example, a selected 5-1 with
        ''' 等級5_1 = 91 writes C_ErrorNotSelectStringData. A selected 5-1 with 等級5_1 = 0 still writes
        ''' 評価方法5_1, because this constant, not C_LevelNotConfirmation, is the one compared there.
        ''' </summary>
        Private Const C_LevelNotLandElevation As Integer = 91

#Region "測定等級情報をエレメントに設定"
        ''' <summary>
        ''' 測定等級情報をエレメントに設定
        ''' </summary>
        ''' <param name="parent"></param>
        ''' <remarks></remarks>
        Private Sub selfMeasurement(ByVal parent As XmlElement)
            ' Writes every evaluation-method element (HYOUKA_*) and then every certificate-number
            ' element (NINTEI_*) directly under parent. The order of the AppendElement calls is
            ' the element order in the export.
            Dim Str As String = ""
            ' Str and NinneiStr are reused for every item. Each branch of each If assigns Str
            ' before the AppendElement that follows it, and NinneiStr is reassigned before every
            ' NINTEI element, so no value from a previous item reaches the next element.
            Dim NinneiStr As String = ""

            '【１－１】断熱性
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1)
            ' Items 1-1, 1-3, 1-6 and 1-7 have no selection check and are always written from
            ' their evaluation method.
            XmlTools.AppendElement(parent, "HYOUKA_1_1", Str)
            '【１－２】防水性
            If _document.Properties(DocumentIndicationKeys.性能表示項目1_2) Then
                ' A selected item writes the evaluation method exactly as GetValue returns it; its
                ' content is not checked here.
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_2)
            Else
                ' An unselected item still produces its HYOUKA element, holding the not-selected
                ' code, so the same set of elements is written whether items are selected or not.
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_1_2", Str)
            '【１－３】気密性
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_3)
            XmlTools.AppendElement(parent, "HYOUKA_1_3", Str)
            '【１－４】防犯性
            If _document.Properties(DocumentIndicationKeys.性能表示項目1_4) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_4)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            ' Element names are HYOUKA_ followed by the item number with an underscore. Adding or
            ' moving an item means changing the property key, the measurement key and this name
            ' together.
            XmlTools.AppendElement(parent, "HYOUKA_1_4", Str)
            '【１－５】断熱性能の評価
            If _document.Properties(DocumentIndicationKeys.性能表示項目1_5) Then
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)
                ' 1-5 has no grade check. When the item is selected, the evaluation method is
                ' written whatever its grade.
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_5)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_1_5", Str)
            '【１－６】結露の発生の防止性
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_6)
            XmlTools.AppendElement(parent, "HYOUKA_1_6", Str)
            '【１－７】室内側から見た部位の断熱性能
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_7)
            XmlTools.AppendElement(parent, "HYOUKA_1_7", Str)

            '【２－１】感知警報装置設置等級(自住戸火災時)
            If _document.Properties(DocumentIndicationKeys.性能表示項目2_1) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_1)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_2_1", Str)
            '【２－４】感知警報装置設置等級(他住戸等火災時)
            If _document.Properties(DocumentIndicationKeys.性能表示項目2_4) Then
                ' The grade is read only inside the selected branch. For an unselected 2-4 the
                ' grade key is never consulted, and the outer Else alone decides the value.
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_4)
                ' For 2-4, a selected item whose grade equals C_LevelNotConfirmation is also
                ' written as not selected. Items 5-1, 5-2, 6-1 and 9-1 compare against
                ' C_LevelNotLandElevation instead, so the two checks are not interchangeable.
                If Num = C_LevelNotConfirmation Then
                    Str = C_ErrorNotSelectStringData
                Else
                    ' Trace: with 性能表示項目2_4 set and 等級2_4 = 3, 評価方法2_4 is written. With the same
                    ' flag and 等級2_4 = 0, the inner branch writes the not-selected code instead.
                    Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_4)
                End If
            Else
                Str = C_ErrorNotSelectStringData
            End If
            ' HYOUKA_2_4 ends up holding either the evaluation method or the not-selected code,
            ' which can come from the grade check or from the selection check.
            XmlTools.AppendElement(parent, "HYOUKA_2_4", Str)
            '【２－５】脱出対策(飛び降りた場合の安全性)
            If _document.Properties(DocumentIndicationKeys.性能表示項目2_5) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_5)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_2_5", Str)
            '【２－６】脱出対策(はしご）
            If _document.Properties(DocumentIndicationKeys.性能表示項目2_6) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_6)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_2_6", Str)

            '【３－１】耐震等級
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1)
            ' 3-1 and 4-1 also carry no selection check.
            XmlTools.AppendElement(parent, "HYOUKA_3_1", Str)

            '【４－１】劣化対策等級(構造躯体に使用する木材)
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_1)
            XmlTools.AppendElement(parent, "HYOUKA_4_1", Str)

            '【５－１】維持管理対策等級
            If _document.Properties(DocumentIndicationKeys.性能表示項目5_1) Then
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_1)
                ' Same pattern as 2-4, except that the grade is compared with
                ' C_LevelNotLandElevation.
                If Num = C_LevelNotLandElevation Then
                    ' Trace: with 性能表示項目5_1 set and 等級5_1 = 91, the not-selected code is written
                    ' here. With 性能表示項目5_1 cleared, the outer Else writes the same code, so
                    ' HYOUKA_5_1 cannot tell the two cases apart.
                    Str = C_ErrorNotSelectStringData
                Else
                    Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_1)
                End If
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_5_1", Str)
            '【５－２】更新対策等級
            If _document.Properties(DocumentIndicationKeys.性能表示項目5_2) Then
                ' 5-2 repeats the 5-1 rule with its own keys, 等級5_2 and 評価方法5_2. A change to the
                ' grade rule for one of them has to be copied to the other.
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_2)
                If Num = C_LevelNotLandElevation Then
                    Str = C_ErrorNotSelectStringData
                Else
                    Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法5_2)
                End If
            Else
                Str = C_ErrorNotSelectStringData
            End If
            ' 5-1 and 5-2 are decided independently, so 5-1 at grade 91 has no effect on
            ' HYOUKA_5_2.
            XmlTools.AppendElement(parent, "HYOUKA_5_2", Str)

            '【６－１】高齢者等配慮対策等級n(専用部分)
            If _document.Properties(DocumentIndicationKeys.性能表示項目6_1) Then
                ' For 6-1 the grade is read from 等級6_1n, not from a key named 等級6_1.
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級6_1n)
                ' Apart from reading its grade from the 等級6_1n key, 6-1 follows the 5-1 rule:
                ' grade 91 or an unselected item gives the not-selected code.
                If Num = C_LevelNotLandElevation Then
                    Str = C_ErrorNotSelectStringData
                Else
                    Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_1)
                End If
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_6_1", Str)
            '【６－２】高齢者等配慮対策等級(共用階段)
            If _document.Properties(DocumentIndicationKeys.性能表示項目6_2) Then
                ' 6-2 has a selection check but no grade check, unlike 6-1 just above it.
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法6_2)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_6_2", Str)

            '【７－１】空気環境
            If _document.Properties(DocumentIndicationKeys.性能表示項目7_1) Then
                ' 7-1, 7-2, 8-4 and 10-1 use only the selection check, and their grades are not
                ' read in this method.
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_1)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_7_1", Str)
            '【７－２】光・視環境
            If _document.Properties(DocumentIndicationKeys.性能表示項目7_2) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法7_2)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_7_2", Str)

            '【８－４】水セキュリティ
            If _document.Properties(DocumentIndicationKeys.性能表示項目8_4) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法8_4)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(parent, "HYOUKA_8_4", Str)

            '【９－１】音環境
            If _document.Properties(DocumentIndicationKeys.性能表示項目9_1) Then
                ' 9-1 is the last item with a grade check. Like the 5-x and 6-1 items, it compares
                ' against 91.
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_1)
                If Num = C_LevelNotLandElevation Then
                    Str = C_ErrorNotSelectStringData
                Else
                    Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法9_1)
                End If
            Else
                Str = C_ErrorNotSelectStringData
            End If
            ' Both 等級9_1 and 評価方法9_1 are read only after the selection check has passed.
            XmlTools.AppendElement(parent, "HYOUKA_9_1", Str)

            '【１０－１】住戸専用部への給排気
            If _document.Properties(DocumentIndicationKeys.性能表示項目10_1) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法10_1)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            ' This is the last HYOUKA element. All NINTEI elements follow it, so this method emits
            ' every evaluation method first and every certificate number afterwards.
            ' selfMeasurementBuild interleaves the two instead.
            XmlTools.AppendElement(parent, "HYOUKA_10_1", Str)


            '1−1断熱性:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_1_1, DocumentMeasurementKeys.認定書番号1_1_2, False)
            ' Certificate numbers are written for every item, selected or not. The not-selected
            ' code is never substituted for a NINTEI element.
            XmlTools.AppendElement(parent, "NINTEI_1_1", NinneiStr)

            '1−2防水性:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_2_1, DocumentMeasurementKeys.認定書番号1_2_2, False)
            ' Each NINTEI element takes whatever NumberConnection returns for the item's two keys
            ' and writes it without further checks.
            XmlTools.AppendElement(parent, "NINTEI_1_2", NinneiStr)

            '1−3気密性:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_3_1, DocumentMeasurementKeys.認定書番号1_3_2, False)
            XmlTools.AppendElement(parent, "NINTEI_1_3", NinneiStr)

            '1−4防犯性:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_4_1, DocumentMeasurementKeys.認定書番号1_4_2, False)
            XmlTools.AppendElement(parent, "NINTEI_1_4", NinneiStr)

            '1−5断熱性能の評価:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_5_1, DocumentMeasurementKeys.認定書番号1_5_2, False)
            ' The 1-5 certificate number is written even when HYOUKA_1_5 holds the not-selected
            ' code, so the two elements are not kept consistent with each other.
            XmlTools.AppendElement(parent, "NINTEI_1_5", NinneiStr)

            '1−6結露の発生の防止性:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_6_1, DocumentMeasurementKeys.認定書番号1_6_2, False)
            XmlTools.AppendElement(parent, "NINTEI_1_6", NinneiStr)

            '1−7室内側から見た部位の断熱性能:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_7_1, DocumentMeasurementKeys.認定書番号1_7_2, False)
            XmlTools.AppendElement(parent, "NINTEI_1_7", NinneiStr)

            '2−1感知警報装置設置等級(自住戸火災時):認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号2_1_1, DocumentMeasurementKeys.認定書番号2_1_2, False)
            XmlTools.AppendElement(parent, "NINTEI_2_1", NinneiStr)

            '2−4感知警報装置設置等級(他住戸等火災時):認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号2_4_1, DocumentMeasurementKeys.認定書番号2_4_2, False)
            ' NINTEI_2_4 is still written when a grade of 0 has turned HYOUKA_2_4 into the
            ' not-selected code.
            XmlTools.AppendElement(parent, "NINTEI_2_4", NinneiStr)

            '２－５脱出対策(飛び降りた場合の安全性):認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号2_5_1, DocumentMeasurementKeys.認定書番号2_5_2, False)
            XmlTools.AppendElement(parent, "NINTEI_2_5", NinneiStr)

            '２－６脱出対策（はしご）
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号2_6_1, DocumentMeasurementKeys.認定書番号2_6_2, False)
            XmlTools.AppendElement(parent, "NINTEI_2_6", NinneiStr)

            '3−1耐震等級:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号3_1_1, DocumentMeasurementKeys.認定書番号3_1_4, False)
            ' The second key for 3-1 is 認定書番号3_1_4, and for 5-1, 5-2 and 8-4 it ends in _8. Every
            ' other item passes its _1 and _2 keys. All calls pass False.
            XmlTools.AppendElement(parent, "NINTEI_3_1", NinneiStr)

            '4−1劣化対策等級(構造躯体に使用する木材):認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号4_1_1, DocumentMeasurementKeys.認定書番号4_1_2, False)
            XmlTools.AppendElement(parent, "NINTEI_4_1", NinneiStr)

            '５－１、５－２維持管理対策等級と更新対策等級
            '5-1 認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号5_1_1, DocumentMeasurementKeys.認定書番号5_1_8, False)
            ' 5-1 and 5-2 share one source comment but get separate elements, each built from its
            ' own _1 and _8 keys.
            XmlTools.AppendElement(parent, "NINTEI_5_1", NinneiStr)

            '5-2 認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号5_2_1, DocumentMeasurementKeys.認定書番号5_2_8, False)
            XmlTools.AppendElement(parent, "NINTEI_5_2", NinneiStr)

            '６－１高齢者等配慮対策等級n(専用部分):認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号6_1_1, DocumentMeasurementKeys.認定書番号6_1_2, False)
            ' NINTEI_6_1 uses the plain 認定書番号6_1_1 and 認定書番号6_1_2 keys, not keys with the n suffix
            ' that the 6-1 grade uses.
            XmlTools.AppendElement(parent, "NINTEI_6_1", NinneiStr)

            '６－２高齢者等配慮対策等級(共用階段):認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号6_2_1, DocumentMeasurementKeys.認定書番号6_2_2, False)
            XmlTools.AppendElement(parent, "NINTEI_6_2", NinneiStr)

            '７－１空気環境:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号7_1_1, DocumentMeasurementKeys.認定書番号7_1_2, False)
            XmlTools.AppendElement(parent, "NINTEI_7_1", NinneiStr)

            '７－２光・視環境:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号7_2_1, DocumentMeasurementKeys.認定書番号7_2_2, False)
            XmlTools.AppendElement(parent, "NINTEI_7_2", NinneiStr)

            '８－４水セキュリティ:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号8_4_1, DocumentMeasurementKeys.認定書番号8_4_8, False)
            ' Like 5-1 and 5-2, 8-4 passes its _8 key as the second argument.
            XmlTools.AppendElement(parent, "NINTEI_8_4", NinneiStr)

            '9−1:認定書番号
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号9_1_1, DocumentMeasurementKeys.認定書番号9_1_2, False)
            XmlTools.AppendElement(parent, "NINTEI_9_1", NinneiStr)

            '1０−1住戸専用部への給排気（共同住宅）
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号10_1_1, DocumentMeasurementKeys.認定書番号10_1_2, False)
            ' NINTEI_10_1 is the last child this method appends to parent. An item added after
            ' this call would appear after all the certificate numbers.
            XmlTools.AppendElement(parent, "NINTEI_10_1", NinneiStr)

        End Sub

#End Region

#Region "測定等級情報をエレメントに設定(共同住宅用)"
        ''' <summary>
        ''' 測定等級情報をエレメントに設定(建売住宅ののm上位タグ)
        ''' </summary>
        ''' <param name="parent"></param>
        ''' <remarks></remarks>
        Private Sub selfMeasurementBuild(ByVal parent As XmlElement)
            ' Writes a reduced item set under a new hh_jyutou element. It omits 2-1, 2-4, 4-1,
            ' 5-x, 6-x, 7-x, 8-4, 9-1 and 10-1, and adds 4-2 and 4-3.
            Dim Str As String = ""
            ' As in selfMeasurement, Str and NinneiStr are reassigned before every element, so
            ' values never carry over between items.
            Dim NinneiStr As String = ""

            ' el is the only parent used from here on, so this method gives parent just the one
            ' hh_jyutou child.
            Dim el As XmlElement '上位タグ用
            ' Every element in this method goes under el, not directly under parent. The call's
            ' return value is the new hh_jyutou element.
            el = XmlTools.AppendElement(parent, "hh_jyutou")

            '【１－１】断熱性
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_1)
            ' As in selfMeasurement, 1-1, 1-3, 1-6, 1-7 and 3-1 have no selection check here.
            XmlTools.AppendElement(el, "HYOUKA_1_1", Str)
            ' Here each certificate number is written straight after its evaluation method, so
            ' each HYOUKA/NINTEI pair stays adjacent.
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_1_1, DocumentMeasurementKeys.認定書番号1_1_2, False)
            XmlTools.AppendElement(el, "NINTEI_1_1", NinneiStr)
            '【１－２】防水性
            If _document.Properties(DocumentIndicationKeys.性能表示項目1_2) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_2)
            Else
                ' This is the same not-selected substitution as in selfMeasurement; only the
                ' target element differs.
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(el, "HYOUKA_1_2", Str)
            ' The certificate number is written whatever the selection. An unselected 1-2 gives
            ' HYOUKA_1_2 with the not-selected code, followed immediately by NINTEI_1_2 with the
            ' certificate string.
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_2_1, DocumentMeasurementKeys.認定書番号1_2_2, False)
            XmlTools.AppendElement(el, "NINTEI_1_2", NinneiStr)
            '【１－３】気密性
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_3)
            XmlTools.AppendElement(el, "HYOUKA_1_3", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_3_1, DocumentMeasurementKeys.認定書番号1_3_2, False)
            XmlTools.AppendElement(el, "NINTEI_1_3", NinneiStr)
            '【１－４】防犯性
            If _document.Properties(DocumentIndicationKeys.性能表示項目1_4) Then
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_4)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(el, "HYOUKA_1_4", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_4_1, DocumentMeasurementKeys.認定書番号1_4_2, False)
            XmlTools.AppendElement(el, "NINTEI_1_4", NinneiStr)
            '【１－５】断熱性能の評価
            If _document.Properties(DocumentIndicationKeys.性能表示項目1_5) Then
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級1_5)
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_5)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(el, "HYOUKA_1_5", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_5_1, DocumentMeasurementKeys.認定書番号1_5_2, False)
            XmlTools.AppendElement(el, "NINTEI_1_5", NinneiStr)
            '【１－６】結露の発生の防止性
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_6)
            XmlTools.AppendElement(el, "HYOUKA_1_6", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_6_1, DocumentMeasurementKeys.認定書番号1_6_2, False)
            XmlTools.AppendElement(el, "NINTEI_1_6", NinneiStr)
            '【１－７】室内側から見た部位の断熱性能
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法1_7)
            XmlTools.AppendElement(el, "HYOUKA_1_7", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号1_7_1, DocumentMeasurementKeys.認定書番号1_7_2, False)
            XmlTools.AppendElement(el, "NINTEI_1_7", NinneiStr)

            '【２－５】脱出対策(飛び降りた場合の安全性)
            If _document.Properties(DocumentIndicationKeys.性能表示項目2_5) Then
                ' Here 2-5 keeps only its selection check. 2-1 and 2-4, which come before it in
                ' selfMeasurement, are absent from this element.
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_5)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(el, "HYOUKA_2_5", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号2_5_1, DocumentMeasurementKeys.認定書番号2_5_2, False)
            XmlTools.AppendElement(el, "NINTEI_2_5", NinneiStr)
            '【２－６】脱出対策(はしご）
            If _document.Properties(DocumentIndicationKeys.性能表示項目2_6) Then
                ' 等級2_6 is read only in this method; selfMeasurement reads no grade for 2-6.
                Dim Num As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_6)
                ' As with 1-5, a selected 2-6 writes its evaluation method whatever the grade is.
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法2_6)
            Else
                Str = C_ErrorNotSelectStringData
            End If
            XmlTools.AppendElement(el, "HYOUKA_2_6", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号2_6_1, DocumentMeasurementKeys.認定書番号2_6_2, False)
            XmlTools.AppendElement(el, "NINTEI_2_6", NinneiStr)

            '【３－１】耐震等級
            Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法3_1)
            ' 3-1 is written without any selection or grade check.
            XmlTools.AppendElement(el, "HYOUKA_3_1", Str)
            ' 3-1 again passes 認定書番号3_1_4 as its second key, matching selfMeasurement.
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号3_1_1, DocumentMeasurementKeys.認定書番号3_1_4, False)
            XmlTools.AppendElement(el, "NINTEI_3_1", NinneiStr)

            '【４－２】劣化対策等級(構造躯体等の防蟻に関する対策)
            Dim JudgMent4_2 As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2)
            ' 4-2 and 4-3 have no selection check. A grade equal to C_LevelNotConfirmation writes
            ' the literal "1000" instead of C_ErrorNotSelectStringData, so changing that constant
            ' does not change these two elements.
            If JudgMent4_2 = C_LevelNotConfirmation Then
                ' Trace: 等級4_2 = 0 writes "1000". 等級4_2 = 91 writes 評価方法4_2, because only
                ' C_LevelNotConfirmation is compared here.
                Str = "1000"
            Else
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_2)
            End If
            XmlTools.AppendElement(el, "HYOUKA_4_2", Str)
            ' NINTEI_4_2 is written whatever the 4-2 grade, so it is present even when HYOUKA_4_2
            ' is "1000".
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号4_2_1, DocumentMeasurementKeys.認定書番号4_2_2, False)
            XmlTools.AppendElement(el, "NINTEI_4_2", NinneiStr)

            '劣化対策等級(価値の低下を軽減するための外壁面の防蟻に関する対策)
            Dim JudgMent4_3 As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_3)
            ' Same rule as 4-2: the literal "1000" when the grade equals C_LevelNotConfirmation,
            ' otherwise the evaluation method.
            If JudgMent4_3 = C_LevelNotConfirmation Then
                ' 4-3 reads its own grade key, 等級4_3, so 等級4_2 has no effect on this element.
                Str = "1000"
            Else
                Str = _document.Mearsurement.GetValue(DocumentMeasurementKeys.評価方法4_3)
            End If
            XmlTools.AppendElement(el, "HYOUKA_4_3", Str)
            NinneiStr = NumberConnection(DocumentMeasurementKeys.認定書番号4_3_1, DocumentMeasurementKeys.認定書番号4_3_2, False)
            ' NINTEI_4_3 is the last child of hh_jyutou; nothing else is appended to el or parent
            ' after it.
            XmlTools.AppendElement(el, "NINTEI_4_3", NinneiStr)

        End Sub
#End Region
    End Class
End Namespace
