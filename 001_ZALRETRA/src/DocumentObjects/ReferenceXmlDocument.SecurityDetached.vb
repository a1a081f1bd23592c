' Reads the direct children of one XML element and copies their values into the owning document's
' TemplateDesign store, making one SetValue call for each recognised child name. A single Select
' Case on the child's element name routes each child. The floor_n names pass their inner text
' through as a string under a DocumentDesignKeys entry, and the kaikou and nashi names become
' Booleans under numeric keys. The remaining listed names are matched but write nothing. Option
' Compare Text makes both the name match and the "1" test compare as text without regard to case,
' so an element named FLOOR_1 lands in the same branch as floor_1.
Option Compare Text

Imports System.Xml

Namespace DocumentObjects
    Partial Public Class ReferenceXmlDocument

#Region " private methods: 参照 "

#Region " 自己評価 "

        ''' <summary>
        ''' Nothing is returned; the only effect is the sequence of SetValue calls on
        ''' _document.TemplateDesign. dataNode must not be Nothing, because ChildNodes is read at
        ''' once. Every direct child must be an element, because the loop variable is typed
        ''' XmlElement and a text, whitespace or comment child fails that conversion. Grandchildren
        ''' are never visited.
        ''' </summary>
        Private Sub jikohyouka_bouhan_kodate(ByVal dataNode As XmlElement)
            ' Children are handled in document order. If the same name appears twice, SetValue is
            ' called twice with the same key, the later value after the earlier one.
            For Each node As XmlElement In dataNode.ChildNodes
                ' There is no Case Else, so an unlisted name is passed over silently, exactly like
                ' the names whose branches below are empty.
                Select Case node.Name

                    ' The chk and rank names of each layer end the Select without any write.
                    Case "chk_1" '1層
                    Case "rank_1_me" '1層
                    Case "floor_1"
                        ' The inner text goes in unconverted, so an empty floor_1 element stores
                        ' an empty string rather than being skipped.
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建防犯_1層_階, node.InnerText)

                    ' Layer 1's a keys run from 22410000 to 22410003 in the order all, amado,
                    ' other, nashi. Every later layer repeats the block 40 higher, with the b1
                    ' group at +11 and the c group at +21 from the layer's start.
                    Case "kaikou_all_a_1"
                        ' Only inner text exactly equal to "1" gives True; "0", "", "true", "2" or
                        ' " 1" with a leading space all give False. The If yields the integer 1 or
                        ' 0, and CBool turns 1 into True and 0 into False. When an element is
                        ' absent, no call is made, so its key keeps whatever value it held before.
                        _document.TemplateDesign.SetValue(22410000, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_a_1"
                        _document.TemplateDesign.SetValue(22410001, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_a_1"
                        _document.TemplateDesign.SetValue(22410002, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_a_1"
                        _document.TemplateDesign.SetValue(22410003, CBool(If(node.InnerText = "1", 1, 0)))

                    ' The b1 keys start at the layer base plus 11, so this method writes nothing
                    ' to 22410004 through 22410010.
                    Case "kaikou_all_b1_1"
                        _document.TemplateDesign.SetValue(22410011, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_b1_1"
                        _document.TemplateDesign.SetValue(22410012, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_b1_1"
                        _document.TemplateDesign.SetValue(22410013, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_b1_1"
                        _document.TemplateDesign.SetValue(22410014, CBool(If(node.InnerText = "1", 1, 0)))
                    ' The b2 names are matched and dropped. As a result, for layer 1 no key
                    ' between the b1 and c blocks, 22410015 through 22410020, is written here.
                    Case "kaikou_all_b2_1", "kaikou_amado_b2_1", "kaikou_other_b2_1", "nashi_b2_1" '1層

                    ' The c keys start at the layer base plus 21, keeping the same all, amado,
                    ' other, nashi order.
                    Case "kaikou_all_c_1"
                        _document.TemplateDesign.SetValue(22410021, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_c_1"
                        _document.TemplateDesign.SetValue(22410022, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_c_1"
                        _document.TemplateDesign.SetValue(22410023, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_c_1"
                        _document.TemplateDesign.SetValue(22410024, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "chk_2" '2層
                    Case "rank_1_me" '2層
                    Case "floor_2"
                        ' This uses the same pass-through as floor_1, under the layer 2 key.
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建防犯_2層_階, node.InnerText)

                    Case "kaikou_all_a_2"
                        ' Layer 2 starts at 22410040, which is 40 above layer 1, and all its group
                        ' offsets match layer 1.
                        _document.TemplateDesign.SetValue(22410040, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_a_2"
                        _document.TemplateDesign.SetValue(22410041, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_a_2"
                        _document.TemplateDesign.SetValue(22410042, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_a_2"
                        _document.TemplateDesign.SetValue(22410043, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "kaikou_all_b1_2"
                        _document.TemplateDesign.SetValue(22410051, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_b1_2"
                        _document.TemplateDesign.SetValue(22410052, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_b1_2"
                        _document.TemplateDesign.SetValue(22410053, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_b1_2"
                        _document.TemplateDesign.SetValue(22410054, CBool(If(node.InnerText = "1", 1, 0)))
                    ' These are the layer 2 b2 names, ignored like those of layer 1.
                    Case "kaikou_all_b2_2", "kaikou_amado_b2_2", "kaikou_other_b2_2", "nashi_b2_2"

                    Case "kaikou_all_c_2"
                        _document.TemplateDesign.SetValue(22410061, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_c_2"
                        _document.TemplateDesign.SetValue(22410062, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_c_2"
                        _document.TemplateDesign.SetValue(22410063, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_c_2"
                        _document.TemplateDesign.SetValue(22410064, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "chk_3" '3層
                    Case "rank_1_me" '3層
                    Case "floor_3"
                        ' This is the floor text for layer 3, stored unconverted.
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建防犯_3層_階, node.InnerText)

                    Case "kaikou_all_a_3"
                        ' Layer 3 starts at 22410000 + 2 × 40 = 22410080.
                        _document.TemplateDesign.SetValue(22410080, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_a_3"
                        _document.TemplateDesign.SetValue(22410081, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_a_3"
                        _document.TemplateDesign.SetValue(22410082, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_a_3"
                        _document.TemplateDesign.SetValue(22410083, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "kaikou_all_b1_3"
                        _document.TemplateDesign.SetValue(22410091, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_b1_3"
                        _document.TemplateDesign.SetValue(22410092, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_b1_3"
                        _document.TemplateDesign.SetValue(22410093, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_b1_3"
                        _document.TemplateDesign.SetValue(22410094, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_all_b2_3", "kaikou_amado_b2_3", "kaikou_other_b2_3", "nashi_b2_3"

                    Case "kaikou_all_c_3"
                        _document.TemplateDesign.SetValue(22410101, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_c_3"
                        _document.TemplateDesign.SetValue(22410102, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_c_3"
                        ' Worked example: kaikou_other_c_3 gives 22410000 + 2 × 40 for layer 3,
                        ' plus 21 for the c group, plus 2 for "other", which is 22410103.
                        _document.TemplateDesign.SetValue(22410103, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_c_3"
                        _document.TemplateDesign.SetValue(22410104, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "chk_4" '4層
                    Case "rank_1_me" '4層
                    Case "floor_4"
                        ' This is the floor text for layer 4, stored unconverted.
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建防犯_4層_階, node.InnerText)

                    Case "kaikou_all_a_4"
                        ' Layer 4 starts at 22410000 + 3 × 40 = 22410120, so its b1 block begins
                        ' at 22410131 and its c block at 22410141.
                        _document.TemplateDesign.SetValue(22410120, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_a_4"
                        _document.TemplateDesign.SetValue(22410121, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_a_4"
                        _document.TemplateDesign.SetValue(22410122, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_a_4"
                        _document.TemplateDesign.SetValue(22410123, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "kaikou_all_b1_4"
                        _document.TemplateDesign.SetValue(22410131, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_b1_4"
                        _document.TemplateDesign.SetValue(22410132, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_b1_4"
                        _document.TemplateDesign.SetValue(22410133, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_b1_4"
                        _document.TemplateDesign.SetValue(22410134, CBool(If(node.InnerText = "1", 1, 0)))
                    ' These are the layer 4 b2 names, matched and ignored.
                    Case "kaikou_all_b2_4", "kaikou_amado_b2_4", "kaikou_other_b2_4", "nashi_b2_4"

                    Case "kaikou_all_c_4"
                        _document.TemplateDesign.SetValue(22410141, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_c_4"
                        _document.TemplateDesign.SetValue(22410142, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_c_4"
                        _document.TemplateDesign.SetValue(22410143, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_c_4"
                        _document.TemplateDesign.SetValue(22410144, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "chk_5" '5層
                    Case "rank_1_me" '5層
                    Case "floor_5"
                        ' This is the floor text for layer 5, stored unconverted; the five floor
                        ' branches are the only ones here that store text instead of a Boolean.
                        _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建防犯_5層_階, node.InnerText)

                    Case "kaikou_all_a_5"
                        ' Layer 5 starts at 22410000 + 4 × 40 = 22410160, the last block this
                        ' method writes.
                        _document.TemplateDesign.SetValue(22410160, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_a_5"
                        _document.TemplateDesign.SetValue(22410161, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_a_5"
                        _document.TemplateDesign.SetValue(22410162, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_a_5"
                        _document.TemplateDesign.SetValue(22410163, CBool(If(node.InnerText = "1", 1, 0)))

                    Case "kaikou_all_b1_5"
                        _document.TemplateDesign.SetValue(22410171, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_b1_5"
                        _document.TemplateDesign.SetValue(22410172, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_b1_5"
                        _document.TemplateDesign.SetValue(22410173, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_b1_5"
                        _document.TemplateDesign.SetValue(22410174, CBool(If(node.InnerText = "1", 1, 0)))
                    ' These are the layer 5 b2 names, matched and ignored like those of every
                    ' other layer.
                    Case "kaikou_all_b2_5", "kaikou_amado_b2_5", "kaikou_other_b2_5", "nashi_b2_5"

                    Case "kaikou_all_c_5"
                        ' The layer 5 c block runs from 22410181 to 22410184.
                        _document.TemplateDesign.SetValue(22410181, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_amado_c_5"
                        _document.TemplateDesign.SetValue(22410182, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "kaikou_other_c_5"
                        _document.TemplateDesign.SetValue(22410183, CBool(If(node.InnerText = "1", 1, 0)))
                    Case "nashi_c_5"
                        ' nashi_c_5 gives the highest key written, 22410184. Across the five
                        ' layers, with twelve Boolean names each, the method can set 60 Boolean
                        ' keys and 5 floor strings.
                        _document.TemplateDesign.SetValue(22410184, CBool(If(node.InnerText = "1", 1, 0)))

                End Select
            Next
        End Sub

#End Region

#End Region

    End Class

End Namespace
