Option Compare Text

Imports System.Xml
Imports DocumentObjects.DataInputBlanks
Imports CommonDataObjects

Namespace DocumentObjects
    Partial Public Class ReferenceXmlDocument
        ''' <summary>
        ''' 申請概要
        ''' </summary>
        ''' <param name="gyomu">業務</param>
        ''' <param name="dataNode">データノード</param>
        Private Sub shinsei_gaiyou(ByVal gyomu As Integer, ByVal dataNode As XmlElement)
            ' Reads every child of the summary node once, in document order. The loop variable is
            ' typed XmlElement, so every child must be an element. A comment or other non-element
            ' node among them fails the conversion and throws InvalidCastException, which ends the
            ' whole import.
            For Each elemB As XmlElement In (dataNode.ChildNodes)
                ' key is reset for every child. Without this, a key chosen for an earlier element
                ' could carry over into an element that the current gyomu does not map, and that
                ' element would be written under the wrong entry.
                Dim key As DocumentApplicationSummaryKeys = DocumentApplicationSummaryKeys.None
                ' Option Compare Text makes this string Select Case case-insensitive, so
                ' "SHINSEISYA" matches "shinseisya" too. A name that matches no Case is skipped
                ' without error. The same holds for the SEL_ names read under hyouka_sel.
                Select Case elemB.Name
                    ' 申請者に関する項目データインポート
                    Case "shinseisya"
                        ' gyomu 1 picks the 設計_ keys and gyomu 2 the 建設_ keys. Any other value
                        ' leaves key at None.
                        Select Case gyomu
                            ' importApplicant is not passed gyomu, so the 設計_ or 建設_ prefix of the
                            ' key chosen here is the only way the stage reaches it; picking the
                            ' wrong key would file the data under the other stage.
                            Case 1
                                ' With gyomu 1, a <shinseisya> element is matched to the 設計_申請者
                                ' block, and the whole element, with all its children, is handed
                                ' on; this method never reads anything inside it.
                                key = DocumentApplicationSummaryKeys.設計_申請者_会社名カナ
                            Case 2
                                ' With gyomu 2, the same element is matched to the 建設_申請者 block
                                ' instead, and the role argument stays ReferenceTypes.申請者 for both
                                ' stages.
                                key = DocumentApplicationSummaryKeys.建設_申請者_会社名カナ
                        End Select
                        ' importApplicant runs only when gyomu has chosen a key. The main
                        ' applicant and extras 1 to 5 all pass ReferenceTypes.申請者, so only the key
                        ' tells which block of entries is filled. Changing a key here moves the
                        ' data to another block.
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.申請者, key)
                    ' The number in the element name picks the numbered block: fuku_shinseisya_1
                    ' goes to 申請者1, and so on up to 5. A name such as fuku_shinseisya_6 matches no
                    ' Case and is skipped without error.
                    Case "fuku_shinseisya_1"
                        Select Case gyomu
                            Case 1
                                ' If the same numbered element appears twice, both copies reach
                                ' importApplicant with the same key, in document order, so the
                                ' later copy is always processed after the earlier one.
                                key = DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.申請者, key)
                    ' Each Case works only on its own element and on the fresh key, so element
                    ' order in the XML does not change the mapping: a fuku_shinseisya_2 placed
                    ' before fuku_shinseisya_1 still goes to block 2.
                    Case "fuku_shinseisya_2"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.申請者, key)
                    ' A missing numbered element simply produces no call for its block; the later
                    ' extras are not shifted down, so fuku_shinseisya_4 still fills block 4 even
                    ' when 3 is absent.
                    Case "fuku_shinseisya_3"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.申請者, key)
                    Case "fuku_shinseisya_4"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.申請者, key)
                    ' Extra 5 is the highest numbered applicant block read here; the key check
                    ' below still keeps a gyomu other than 1 or 2 away from importApplicant.
                    Case "fuku_shinseisya_5"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.申請者, key)
                    ' Each role has exactly three free-text slots, etc1 to etc3, chosen by the
                    ' name suffix; an element named with a fourth suffix matches no Case and is
                    ' dropped.
                    Case "fuku_shinseisya_etc1"
                        Select Case gyomu
                            Case 1
                                ' Under gyomu 1 the text goes to the 設計_ entry for etc1, and under
                                ' gyomu 2 to the 建設_ entry, so the same XML text lands in
                                ' different entries depending on the stage.
                                key = DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1
                        End Select
                        ' The etc entries are plain text and go straight into ApplicationSummary.
                        ' importApplicant is not used, and there is no key > 0 check here. A gyomu
                        ' other than 1 or 2 therefore reaches SetValue with key None.
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' InnerText joins the text of every descendant with no separator, so nested
                    ' markup is flattened: children <x>ab</x><y>cd</y> inside this element are
                    ' stored as "abcd".
                    Case "fuku_shinseisya_etc2"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等2
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等2
                        End Select
                        ' The text is passed through as it stands. Leading or trailing spaces and
                        ' line breaks inside the element are kept, because nothing in this method
                        ' trims them.
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' An empty etc element still reaches SetValue, with "" as its value, because
                    ' the call is made whatever the text is.
                    Case "fuku_shinseisya_etc3"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' 代理者に関項目するデータインポート
                    Case "dairisya"
                        ' Only the single dairisya name is recognised for agents; an element such
                        ' as fuku_dairisya_1 matches no Case and is ignored.
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_代理者_会社名カナ
                            Case 2
                                ' As for applicants, the key handed on for an agent is the 会社名カナ
                                ' entry of its block, and ReferenceTypes.代理者 names the role.
                                key = DocumentApplicationSummaryKeys.建設_代理者_会社名カナ
                        End Select
                        ' There is a single agent element. No numbered extras and no etc entries
                        ' are read for agents.
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.代理者, key)
                        ' 建築主に関する項目データインポート
                    Case "kenchikunushi"
                        ' Owners follow the applicant pattern. The main owner and extras 1 to 5
                        ' share ReferenceTypes.建築主 and differ only in the key.
                        Select Case gyomu
                            ' gyomu 1 selects the 設計_建築主 block and gyomu 2 the 建設_建築主 block,
                            ' mirroring the applicant mapping above.
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.建築主, key)
                    ' Numbered owner extras map by the number in the name, 1 to 5, to 建築主1 through
                    ' 建築主5. They use their own keys, apart from the applicant extras with the same
                    ' number.
                    Case "fuku_kenchikunushi_1"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.建築主, key)
                    Case "fuku_kenchikunushi_2"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.建築主, key)
                    Case "fuku_kenchikunushi_3"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ
                        End Select
                        ' A missing fuku_kenchikunushi_3 leaves block 3 without a call and does
                        ' not move blocks 4 or 5.
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.建築主, key)
                    Case "fuku_kenchikunushi_4"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.建築主, key)
                    Case "fuku_kenchikunushi_5"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.建築主, key)
                    ' Owner etc entries take the same path as the applicant ones: three fixed
                    ' slots, plain InnerText, and a SetValue call made whatever key was chosen.
                    Case "fuku_kenchikunushi_etc1"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    Case "fuku_kenchikunushi_etc2"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等2
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等2
                        End Select
                        ' Two fuku_kenchikunushi_etc2 elements both write to the same key in
                        ' document order, so the second call is always the last one made for that
                        ' entry.
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    Case "fuku_kenchikunushi_etc3"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' 設計者に関する項目データインポート
                    Case "sekkeisya"
                        ' Designers map keys under both gyomu 1 and 2, unlike the 工事監理者 and 工事施工者
                        ' roles further down, which map keys only for gyomu 2.
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者_建築士資格
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者_建築士資格
                        End Select
                        ' For designers, the key handed to importApplicant is the 建築士資格 entry, not
                        ' a 会社名カナ entry as for applicants, agents and owners.
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.設計者, key)
                    ' Numbered designer extras 1 to 5 follow the same rule of number in the name
                    ' to numbered block. Each hands its 建築士資格 key and ReferenceTypes.設計者 to
                    ' importApplicant.
                    Case "fuku_sekkeisya_1"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者1_建築士資格
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者1_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.設計者, key)
                    Case "fuku_sekkeisya_2"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者2_建築士資格
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者2_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.設計者, key)
                    Case "fuku_sekkeisya_3"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者3_建築士資格
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者3_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.設計者, key)
                    Case "fuku_sekkeisya_4"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者4_建築士資格
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者4_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.設計者, key)
                    ' As with the other roles, an extra that is absent from the XML causes no
                    ' call, and the other numbered designer blocks are unaffected.
                    Case "fuku_sekkeisya_5"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者5_建築士資格
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者5_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.設計者, key)
                    ' Designer etc entries bypass importApplicant like every other etc entry and
                    ' store the element's InnerText under the chosen key.
                    Case "fuku_sekkeisya_etc1"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    Case "fuku_sekkeisya_etc2"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等2
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等2
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' Example: with gyomu 2, <fuku_sekkeisya_etc3>abc</fuku_sekkeisya_etc3> stores
                    ' "abc" under 建設_設計者_その他必要な事項等3.
                    Case "fuku_sekkeisya_etc3"
                        Select Case gyomu
                            Case 1
                                key = DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' 工事監理者に関する項目データインポート(建築物の場合のみ)
                    Case "koujikanrisya"
                        ' Only gyomu 2 maps a key. With gyomu 1, key stays None, importApplicant
                        ' is skipped, and the element is ignored.
                        Select Case gyomu
                            ' With gyomu 2 the key is the 建築士資格 entry, the same kind of entry the
                            ' designer Case uses, while the role passed is ReferenceTypes.工事監理者.
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事監理者, key)
                    ' The five numbered supervisor extras have only 建設_ keys, so with gyomu 1 each
                    ' of them is matched by name and then dropped by the key check.
                    Case "fuku_koujikanrisya_1"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事監理者, key)
                    Case "fuku_koujikanrisya_2"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事監理者, key)
                    Case "fuku_koujikanrisya_3"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事監理者, key)
                    Case "fuku_koujikanrisya_4"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事監理者, key)
                    Case "fuku_koujikanrisya_5"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事監理者, key)
                    Case "fuku_koujikanrisya_etc1"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1
                        End Select
                        ' With gyomu 1, key is None here as well, but SetValue is still called
                        ' because the etc entries have no key check.
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' Under gyomu 2, the supervisor etc entries take the same path as every other
                    ' etc entry: the flattened InnerText goes straight to ApplicationSummary.
                    Case "fuku_koujikanrisya_etc2"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等2
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    Case "fuku_koujikanrisya_etc3"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' 工事施工者に関する項目データインポート
                    Case "koujisekousya"
                        ' Builders have no 設計_ keys at all. With gyomu 1, koujisekousya and all
                        ' its numbered extras skip importApplicant.
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者_会社名
                        End Select
                        ' For builders, the key handed to importApplicant is the 会社名 entry, and
                        ' only gyomu 2 maps one.
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事施工者, key)
                    ' Numbered builder extras 1 to 5 each carry their own 会社名 key, and the role
                    ' passed stays ReferenceTypes.工事施工者 for all of them.
                    Case "fuku_koujisekousya_1"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者1_会社名
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事施工者, key)
                    Case "fuku_koujisekousya_2"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者2_会社名
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事施工者, key)
                    Case "fuku_koujisekousya_3"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者3_会社名
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事施工者, key)
                    Case "fuku_koujisekousya_4"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者4_会社名
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事施工者, key)
                    Case "fuku_koujisekousya_5"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者5_会社名
                        End Select
                        If key > 0 Then importApplicant(elemB, RegisteredCompany.ReferenceTypes.工事施工者, key)
                    ' Builder etc entries, like the supervisor ones, call SetValue whatever gyomu
                    ' is, taking the element's flattened InnerText.
                    Case "fuku_koujisekousya_etc1"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    Case "fuku_koujisekousya_etc2"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等2
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    Case "fuku_koujisekousya_etc3"
                        Select Case gyomu
                            Case 2
                                key = DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3
                        End Select
                        _document.ApplicationSummary.SetValue(key, elemB.InnerText)
                    ' 選択項目
                    Case "hyouka_sel"
                        ' The same element-only rule applies to the children of hyouka_sel: any
                        ' non-element child throws on the conversion.
                        For Each elemS As XmlElement In elemB.ChildNodes
                            ' Only the length of the text is tested. "1", "0", "false" or a single
                            ' space all become "1", and only an element with no text becomes "".
                            ' The value written in the XML is never copied through; the stored
                            ' value is only ever "1" or "".
                            Dim val As String = If(elemS.InnerText.Length > 0, "1", "")
                            ' Seventeen names are recognised here: sixteen SEL_ items, each mapped
                            ' to the 性能表示項目 key with the same numbers (SEL_6_2 to 性能表示項目6_2, for
                            ' example), and SEL_ekijyouka, which is handled on its own. Any other
                            ' name is skipped.
                            Select Case elemS.Name
                                ' Example: <SEL_1_2>x</SEL_1_2> under gyomu 2 gives val "1", which
                                ' is written to 性能表示項目1_2 in both IndicationDesign and
                                ' IndicationConstruction.
                                Case "SEL_1_2"
                                    ' gyomu 1 fills only IndicationDesign. gyomu 2 writes the same
                                    ' val into both IndicationDesign and IndicationConstruction,
                                    ' so both stages hold the same selection. Any other gyomu
                                    ' writes nothing for the item.
                                    Select Case gyomu
                                        ' Under gyomu 1, no branch in this inner Select writes to
                                        ' IndicationConstruction, so that object keeps whatever it
                                        ' held before the call.
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_2, val)
                                        ' Design is written before Construction, and both calls
                                        ' receive the same val, so after this Case the two stages
                                        ' agree on this item.
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_2, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目1_2, val)
                                    End Select
                                Case "SEL_1_4"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_4, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_4, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目1_4, val)
                                    End Select
                                Case "SEL_1_5"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_5, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目1_5, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目1_5, val)
                                    End Select
                                ' Example: <SEL_2_1/> under gyomu 1 has empty InnerText, so val is
                                ' "" and 性能表示項目2_1 in IndicationDesign is set to "".
                                Case "SEL_2_1"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_1, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_1, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目2_1, val)
                                    End Select
                                Case "SEL_2_4"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_4, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_4, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目2_4, val)
                                    End Select
                                ' A SEL element that is absent writes nothing, while one that is
                                ' present but empty writes "". This loop treats absence and
                                ' emptiness differently.
                                Case "SEL_2_5"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_5, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_5, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目2_5, val)
                                    End Select
                                Case "SEL_2_6"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_6, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目2_6, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目2_6, val)
                                    End Select
                                ' The item numbers jump from 2_6 to 5_1 because only the listed
                                ' items have a Case; an element such as SEL_3_1 is matched by no
                                ' Case and produces no write.
                                Case "SEL_5_1"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目5_1, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目5_1, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目5_1, val)
                                    End Select
                                Case "SEL_5_2"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目5_2, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目5_2, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目5_2, val)
                                    End Select
                                Case "SEL_6_1"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目6_1, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目6_1, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目6_1, val)
                                    End Select
                                Case "SEL_6_2"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目6_2, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目6_2, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目6_2, val)
                                    End Select
                                ' Each item is independent of the others: writing 7_1 does not
                                ' touch 7_2, so a hyouka_sel with only some items leaves the rest
                                ' as they were.
                                Case "SEL_7_1"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目7_1, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目7_1, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目7_1, val)
                                    End Select
                                Case "SEL_7_2"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目7_2, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目7_2, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目7_2, val)
                                    End Select
                                Case "SEL_8_4"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目8_4, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目8_4, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目8_4, val)
                                    End Select
                                ' If hyouka_sel appears more than once, or repeats an item, every
                                ' occurrence is processed in document order, and the later write
                                ' to a key is always the last one made.
                                Case "SEL_9_1"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目9_1, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目9_1, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目9_1, val)
                                    End Select
                                Case "SEL_10_1"
                                    Select Case gyomu
                                        Case 1
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目10_1, val)
                                        Case 2
                                            _document.IndicationDesign.SetValue(DocumentIndicationKeys.性能表示項目10_1, val)
                                            _document.IndicationConstruction.SetValue(DocumentIndicationKeys.性能表示項目10_1, val)
                                    End Select
                                ' SEL_ekijyouka is the one item that chooses between two keys
                                ' rather than writing one: text present selects 液状化情報提供する, and
                                ' text absent selects 液状化情報提供しない.
                                Case "SEL_ekijyouka"
                                    Select Case gyomu
                                        Case 1
                                            ' Only one of the two liquefaction keys is written per
                                            ' element; the other keeps whatever value it already
                                            ' had. An empty val writes "" to the 液状化情報提供しない key.
                                            If val.Length > 0 Then
                                                ' Example: <SEL_ekijyouka>x</SEL_ekijyouka> under
                                                ' gyomu 1 gives val "1", so 液状化情報提供する is set to "1"
                                                ' in IndicationDesign.
                                                _document.IndicationDesign.SetValue(DocumentIndicationKeys.液状化情報提供する, val)
                                            Else
                                                ' This branch is reached only when val is "", so the
                                                ' 液状化情報提供しない key only ever receives "" from this
                                                ' method and is never set to "1" here.
                                                _document.IndicationDesign.SetValue(DocumentIndicationKeys.液状化情報提供しない, val)
                                            End If
                                        ' Under gyomu 2 this item goes to IndicationConstruction
                                        ' only. IndicationDesign is left untouched, unlike the
                                        ' SEL_ items above.
                                        Case 2
                                            ' Two SEL_ekijyouka elements, one with text and one
                                            ' empty, write to both keys in IndicationConstruction:
                                            ' 提供する gets "1" and 提供しない gets "", in the order they
                                            ' appear.
                                            If val.Length > 0 Then
                                                _document.IndicationConstruction.SetValue(DocumentIndicationKeys.液状化情報提供する, val)
                                            Else
                                                ' Under gyomu 2 an empty SEL_ekijyouka therefore
                                                ' writes "" to the Construction 提供しない key, while the
                                                ' Design copy of both liquefaction keys keeps its
                                                ' earlier value.
                                                _document.IndicationConstruction.SetValue(DocumentIndicationKeys.液状化情報提供しない, val)
                                            End If
                                    End Select
                            End Select
                        Next
                End Select
            Next
        End Sub
    End Class


End Namespace
