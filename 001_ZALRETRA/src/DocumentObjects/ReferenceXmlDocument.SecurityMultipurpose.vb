Option Compare Text

Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

    ''' <summary>
    ''' Copies one crime-prevention block into the template design values, one child element at a
    ''' time. The result depends only on each child's name and text, not on the order of the
    ''' children. The suffix _1 fills the entrance-floor (建物出入口階住戸) keys. The suffixes _2 to _5 fill
    ''' the 出入口階以外住戸 keys.
    ''' </summary>
    Private Sub jikohyouka_bouhan_heiyo(ByVal dataNode As System.Xml.XmlElement)

        ' Every child of dataNode must be an XmlElement. For Each casts each node to that type, so
        ' a comment, text or whitespace child throws InvalidCastException before any later
        ' children are read.
        For Each colNode As System.Xml.XmlElement In dataNode.ChildNodes
            ' Option Compare Text makes these Case labels match names without regard to case, so
            ' "CHK_1" goes to the same branch as "chk_1". A name with no matching Case is skipped
            ' silently. If the same name appears twice, SetValue is called once for each copy.
            Select Case colNode.Name
                ' Every branch writes into Me._document.TemplateDesign, the same document object
                ' the class's other import methods fill. A key is written only when its element is
                ' present, so a key whose element is absent keeps whatever value it held before
                ' this call. Checkbox branches pass SetValue a Boolean, while the floor branches
                ' pass the element's text as a String.
                Case "chk_1"
                    ' A checkbox counts as ticked only when its text is exactly "1". "0", "true",
                    ' " 1" and an empty element all give False, and no value raises an error.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_全て, If(colNode.InnerText = "1", True, False))
                ' rank_1_me lands in this empty branch, so the element is recognized and ignored
                ' rather than stored anywhere in the design values.
                Case "rank_1_me"
                Case "floor_1"
                    ' The floor number is stored as the raw element text. It is not parsed or
                    ' range-checked, so whatever the source holds, such as "2" or "2F", goes into
                    ' the design value unchanged.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_階, colNode.InnerText)
                ' The a columns record the 該当 side: kaikou_all, kaikou_amado and kaikou_other tick
                ' 全て, 雨戸など and その他 in turn. For example, <kaikou_amado_a_1>1</kaikou_amado_a_1>
                ' sets 1層_該当_雨戸など to True and leaves the other two keys untouched.
                Case "kaikou_all_a_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_a_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_a_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_該当_その他, If(colNode.InnerText = "1", True, False))

                ' nashi_a_1 fills 非該当_全て on its own, apart from the three 該当 boxes above. Nothing
                ' here stops a 該当 box and 非該当 from both being True when the source ticks both.
                Case "nashi_a_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_非該当_全て, If(colNode.InnerText = "1", True, False))
                ' For suffix _1 the b1 columns fill the 20掛1 keys. Their names have no 該当 segment,
                ' unlike the 20掛1 keys written for suffix _2.
                Case "kaikou_all_b1_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛1_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b1_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛1_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b1_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛1_その他, If(colNode.InnerText = "1", True, False))
                ' nashi_b1_1 writes 20掛1_非該当, the counterpart of the three b1 boxes just above.
                Case "nashi_b1_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛1_非該当, If(colNode.InnerText = "1", True, False))
                ' Under suffix _1 the four b2 names fall into empty branches. Their elements are
                ' accepted but nothing is written, and this group's 20掛2 keys are filled from the
                ' c columns below.
                Case "kaikou_all_b2_1"
                Case "kaikou_amado_b2_1"
                Case "kaikou_other_b2_1"
                Case "nashi_b2_1"
                Case "kaikou_all_c_1"
                    ' Under suffix _1, the c columns fill the 20掛2 keys. Under suffixes _2 to _5,
                    ' the b2 columns fill 20掛2 and the c columns fill the ドア keys. Keep this
                    ' mapping in mind when copying a branch from one group to another.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛2_全て, If(colNode.InnerText = "1", True, False))
                ' Worked case: <kaikou_amado_c_1>0</kaikou_amado_c_1> writes False to
                ' 1層_20掛2_雨戸など. The key is still written, so a False from the source replaces an
                ' earlier True.
                Case "kaikou_amado_c_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛2_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_c_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛2_その他, If(colNode.InnerText = "1", True, False))
                ' nashi_c_1 is the last _1 name. No branch after it writes any 建物出入口階住戸 key.
                Case "nashi_c_1"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_20掛2_非該当, If(colNode.InnerText = "1", True, False))

                ' From here the suffix picks the layer for the 出入口階以外住戸 keys: suffix n writes to
                ' layer n - 1. For example, _2 writes 1層 and _5 writes 4層.
                Case "chk_2"
                    ' chk_2 sets the overall 全て box for the first non-entrance layer. It is
                    ' written on its own, so ticking it changes none of the per-column keys below.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_全て, If(colNode.InnerText = "1", True, False))
                Case "rank_1_me"
                Case "floor_2"
                    ' Same rule as floor_1: the text is stored unparsed, for the first
                    ' non-entrance layer.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_階, colNode.InnerText)
                ' The _2 to _5 groups share one column layout (a, b1, b2, c and nashi). Apart from
                ' the 20掛1 key names, they differ only in the layer number inside each key.
                Case "kaikou_all_a_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_a_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_a_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_a_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_非該当_全て, If(colNode.InnerText = "1", True, False))
                ' In the _2 group the b1 keys carry a 該当 segment, as in 20掛1_該当_全て. The _3 to _5
                ' groups use 20掛1_全て without it. A branch copied between groups must keep the key
                ' name of its target group.
                Case "kaikou_all_b1_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛1_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b1_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛1_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b1_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛1_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b1_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛1_非該当, If(colNode.InnerText = "1", True, False))
                ' Here the b2 columns write the 20掛2 keys. For suffix _1 those keys came from the
                ' c columns instead.
                Case "kaikou_all_b2_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛2_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b2_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛2_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b2_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛2_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b2_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_20掛2_非該当, If(colNode.InnerText = "1", True, False))
                Case "kaikou_all_c_2"
                    ' For suffixes _2 to _5 the c columns fill the ドア keys. In each group the a
                    ' columns go to 該当 or 非該当 and the b1 columns go to 20掛1.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_ドア_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_c_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_ドア_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_c_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_ドア_該当_その他, If(colNode.InnerText = "1", True, False))
                ' nashi_c_2 writes ドア_非該当 next to the three ドア_該当 boxes, and it is set without
                ' regard to them.
                Case "nashi_c_2"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_ドア_非該当, If(colNode.InnerText = "1", True, False))

                ' The _3 group starts here and writes every key under 2層. It has the same columns
                ' as the _2 group.
                Case "chk_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_全て, If(colNode.InnerText = "1", True, False))
                Case "rank_1_me"
                Case "floor_3"
                    ' Worked case: <floor_3>5</floor_3> stores "5" under 出入口階以外住戸_2層_階, because
                    ' suffix 3 maps to layer 2.
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_階, colNode.InnerText)
                ' kaikou_all_a_3 ticks 2層_該当_全て. The 雨戸など and その他 boxes below are separate keys,
                ' and this one sets neither of them.
                Case "kaikou_all_a_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_a_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_a_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_a_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_非該当_全て, If(colNode.InnerText = "1", True, False))
                ' Worked case: <kaikou_other_b1_3>1</kaikou_other_b1_3> sets 出入口階以外住戸_2層_20掛1_その他
                ' to True. That key has no 該当 segment, unlike its _2 counterpart.
                Case "kaikou_all_b1_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛1_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b1_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛1_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b1_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛1_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b1_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛1_非該当, If(colNode.InnerText = "1", True, False))
                ' In this group the b2 keys keep the 該当 segment (20掛2_該当_全て), so the 20掛1 and 20掛2
                ' keys of one layer follow different naming patterns.
                Case "kaikou_all_b2_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛2_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b2_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛2_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b2_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛2_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b2_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_20掛2_非該当, If(colNode.InnerText = "1", True, False))
                ' The c columns of the _3 group fill 2層_ドア, the same role they have in the _2
                ' group one layer lower.
                Case "kaikou_all_c_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_ドア_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_c_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_ドア_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_c_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_ドア_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_c_3"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_ドア_非該当, If(colNode.InnerText = "1", True, False))

                ' The _4 group writes 3層 keys with the same column layout as _3.
                Case "chk_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_全て, If(colNode.InnerText = "1", True, False))
                Case "rank_1_me"
                ' floor_4 stores its raw text as the third non-entrance layer's floor. An empty
                ' element stores an empty string rather than leaving the key unchanged.
                Case "floor_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_階, colNode.InnerText)
                Case "kaikou_all_a_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_a_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_a_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_a_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_非該当_全て, If(colNode.InnerText = "1", True, False))
                ' Worked case: <kaikou_amado_b1_4>1</kaikou_amado_b1_4> writes True to
                ' 3層_20掛1_雨戸など, and an empty <kaikou_amado_b1_4/> writes False to the same key.
                Case "kaikou_all_b1_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛1_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b1_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛1_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b1_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛1_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b1_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛1_非該当, If(colNode.InnerText = "1", True, False))
                ' b2 columns of suffix _4 write the 3層_20掛2 keys. The 該当 segment is present here
                ' as in the other groups from _2 up.
                Case "kaikou_all_b2_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛2_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b2_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛2_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b2_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛2_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b2_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_20掛2_非該当, If(colNode.InnerText = "1", True, False))
                ' kaikou_all_c_4 ticks 3層_ドア_該当_全て. Its neighbours for 雨戸など and その他 are written
                ' only by their own elements.
                Case "kaikou_all_c_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_ドア_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_c_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_ドア_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_c_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_ドア_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_c_4"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_ドア_非該当, If(colNode.InnerText = "1", True, False))

                ' The _5 group writes 4層, the highest layer any name here reaches. A suffix of _6
                ' or more matches no Case and is skipped without error.
                Case "chk_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_全て, If(colNode.InnerText = "1", True, False))
                Case "rank_1_me"
                ' floor_5 holds the fourth layer's floor text, stored unparsed like the other
                ' floor names.
                Case "floor_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_階, colNode.InnerText)
                ' Under suffix _5 the a columns map to 4層_該当 and nashi_a_5 to 4層_非該当_全て, following
                ' the same split as the lower layers.
                Case "kaikou_all_a_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_a_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_a_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_a_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_非該当_全て, If(colNode.InnerText = "1", True, False))
                ' Worked case: <kaikou_all_b1_5>1</kaikou_all_b1_5> sets 4層_20掛1_全て to True, using
                ' the name pattern of _3 and _4 without 該当.
                Case "kaikou_all_b1_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛1_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b1_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛1_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b1_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛1_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b1_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛1_非該当, If(colNode.InnerText = "1", True, False))
                ' The b2 columns of _5 fill 4層_20掛2_該当 and nashi_b2_5 fills 4層_20掛2_非該当.
                Case "kaikou_all_b2_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛2_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_b2_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛2_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_b2_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛2_該当_その他, If(colNode.InnerText = "1", True, False))
                Case "nashi_b2_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_20掛2_非該当, If(colNode.InnerText = "1", True, False))
                ' The c columns of _5 fill the 4層_ドア keys, the same c-to-ドア mapping used for
                ' suffixes _2 to _4.
                Case "kaikou_all_c_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_ドア_該当_全て, If(colNode.InnerText = "1", True, False))
                Case "kaikou_amado_c_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_ドア_該当_雨戸など, If(colNode.InnerText = "1", True, False))
                Case "kaikou_other_c_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_ドア_該当_その他, If(colNode.InnerText = "1", True, False))
                ' nashi_c_5 is the last name handled. Once every child has been visited the method
                ' returns, and no combination of values is checked across groups.
                Case "nashi_c_5"
                    Me._document.TemplateDesign.SetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_ドア_非該当, If(colNode.InnerText = "1", True, False))
            End Select
        Next
    End Sub

End Class
End Namespace
