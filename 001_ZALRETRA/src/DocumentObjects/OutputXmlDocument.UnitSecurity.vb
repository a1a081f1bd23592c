' Builds the security section of the output XML. It adds one "bouhan" element under the group node
' it is given, then fills it with five rows of child elements. Every value is read from the shared
' _document.TemplateDesign. Each flag is written as "1" or "0", and each floor value is copied as
' the raw string from GetValue. Row 1 uses the keys for the dwelling units on the building's
' entrance floor. Rows 2 to 5 use the keys for layers 1 to 4 of the units on other floors.
' Elements are appended in the order the statements run, so the output order follows the code
' order exactly.
Imports ZALRETRA.Masters
Imports ZALRETRA.DocumentDesign
Imports ZALRETRA.Utilitys
Imports Belsara.Utilitys

Namespace DocumentObjects
Partial Public Class OutputXmlDocument

#Region "セキュリティー"
    ''' <summary>
    ''' Writes the five security rows beneath groupNode and returns nothing. Each row has 19
    ''' elements: chk, rank, floor, and four groups (a, b1, b2, c) of four flags each. That makes 95
    ''' elements under the single "bouhan" node. Each name ends in its row number, so "nashi_c_" in
    ''' row 4 becomes "nashi_c_4". The method relies on _document and its TemplateDesign being set
    ''' before it is called, because every value comes from there.
    ''' </summary>
    Private Sub selfUnitSecurity(ByVal groupNode As Xml.XmlElement)

        ' One scratch string is reused for every value. It is overwritten before each append, so a
        ' value never carries over from one element to the next. It starts empty and is reassigned
        ' throughout.
        Dim v As String = ""


        Dim beikoNode As Xml.XmlElement
        ' Every element created below becomes a child of this node, not of groupNode. A consumer
        ' therefore finds all 95 security elements under one "bouhan" parent. Rows are told apart
        ' only by the numeric suffix on each element name, not by nesting.
        beikoNode = XmlTools.AppendElement(groupNode, "bouhan")

        'row1

        XmlTools.AppendElement(beikoNode, "chk_" & 1.ToString, "1", True)
        ' The chk element just above is hard-coded to "1" for row 1, while rows 2 to 5 hard-code
        ' chk to "0". Neither depends on design data. The rank element instead reflects the
        ' floor-check flag. For example, GetBoolValue returning True gives v = "1", so "rank_1_me"
        ' is written as "1". 1.ToString yields "1", which completes the name.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_階チェック), "1", "0")
        XmlTools.AppendElement(beikoNode, "rank_" & 1.ToString & "_me", v, True)
        ' The floor value is passed through as whatever string GetValue returns, with no boolean
        ' or numeric conversion. The element "floor_1" therefore holds exactly what the design
        ' stores for that key.
        v = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_階)
        XmlTools.AppendElement(beikoNode, "floor_" & 1.ToString, v, True)
        ' Group a begins here. Every group writes four flags in the same fixed order: kaikou_all,
        ' kaikou_amado, kaikou_other, then nashi. Each flag is mapped as True to "1" and anything
        ' else to "0". Keeping this order in every group and every row keeps element positions
        ' consistent across all five rows.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_a_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_a_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_a_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分a_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_a_" & 1.ToString, v, True)
        ' Row 1 has a single b key set (区分b), and its values go to the b1-named elements. Rows 2
        ' to 5 instead have separate 区分b1 and 区分b2 keys. That is why row 1's b2 elements are
        ' handled differently below.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b1_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b1_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b1_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分b_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b1_" & 1.ToString, v, True)
        ' Row 1 has no b2 keys to read, so its four b2 elements are written with an empty string
        ' rather than "0". This keeps row 1 at the same 19 element names as the other rows. A
        ' reader of the XML will see empty text, not an unchecked "0", for kaikou_all_b2_1 through
        ' nashi_b2_1.
        v = ""
        XmlTools.AppendElement(beikoNode, "kaikou_all_b2_" & 1.ToString, v, True)
        v = ""
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b2_" & 1.ToString, v, True)
        v = ""
        XmlTools.AppendElement(beikoNode, "kaikou_other_b2_" & 1.ToString, v, True)
        v = ""
        XmlTools.AppendElement(beikoNode, "nashi_b2_" & 1.ToString, v, True)
        ' Group c for row 1 reads the entrance-floor c keys and writes the usual four flags with
        ' the suffix 1. This completes the row's 19 elements.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_c_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_c_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_c_" & 1.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_建物出入口階住戸_1層_区分c_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_c_" & 1.ToString, v, True)

        'row2


        XmlTools.AppendElement(beikoNode, "chk_" & 2.ToString, "0", True)
        ' Row 2 switches to the keys for units on floors other than the entrance floor, layer 1
        ' (1層). Its chk element above is fixed at "0". Its rank element comes from that layer's
        ' floor-check flag, so checking the layer gives "rank_2_me" = "1".
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_階チェック), "1", "0")
        XmlTools.AppendElement(beikoNode, "rank_" & 2.ToString & "_me", v, True)
        ' The layer-1 floor value is copied unchanged into "floor_2", in the same way as row 1.
        v = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_階)
        XmlTools.AppendElement(beikoNode, "floor_" & 2.ToString, v, True)
        ' Group a for row 2 follows the same four-flag pattern as row 1. Only the key prefix and
        ' the suffix 2 differ.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_a_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_a_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_a_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分a_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_a_" & 2.ToString, v, True)
        ' From row 2 onward the b group really has two parts. These b1 keys feed the b1 elements,
        ' and the next four statements read separate b2 keys. Unlike row 1, every b element in
        ' this row gets "1" or "0", never an empty string.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b1_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b1_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b1_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b1_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b1_" & 2.ToString, v, True)
        ' The b2 flags for row 2 come from the 区分b2 keys of layer 1. This is where rows 2 to 5
        ' differ from row 1, which wrote empty strings here.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b2_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b2_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b2_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分b2_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b2_" & 2.ToString, v, True)
        ' Group c closes row 2. After this point the beikoNode children for row 2 number 19, as in
        ' row 1.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_c_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_c_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_c_" & 2.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_1層_区分c_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_c_" & 2.ToString, v, True)

        'row3


        XmlTools.AppendElement(beikoNode, "chk_" & 3.ToString, "0", True)
        ' Row 3 maps to layer 2 (2層). In general row N for N from 2 to 5 reads the keys of layer
        ' N−1, so the suffix on each element name is always one more than the layer number. Anyone
        ' adding a layer must keep that offset and the 19-element shape.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_階チェック), "1", "0")
        XmlTools.AppendElement(beikoNode, "rank_" & 3.ToString & "_me", v, True)
        ' Layer 2's floor string goes into "floor_3" without conversion.
        v = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_階)
        XmlTools.AppendElement(beikoNode, "floor_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_a_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_a_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_a_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分a_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_a_" & 3.ToString, v, True)
        ' Row 3's b1 and b2 groups each read their own keys, exactly as in row 2. Only the layer
        ' in the key names and the suffix 3 change.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b1_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b1_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b1_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b1_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b1_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b2_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b2_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b2_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分b2_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b2_" & 3.ToString, v, True)
        ' Group c ends row 3. Each of its flags is written as "1" only when GetBoolValue returns
        ' True for the layer-2 c key.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_c_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_c_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_c_" & 3.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_2層_区分c_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_c_" & 3.ToString, v, True)

        'row4


        XmlTools.AppendElement(beikoNode, "chk_" & 4.ToString, "0", True)
        ' Row 4 maps to layer 3 (3層). Its chk element is again fixed at "0", and its rank element
        ' mirrors that layer's floor-check flag.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_階チェック), "1", "0")
        XmlTools.AppendElement(beikoNode, "rank_" & 4.ToString & "_me", v, True)
        ' Layer 3's floor value goes to "floor_4" as the raw string.
        v = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_階)
        XmlTools.AppendElement(beikoNode, "floor_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_a_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_a_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_a_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分a_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_a_" & 4.ToString, v, True)
        ' Row 4's b1 and b2 groups read layer-3 keys. The mapping from key to element name is the
        ' same as in rows 2 and 3, for example 区分b2_その他 to "kaikou_other_b2_4".
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b1_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b1_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b1_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b1_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b1_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b2_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b2_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b2_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分b2_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b2_" & 4.ToString, v, True)
        ' Group c finishes row 4 with the same four-flag order.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_c_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_c_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_c_" & 4.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_3層_区分c_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_c_" & 4.ToString, v, True)

        'row5

        XmlTools.AppendElement(beikoNode, "chk_" & 5.ToString, "0", True)
        ' Row 5 is the last row and maps to layer 4 (4層). No further layers are read, so any
        ' layer-5 data in the design would not reach the XML. Its rank element is "1" only when
        ' the layer-4 floor-check flag is True.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_階チェック), "1", "0")
        XmlTools.AppendElement(beikoNode, "rank_" & 5.ToString & "_me", v, True)
        ' Layer 4's floor value is written to "floor_5" unchanged.
        v = _document.TemplateDesign.GetValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_階)
        XmlTools.AppendElement(beikoNode, "floor_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_a_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_a_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_a_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分a_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_a_" & 5.ToString, v, True)
        ' Row 5's b1 and b2 groups read the layer-4 keys, keeping the same 19-element shape as
        ' every other row.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b1_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b1_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b1_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b1_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b1_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_b2_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_b2_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_b2_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分b2_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_b2_" & 5.ToString, v, True)
        ' The final group c flags end the method. Once this completes, "bouhan" holds all 95
        ' elements in the order rows 1 to 5, each row running chk, rank, floor, then groups a, b1,
        ' b2 and c.
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_侵入防止), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_all_c_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_雨戸等), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_amado_c_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_その他), "1", "0")
        XmlTools.AppendElement(beikoNode, "kaikou_other_c_" & 5.ToString, v, True)
        v = If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用防犯_出入口階以外住戸_4層_区分c_開口部無し), "1", "0")
        XmlTools.AppendElement(beikoNode, "nashi_c_" & 5.ToString, v, True)

    End Sub


#End Region


End Class
End Namespace
