' Copies values from an imported reference XML element tree into the document held in _document.
' nintei_kenchiku_jikou walks a building-details node and writes each recognised element's text
' into Overview keys; for the confirmation-exception flag it writes a pair of TemplateLongTerm
' booleans instead. importApplicant writes a person or company node into ApplicationSummary. It
' picks a field layout by reference type and addresses each field as an offset from a base key
' given by the caller. Option Compare Text makes every string comparison here ignore case,
' including the Select Case on element names and the match against the fixed construction list.
Option Compare Text

Namespace DocumentObjects
    ''' <summary>
    ''' xmlインポートコードを実装した部分クラス
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class ReferenceXmlDocument

        ''' <summary>
        ''' Reads the direct children of dataNode, and the children of chimei_chiban and
        ''' jyuko_kodate; deeper levels are not visited. Each child node is cast to XmlElement by
        ''' the For Each, so the node must hold elements only. Values are stored as the raw
        ''' InnerText strings, with no number parsing, so an area such as "120.5" reaches the
        ''' Overview unchanged. Element names not listed in a Case are skipped without error.
        ''' </summary>
        Private Sub nintei_kenchiku_jikou(ByVal dataNode As System.Xml.XmlElement)
            ' Children are handled in document order, so if a name appears twice, SetValue is
            ' called for each occurrence and the later one is called last.
            For Each current As System.Xml.XmlElement In dataNode
                Select Case current.Name
                    Case "chimei_chiban"
                        ' The four address parts map one-to-one, in numeric order, onto the four
                        ' 地名 keys; a part missing from the XML leaves its key untouched.
                        For Each curr As System.Xml.XmlElement In current
                            Select Case curr.Name
                                Case "cb_address1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名都道府県, curr.InnerText)
                                Case "cb_address2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名市区郡, curr.InnerText)
                                Case "cb_address3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名区町村, curr.InnerText)
                                Case "cb_address4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.地名番地, curr.InnerText)
                            End Select
                        Next

                    Case "shikiti_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.敷地面積, current.InnerText)
                    Case "kenchiku_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.建築面積, current.InnerText)
                    Case "nobe_m"
                        _document.Overview.SetValue(DocumentOverviewKeys.延べ面積, current.InnerText)
                    Case "ken"
                    Case "kubun_syoyuu"
                        ' Only "1" sets 単独 and only "0" sets 共有 to "1", as the page stores them. Any
                        ' other value, including an empty one, clears both.
                        _document.Overview.SetValue(DocumentOverviewKeys.敷地面積単独, If(current.InnerText = "1", "1", ""))
                        _document.Overview.SetValue(DocumentOverviewKeys.敷地面積共有, If(current.InnerText = "0", "1", ""))

                    Case "jyuko_kodate"
                        ' Up to five floor rows are read, each a ko_kaiN and ko_menN pair stored
                        ' to 階N and 面積N; a sixth row such as ko_kai6 matches no case and is
                        ' dropped.
                        For Each curr As System.Xml.XmlElement In current
                            Select Case curr.Name
                                Case "ko_kai1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.階1, curr.InnerText)
                                Case "ko_men1"
                                    _document.Overview.SetValue(DocumentOverviewKeys.面積1, curr.InnerText)
                                Case "ko_kai2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.階2, curr.InnerText)
                                Case "ko_men2"
                                    _document.Overview.SetValue(DocumentOverviewKeys.面積2, curr.InnerText)
                                Case "ko_kai3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.階3, curr.InnerText)
                                Case "ko_men3"
                                    _document.Overview.SetValue(DocumentOverviewKeys.面積3, curr.InnerText)
                                Case "ko_kai4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.階4, curr.InnerText)
                                Case "ko_men4"
                                    _document.Overview.SetValue(DocumentOverviewKeys.面積4, curr.InnerText)
                                Case "ko_kai5"
                                    _document.Overview.SetValue(DocumentOverviewKeys.階5, curr.InnerText)
                                Case "ko_men5"
                                    _document.Overview.SetValue(DocumentOverviewKeys.面積5, curr.InnerText)

                            End Select
                        Next
                    Case "jyuko_all"
                        _document.Overview.SetValue(DocumentOverviewKeys.建物全体, current.InnerText)
                    Case "kosuu"
                        _document.Overview.SetValue(DocumentOverviewKeys.評価対象住戸, current.InnerText)
                    Case "max_takasa"
                        _document.Overview.SetValue(DocumentOverviewKeys.最高の高さ, current.InnerText)
                    Case "noki_takasa"
                        _document.Overview.SetValue(DocumentOverviewKeys.最高の軒の高さ, current.InnerText)
                    Case "floor"
                        _document.Overview.SetValue(DocumentOverviewKeys.地上, current.InnerText)
                    Case "basement"
                        _document.Overview.SetValue(DocumentOverviewKeys.地下, current.InnerText)
                    Case "kouzuo"
                        ' An empty value skips the whole block, so neither 構造 nor 構造入力 is written
                        ' and whatever the document already held stays.
                        If current.InnerText.Length > 0 Then
                            Dim hit As Boolean = False
                            ' Linear search of the fixed construction list by display text;
                            ' because of Option Compare Text the match ignores case, so a value
                            ' differing from a list entry only in letter case still counts as a
                            ' hit.
                            For Each xDatum As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.ConstructionDetailTypes, Belsara.FixedDataObjects.ConstructionDetailTypeKeys) In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
                                If xDatum.Text = current.InnerText Then
                                    hit = True
                                    Exit For
                                End If
                            Next
                            ' A text found in the list is stored under 構造 and any other text under
                            ' 構造入力. Only one of the two is written per element and the other is
                            ' not cleared, so an earlier value there survives the import.
                            If hit Then
                                _document.Overview.SetValue(DocumentOverviewKeys.構造, current.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.構造入力, current.InnerText)
                            End If
                        End If
                    Case "kouzuo_s"
                        ' Same lookup and empty-value rule as kouzuo, but the results go to 一部 or
                        ' 一部入力.
                        If current.InnerText.Length > 0 Then
                            Dim hit As Boolean = False
                            For Each xDatum As Belsara.BaseCollections.DataFixedKeyObjectItem(Of Belsara.FixedDataObjects.ConstructionDetailTypes, Belsara.FixedDataObjects.ConstructionDetailTypeKeys) In Belsara.FixedDataObjects.FixedDatas.ConstructionDetailTypes
                                If xDatum.Text = current.InnerText Then
                                    hit = True
                                    Exit For
                                End If
                            Next
                            If hit Then
                                _document.Overview.SetValue(DocumentOverviewKeys.一部, current.InnerText)
                            Else
                                _document.Overview.SetValue(DocumentOverviewKeys.一部入力, current.InnerText)
                            End If
                        End If
                    Case "kakunin_tokurei"
                        ' The flag fills one of two key pairs in TemplateLongTerm, chosen by
                        ' IsOnAndAfterH28_0401. "0" sets 無 True and 有 False, and "1" does the
                        ' reverse, so the pair never ends up with both set by this code. Any other
                        ' value, empty included, changes neither pair. Only the selected pair is
                        ' written, and the other keeps its prior values.
                        Select Case current.InnerText
                            Case "0"
                                If _document.Properties.IsOnAndAfterH28_0401 Then
                                    ' For example, with IsOnAndAfterH28_0401 True and the text
                                    ' "0", the h28_4_9 pair becomes 無 True and 有 False, while the
                                    ' 第二面_9 pair is left alone.
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_無, True)
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_有, False)
                                Else
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_9_確認の特例_無, True)
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_9_確認の特例_有, False)
                                End If
                            Case "1"
                                If _document.Properties.IsOnAndAfterH28_0401 Then
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_無, False)
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_h28_4_9_確認の特例_有, True)
                                Else
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_9_確認の特例_無, False)
                                    _document.TemplateLongTerm.SetValue(DocumentLongTermKeys.第二面_9_確認の特例_有, True)
                                End If
                        End Select
                End Select
            Next
        End Sub

        ''' <summary>
        ''' key is the first of a run of consecutive DocumentApplicationSummaryKeys members, and
        ''' each field is stored at key plus a fixed offset. The caller must therefore pass a base
        ''' whose following members match the layout of the chosen mode, or values land on the wrong
        ''' fields. A mode not named in any Case writes nothing. The same element names, such as
        ''' kaisya, name and tel, map to different offsets in each layout.
        ''' </summary>
        Private Sub importApplicant(ByVal dataNode As System.Xml.XmlElement, ByVal mode As CommonDataObjects.RegisteredCompany.ReferenceTypes, ByVal key As DocumentApplicationSummaryKeys)
            Select Case mode
                Case CommonDataObjects.RegisteredCompany.ReferenceTypes.申請者, CommonDataObjects.RegisteredCompany.ReferenceTypes.代理者, CommonDataObjects.RegisteredCompany.ReferenceTypes.建築主, CommonDataObjects.RegisteredCompany.ReferenceTypes.依頼者
                    ' The four modes in this Case share a ten-slot layout with offsets 0 to 9, in
                    ' the same order as the Cases below.
                    For Each current As System.Xml.XmlElement In dataNode
                        Select Case current.Name
                            Case "kaisya_kana"
                                _document.ApplicationSummary.SetValue(key + 0, current.InnerText)
                            Case "kaisya"
                                _document.ApplicationSummary.SetValue(key + 1, current.InnerText)
                            Case "name_kana"
                                _document.ApplicationSummary.SetValue(key + 2, current.InnerText)
                            Case "name"
                                _document.ApplicationSummary.SetValue(key + 3, current.InnerText)
                            Case "zip"
                                _document.ApplicationSummary.SetValue(key + 4, current.InnerText)
                            Case "address1"
                                _document.ApplicationSummary.SetValue(key + 5, current.InnerText)
                            Case "address2"
                                _document.ApplicationSummary.SetValue(key + 6, current.InnerText)
                            Case "address3"
                                _document.ApplicationSummary.SetValue(key + 7, current.InnerText)
                            Case "address4"
                                _document.ApplicationSummary.SetValue(key + 8, current.InnerText)
                            Case "tel"
                                _document.ApplicationSummary.SetValue(key + 9, current.InnerText)
                        End Select
                    Next
                Case CommonDataObjects.RegisteredCompany.ReferenceTypes.設計者, CommonDataObjects.RegisteredCompany.ReferenceTypes.工事監理者
                    ' The two modes here use fourteen slots, offsets 0 to 13, and their order
                    ' differs from the Case order. The lc triple sits at 0 to 2 and the kj triple
                    ' at 5 to 7, around kaisya at 3 and name at 4. For a base member B, kj_no
                    ' lands on B+7 and tel on B+13.
                    For Each current As System.Xml.XmlElement In dataNode
                        Select Case current.Name
                            Case "lc_class"
                                _document.ApplicationSummary.SetValue(key + 0, current.InnerText)
                            Case "lc_reg"
                                _document.ApplicationSummary.SetValue(key + 1, current.InnerText)
                            Case "lc_no"
                                _document.ApplicationSummary.SetValue(key + 2, current.InnerText)
                            Case "kj_class"
                                _document.ApplicationSummary.SetValue(key + 5, current.InnerText)
                            Case "kj_reg"
                                _document.ApplicationSummary.SetValue(key + 6, current.InnerText)
                            Case "kj_no"
                                _document.ApplicationSummary.SetValue(key + 7, current.InnerText)
                            Case "kaisya"
                                _document.ApplicationSummary.SetValue(key + 3, current.InnerText)
                            Case "name"
                                _document.ApplicationSummary.SetValue(key + 4, current.InnerText)
                            Case "zip"
                                _document.ApplicationSummary.SetValue(key + 8, current.InnerText)
                            Case "address1"
                                _document.ApplicationSummary.SetValue(key + 9, current.InnerText)
                            Case "address2"
                                _document.ApplicationSummary.SetValue(key + 10, current.InnerText)
                            Case "address3"
                                _document.ApplicationSummary.SetValue(key + 11, current.InnerText)
                            Case "address4"
                                _document.ApplicationSummary.SetValue(key + 12, current.InnerText)
                            Case "tel"
                                _document.ApplicationSummary.SetValue(key + 13, current.InnerText)
                        End Select
                    Next
                Case CommonDataObjects.RegisteredCompany.ReferenceTypes.工事施工者
                    ' This layout also has ten slots but puts kaisya and name first at 0 and 1,
                    ' then perm and perm_no at 2 and 3, then zip through tel at 4 to 9. No kana
                    ' element is read in this mode, so kaisya_kana and name_kana are ignored.
                    For Each current As System.Xml.XmlElement In dataNode
                        Select Case current.Name
                            Case "perm"
                                _document.ApplicationSummary.SetValue(key + 2, current.InnerText)
                            Case "perm_no"
                                _document.ApplicationSummary.SetValue(key + 3, current.InnerText)
                            Case "kaisya"
                                _document.ApplicationSummary.SetValue(key + 0, current.InnerText)
                            Case "name"
                                _document.ApplicationSummary.SetValue(key + 1, current.InnerText)
                            Case "zip"
                                _document.ApplicationSummary.SetValue(key + 4, current.InnerText)
                            Case "address1"
                                _document.ApplicationSummary.SetValue(key + 5, current.InnerText)
                            Case "address2"
                                _document.ApplicationSummary.SetValue(key + 6, current.InnerText)
                            Case "address3"
                                _document.ApplicationSummary.SetValue(key + 7, current.InnerText)
                            Case "address4"
                                _document.ApplicationSummary.SetValue(key + 8, current.InnerText)
                            Case "tel"
                                _document.ApplicationSummary.SetValue(key + 9, current.InnerText)
                        End Select
                    Next
            End Select
        End Sub

    End Class
End Namespace
