' Appends one SEL_x_y child element to a target XML element for each performance-indication item,
' reading each value from the document's indication construction data. The items 2_2, 2_3, 4_4,
' 8_1 to 8_3 and 9_2 are written only when _isMultipurpose is set, so the set of elements differs
' between the two modes. The elements are appended in the order of the calls. The method ends by
' reducing a range of overview keys to a single SEL_ekijyouka element.
Option Compare Text
Option Strict Off

Imports Izumi
Imports Belsara

Namespace DocumentObjects
    Partial Public Class OutputXmlDocument


#Region "機関諸元作成"
        ''' <summary>
        '''  ※未使用メソッド
        ''' </summary>
        Private Sub addInfoAccountConstruction(ByVal target As System.Xml.XmlElement)
            ' value is reused by the loop at the end; if no key in that loop has a value, the
            ' empty result of the last lookup is what gets written.
            Dim value As String = ""
            'テンプレートXMLの該当セクションからすべてのタグを設定
            '選択されている項目のみ表示を許可する
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_1_2", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目1_2), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_1_4", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目1_4), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_1_5", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目1_5), True)

            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_2_1", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目2_1), True)
            ' These two items are written only in multipurpose mode; otherwise their tags are left
            ' out entirely rather than written empty.
            If Me._isMultipurpose Then
                Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_2_2", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目2_2), True)
                Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_2_3", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目2_3), True)
            End If
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_2_4", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目2_4), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_2_5", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目2_5), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_2_6", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目2_6), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_2_7", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目2_7), True)

            If Me._isMultipurpose Then
                Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_4_4", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目4_4), True)
            End If

            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_5_1", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目5_1), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_5_2", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目5_2), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_6_1", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目6_1), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_6_2", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目6_2), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_6_3", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目6_3), True)

            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_7_1", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目7_1), True)
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_7_2", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目7_2), True)

            ' The 8_1 to 8_3 group depends on the same flag, but 8_4 after this block is always
            ' written.
            If Me._isMultipurpose Then

                Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_8_1", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目8_1), True)
                Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_8_2", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目8_2), True)
                Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_8_3", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目8_3), True)
            End If

            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_8_4", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目8_4), True)

            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_9_1", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目9_1), True)
            ' 9_2 is written only in multipurpose mode, while 9_1 just above is written in both
            ' modes.
            If Me._isMultipurpose Then
                Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_9_2", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目9_2), True)
            End If


            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_10_1", _document.IndicationConstruction.GetValue(DocumentIndicationKeys.性能表示項目10_1), True)



            'GC/MS本体有り
            For closeKey As DocumentOverviewKeys = DocumentOverviewKeys.特定測定物質の測定 To DocumentOverviewKeys.特定測定物質の測定以外の測定
                value = _document.IndicationConstruction.GetValue(closeKey)
                ' Only a non-empty value stops the search; an empty value lets the loop go on to
                ' the next key.
                If value <> "" Then
                    ' A hit on either named key is replaced by a fixed flag: for example, any text
                    ' stored under the first key becomes "1", and any under the second becomes
                    ' "0". A key lying between them in the enum would keep its raw value.
                    Select Case closeKey
                        Case DocumentOverviewKeys.特定測定物質の測定
                            value = "1"
                        Case DocumentOverviewKeys.特定測定物質の測定以外の測定
                            value = "0"
                    End Select
                    ' Leaving here keeps the mapped value; without it, later iterations would
                    ' overwrite it with the next lookup.
                    Exit For
                End If

            Next
            ' The result is written even when no key had a value, so the SEL_ekijyouka element is
            ' always present.
            Belsara.Utilitys.XmlTools.AppendElement(target, "SEL_ekijyouka", value, True)
        End Sub
#End Region

    End Class
End Namespace
