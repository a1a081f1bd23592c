' Writes two fixed-shape subtrees into an output XmlDocument, taking their values from the shared
' _document object. selfSecurity appends a "bouhan" element that holds five per-layer blocks
' filled from TemplateDesign. selfUnitOld appends a "koureisya" element that holds two ranks read
' from Mearsurement. Both methods receive the parent groupNode from their caller and build only
' beneath it. Every element is created through XmlTools.AppendElement with the same trailing True
' argument, and every value is written as a string: booleans as "1" or "0", integers as decimal
' text, and some slots as fixed empty or "0" literals.
Imports System.Xml
Imports System.Xml.XPath
Imports Belnedex.ExcelLateBinding
Imports Belnedex.Parsley
Imports Belnedex.OXD
Imports Belsara.Utilitys
Imports System.Xml.Serialization

Namespace DocumentObjects

    Partial Public Class OutputXmlDocument

#Region "自己投函用XML"

        ''' <summary>
        ''' Builds the bouhan block in five identical sections, one for each layer number n from 1
        ''' to 5. Each section appends chk_n, rank_n_me and floor_n, then sixteen flag slots in four
        ''' groups (a, b1, b2 and c) of four slots each: kaikou_all, kaikou_amado, kaikou_other and
        ''' nashi. That makes nineteen elements per layer and ninety-five in all. Only floor_n and
        ''' the a, b1 and c groups read design values. The b2 slots, chk_n and rank_n_me are
        ''' constants, so a layer with no design data still produces the full set of element names.
        ''' </summary>
        Private Sub selfSecurity(ByVal groupNode As XmlElement)
            ' These are reused scratch variables: value carries each text slot and flag carries
            ' each boolean read. Both are assigned again right before every use, so no section
            ' depends on what the previous one left in them.
            Dim shieldParentNode As XmlElement = Nothing
            Dim value As String = ""
            Dim flag As Boolean = False

            ' Every later element in this method becomes a child of this node and is appended in
            ' statement order. The sequence of children in the output therefore follows the order
            ' of the code, and moving a block of statements moves its elements in the XML.
            shieldParentNode = XmlTools.AppendElement(groupNode, "bouhan")
            '1層
            value = ""
            ' chk_1 is always written with empty text, and no design key feeds it.
            XmlTools.AppendElement(shieldParentNode, "chk_1", value, True)

            ' rank_1_me is a fixed "0" regardless of the design values read below.
            value = "0"
            XmlTools.AppendElement(shieldParentNode, "rank_1_me", value, True)

            ' floor_1 receives whatever string GetValue returns for this layer's floor key, with
            ' no conversion or defaulting in this method.
            value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建防犯_1層_階)
            XmlTools.AppendElement(shieldParentNode, "floor_1", value, True)

            ' Each boolean key becomes "1" when GetBoolValue returns True and "0" otherwise. For
            ' example, True for 戸建防犯_1層_a_侵入防止 writes kaikou_all_a_1 as "1", and False writes "0".
            ' These slots are never left empty.
            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_a_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_a_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_a_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_a_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_a_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_a_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_a_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_a_1", If(flag, "1", "0"), True)

            ' The b keys feed the b1 slots. Their element names put b1 before the layer suffix, so
            ' layer 1 gives kaikou_all_b1_1 while the key itself has only _b_.
            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_b_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b1_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_b_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b1_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_b_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b1_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_b_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_b1_1", If(flag, "1", "0"), True)

            ' No design key feeds the b2 slots, so they are always empty. The a, b1 and c slots
            ' always hold "1" or "0", which means an empty b2 slot can be told apart from a False
            ' flag in the output.
            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b2_1", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b2_1", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b2_1", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "nashi_b2_1", value, True)

            ' The c group follows the same pattern as the a group: one boolean key per slot, with
            ' element names ending in _c_1.
            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_c_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_c_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_c_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_c_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_c_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_c_1", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_1層_c_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_c_1", If(flag, "1", "0"), True)

            '2層
            value = ""
            ' Layer 2 repeats layer 1 exactly, using suffix _2 and the 2層 keys. A change to one
            ' layer's layout must be made in all five sections, or the layers will stop sharing
            ' the same element set.
            XmlTools.AppendElement(shieldParentNode, "chk_2", value, True)

            value = "0"
            XmlTools.AppendElement(shieldParentNode, "rank_2_me", value, True)

            ' Layer 2 reads its floor from its own key, so floor_1 and floor_2 are filled
            ' independently of each other.
            value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建防犯_2層_階)
            XmlTools.AppendElement(shieldParentNode, "floor_2", value, True)

            ' The same True to "1", False to "0" mapping applies here. For example, False for
            ' 戸建防犯_2層_a_侵入防止 writes kaikou_all_a_2 as "0".
            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_a_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_a_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_a_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_a_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_a_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_a_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_a_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_a_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_b_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b1_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_b_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b1_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_b_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b1_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_b_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_b1_2", If(flag, "1", "0"), True)

            ' As in layer 1, the four b2 slots of layer 2 are written empty.
            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b2_2", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b2_2", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b2_2", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "nashi_b2_2", value, True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_c_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_c_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_c_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_c_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_c_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_c_2", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_2層_c_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_c_2", If(flag, "1", "0"), True)

            '3層
            value = ""
            ' Layer 3 uses the same nineteen elements, with suffix _3 and the 3層 keys.
            XmlTools.AppendElement(shieldParentNode, "chk_3", value, True)

            value = "0"
            XmlTools.AppendElement(shieldParentNode, "rank_3_me", value, True)

            ' floor_3 passes through the string from GetValue unchanged, just like the floors of
            ' the other layers.
            value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建防犯_3層_階)
            XmlTools.AppendElement(shieldParentNode, "floor_3", value, True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_a_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_a_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_a_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_a_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_a_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_a_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_a_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_a_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_b_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b1_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_b_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b1_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_b_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b1_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_b_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_b1_3", If(flag, "1", "0"), True)

            ' The b2 slots of layer 3 stay empty, keeping the same shape as the other layers.
            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b2_3", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b2_3", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b2_3", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "nashi_b2_3", value, True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_c_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_c_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_c_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_c_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_c_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_c_3", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_3層_c_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_c_3", If(flag, "1", "0"), True)

            '4層
            value = ""
            ' Layer 4 uses the same layout again, with suffix _4 and the 4層 keys.
            XmlTools.AppendElement(shieldParentNode, "chk_4", value, True)

            value = "0"
            XmlTools.AppendElement(shieldParentNode, "rank_4_me", value, True)

            value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建防犯_4層_階)
            XmlTools.AppendElement(shieldParentNode, "floor_4", value, True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_a_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_a_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_a_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_a_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_a_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_a_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_a_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_a_4", If(flag, "1", "0"), True)

            ' The b1 slots of layer 4 read the 4層 b keys, one boolean per slot.
            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_b_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b1_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_b_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b1_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_b_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b1_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_b_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_b1_4", If(flag, "1", "0"), True)

            ' The b2 slots of layer 4 are constant empty strings.
            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b2_4", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b2_4", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b2_4", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "nashi_b2_4", value, True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_c_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_c_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_c_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_c_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_c_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_c_4", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_4層_c_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_c_4", If(flag, "1", "0"), True)

            '5層
            value = ""
            ' Layer 5 is the last section. The layers are written out by hand rather than in a
            ' loop, so adding a sixth layer would mean adding another full section plus the
            ' matching DocumentDesignKeys members.
            XmlTools.AppendElement(shieldParentNode, "chk_5", value, True)

            value = "0"
            XmlTools.AppendElement(shieldParentNode, "rank_5_me", value, True)

            ' floor_5 comes from the 5層 floor key without conversion.
            value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建防犯_5層_階)
            XmlTools.AppendElement(shieldParentNode, "floor_5", value, True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_a_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_a_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_a_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_a_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_a_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_a_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_a_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_a_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_b_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b1_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_b_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b1_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_b_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b1_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_b_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_b1_5", If(flag, "1", "0"), True)

            ' The b2 slots of layer 5 are empty, as in every layer above.
            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_b2_5", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_b2_5", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_b2_5", value, True)

            value = ""
            XmlTools.AppendElement(shieldParentNode, "nashi_b2_5", value, True)

            ' The c slots of layer 5 use the same "1"/"0" mapping as every other boolean slot.
            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_c_侵入防止)
            XmlTools.AppendElement(shieldParentNode, "kaikou_all_c_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_c_雨戸等)
            XmlTools.AppendElement(shieldParentNode, "kaikou_amado_c_5", If(flag, "1", "0"), True)

            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_c_その他)
            XmlTools.AppendElement(shieldParentNode, "kaikou_other_c_5", If(flag, "1", "0"), True)

            ' nashi_c_5 is the final child of bouhan. The method returns nothing, and
            ' shieldParentNode stays attached under groupNode.
            flag = _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建防犯_5層_c_開口部無し)
            XmlTools.AppendElement(shieldParentNode, "nashi_c_5", If(flag, "1", "0"), True)
        End Sub

        ''' <summary>
        ''' Appends a koureisya element containing RANK9_1 and then RANK9_2, each converted from an
        ''' Integer read off Mearsurement. In both, -1 becomes empty text; RANK9_2 additionally maps
        ''' 91 to "0".
        ''' </summary>
        Private Sub selfUnitOld(ByVal groupNode As XmlElement)
            ' temp starts at -1, the same value that the conversions below turn into an empty
            ' string.
            Dim temp As Integer = -1
            Dim value As String = ""

            ' Both rank elements are children of this node, with RANK9_1 appended first.
            Dim reformParentNode As XmlElement = XmlTools.AppendElement(groupNode, "koureisya")

            temp = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_1)
            ' Any value other than -1 is written as its decimal text: 0 gives "0" and 3 gives "3".
            ' Only -1 gives an empty element.
            value = If(temp = -1, "", temp.ToString)
            XmlTools.AppendElement(reformParentNode, "RANK9_1", value, True)

            temp = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_2)
            ' This is a two-step mapping. The first step turns 91 into "0" and anything else into
            ' its decimal text. The second step overrides -1 with empty text. Traces: 91 gives
            ' "0", -1 gives "", and 2 gives "2". The two steps cannot conflict, because no value
            ' matches both 91 and -1.
            value = If(temp = 91, "0", temp.ToString)
            value = If(temp = -1, "", value)
            ' Unlike RANK9_1, a value of 91 never reaches the XML here as "91".
            XmlTools.AppendElement(reformParentNode, "RANK9_2", value, True)

        End Sub
#End Region
    End Class
End Namespace
