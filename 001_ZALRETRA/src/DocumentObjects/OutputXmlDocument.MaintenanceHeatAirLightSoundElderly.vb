' Writes the maintenance, thermal, air, light, sound and elderly-care parts of the output XML for
' detached and mixed-use houses. Each Private Sub appends one child element under the group node
' it is given and fills its leaves from _document's measurement ranks, design-template values and
' overview data. Many ranks share one mapping: -1 becomes an empty string, several items turn 91
' into "0", and any other rank is written as its number. The _isMultipurpose flag decides which
' leaves the maintenance and air routines write. Option Compare Text makes the string Select Case
' and string comparisons in this file case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports Belsara.Utilitys
Imports ZALRETRA.Object
Imports ZALRETRA.Enum
Imports ZALRETRA

Namespace DocumentObjects
Partial Public Class OutputXmlDocument

#Region "その他(段階的必須項目)"

    '# 2016/12　段階P 追記

#Region "維持管理"

    ''' <summary>
    ''' 維持管理
    ''' </summary>
    ''' <param name="groupNode"></param>
    ''' <param name="type"></param>
    ''' <remarks>
    ''' 戸建・併用住宅構造
    ''' </remarks>
    Private Sub selfMentenance(ByVal groupNode As XmlElement,
                               Optional ByVal type As String = "")

        Dim value As String = ""
        Dim rank As Integer = 0
        Dim flagment As String = ""

        ' Every path writes into this iji_koushin element, so it exists even when type matches
        ' neither case below and gets no children.
        Dim bottomNode1 As XmlElement = XmlTools.AppendElement(groupNode, "iji_koushin")

        ' 単一用途 : タイプにかかわらず4-1を表示する
        If _isMultipurpose = False Then
            ' Single-use buildings take this branch and return early, so the type argument is
            ' ignored and only ijikanri4-1 is written.
            rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_1)
            ' A rank of -1 gives an empty element; any other rank, 91 included, is written as its
            ' number, e.g. 2 gives "2".
            value = IIf(rank = -1, "", CStr(rank))
            XmlTools.AppendElement(bottomNode1, "ijikanri4-1", value, True)
            Exit Sub
        End If

        ' Only multipurpose buildings reach this point. Under Option Compare Text the match
        ' ignores case, and any other type, including the default "", leaves iji_koushin without
        ' children.
        Select Case type
            Case "jyuutou"
                rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_2)
                ' The mapping takes two steps: the first IIf turns 91 into "0", and the second
                ' overrides it with "" when the rank is -1. So 91 gives "0", -1 gives "" and 3
                ' gives "3". IIf evaluates both branches, so CStr runs even for the sentinel
                ' values.
                value = IIf(rank = 91, "0", CStr(rank))
                value = IIf(rank = -1, "", value)

                XmlTools.AppendElement(bottomNode1, "rank4-2", value, True)
                ' rank now holds the 4-3 rank and feeds the three leaves below. RANK4_3_NASI is
                ' "1" only for 91, so -1 gives "0" here while RANK4_3 stays empty.
                rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_3)
                value = IIf(rank = 91, "1", "0")
                XmlTools.AppendElement(bottomNode1, "RANK4_3_NASI", value, True)

                ' 91 and -1 both leave RANK4_3 empty, so only RANK4_3_NASI differs between those
                ' two cases.
                value = IIf(rank = 91, "", CStr(rank))
                value = IIf(rank = -1, "", value)
                ' RANK4_3 : 等級4_3の値
                XmlTools.AppendElement(bottomNode1, "RANK4_3", value, True)

                ' Builds a five-character 0/1 string with one position per drain stack location,
                ' in the fixed order shared corridor, exterior wall, balcony, private unit area,
                ' other. For example, exterior wall and other checked gives "01001". Reordering
                ' these lines changes which position means which location.
                flagment = ""
                flagment = flagment + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用維持管理4_3_排水立管の位置_共用廊下), "1", "0")
                flagment = flagment + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用維持管理4_3_排水立管の位置_外壁面), "1", "0")
                flagment = flagment + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用維持管理4_3_排水立管の位置_バルコニー), "1", "0")
                flagment = flagment + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用維持管理4_3_排水立管の位置_住戸専用部), "1", "0")
                flagment = flagment + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.併用維持管理4_3_排水立管の位置_その他), "1", "0")

                ' RANK4_3_ICHI : 排水立管の位置
                XmlTools.AppendElement(bottomNode1, "RANK4_3_ICHI", flagment, True)
            ' The dwelling-unit type writes the 4-1 rank as the single-use path does, then sets
            ' RANK4_4_NASI to "1" and writes every 4-4 leaf present but empty.
            Case "jyuko"
                ' 住戸
                ' ※ 維持管理4-1のみ表示

                rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級4_1)
                value = IIf(rank = -1, "", CStr(rank))
                XmlTools.AppendElement(bottomNode1, "ijikanri4-1", value, True)

                XmlTools.AppendElement(bottomNode1, "RANK4_4_NASI", "1", True)

                ' Four numbered groups each carry the same four leaves, all empty strings, and two
                ' more empty 4-4 leaves follow them.
                XmlTools.AppendElement(bottomNode1, "RANK4_4_1_FLOOR", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_1_TENDAKA", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_1_BUI", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_1_NAIDAKA", "", True)

                XmlTools.AppendElement(bottomNode1, "RANK4_4_2_FLOOR", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_2_TENDAKA", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_2_BUI", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_2_NAIDAKA", "", True)

                XmlTools.AppendElement(bottomNode1, "RANK4_4_3_FLOOR", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_3_TENDAKA", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_3_BUI", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_3_NAIDAKA", "", True)

                XmlTools.AppendElement(bottomNode1, "RANK4_4_4_FLOOR", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_4_TENDAKA", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_4_BUI", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_4_NAIDAKA", "", True)

                XmlTools.AppendElement(bottomNode1, "RANK4_4_UMU", "", True)
                XmlTools.AppendElement(bottomNode1, "RANK4_4_KABEHASIRA", "", True)

        End Select

    End Sub

#End Region

#Region "温熱"

    ''' <summary>
    ''' 温熱
    ''' </summary>
    ''' <param name="groupNode"></param>
    ''' <remarks>
    ''' 戸建・併用住宅構造
    ''' </remarks>
    Private Sub selfHeat(ByVal groupNode As XmlElement)

        Dim addNode As XmlElement = Nothing
        Dim subNode1 As XmlElement = Nothing

        Dim rank As Integer = -1
        Dim value As String = ""

        ' 温熱環境地域区分
        addNode = XmlTools.AppendElement(groupNode, "onnetsu")

        ' 温熱環境地域区分
        value = _document.Overview.GetValue(DocumentOverviewKeys.温熱環境地域区分)

        ' Keeps only the first character of the region classification, e.g. "6地域" gives "6"; an
        ' empty value stays empty. Reading value.Length needs GetValue to return a string rather
        ' than Nothing.
        value = IIf(value.Length > 0, Mid(value, 1, 1), "")

        XmlTools.AppendElement(addNode, "kubun", value, True)

        ' 性能表示項目5-1
        If _document.Properties(DocumentIndicationKeys.性能表示項目5_1) = True Then
            ' 断熱

            subNode1 = XmlTools.AppendElement(addNode, "dannetsu5-1")
            ' This rank is written through GetRankName, not through the 91/-1 mapping the other
            ' routines use.
            rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_1)

            ' *** 2016/09 XML連携　問合せNo.155
            ' 性能項目5_1を記述
            value = ZALRETRAConstants.GetRankName(rank)
            XmlTools.AppendElement(subNode1, "toukyu", value, True)

            ' UA値
            Select Case _document.Overview.GetConstructionType()
                ' The UA value comes from a different design-template key depending on
                ' construction type: RC has its own key, and wood and steel share one.
                Case ConstructionTypes.RC造
                    value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用RC_5_1_UAの値を評価書に表示するの値)
                Case ConstructionTypes.木造,
                     ConstructionTypes.鉄骨造
                    value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_UAの値を評価書に表示するの値)
            End Select

            XmlTools.AppendElement(subNode1, "gaihi", value, True)

            ' ηA値
            Select Case _document.Overview.GetConstructionType()
                ' ηA follows the same construction-type split as UA and is written to reibou.
                Case ConstructionTypes.RC造
                    value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用RC_5_1_ηAの値を評価書に表示するの値)
                Case ConstructionTypes.木造,
                     ConstructionTypes.鉄骨造
                    value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用木造鉄骨_5_1_ηAの値を評価書に表示するの値)
            End Select

            XmlTools.AppendElement(subNode1, "reibou", value, True)

        End If

        ' 性能表示項目5-2
        If _document.Properties(DocumentIndicationKeys.性能表示項目5_2) = True Then
            ' toukyu always comes first under energy5-2; the leaves after it depend on the
            ' application style and on template flags.
            subNode1 = XmlTools.AppendElement(addNode, "energy5-2")
            rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級5_2)

            value = ZALRETRAConstants.GetRankName(rank)

            XmlTools.AppendElement(subNode1, "toukyu", value, True)

            ' The style is read from _root.ActiveDocument, not from _document, so the branch
            ' follows whichever document is active at call time.
            Select Case _root.ActiveDocument.Properties.ApplicationDtStyle
                ' For these H28-based styles only the design primary energy value can follow
                ' toukyu; reduction_rate and sellingelectricity are never written here.
                Case ApplicationDtStyle.省エネルギー_平成28年基準,
                     ApplicationDtStyle.省エネのみ_H28基準,
                     ApplicationDtStyle.劣化対策等級のみ_H28基準,
                     ApplicationDtStyle.断熱のみ_H28基準,
                     ApplicationDtStyle.一次エネルギーのみ_H28基準
                    If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の値を評価書に記載する) Then
                        ' A rank of 91 suppresses the energy leaf even when the flag is set; -1
                        ' does not.
                        If rank <> 91 Then
                            '# 平成28年モデル
                            ' ENERGY 
                            value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の値)
                            XmlTools.AppendElement(subNode1, "energy", value, True)
                        End If
                    End If
                ' All other styles write the energy leaf under the same conditions and may also
                ' add reduction_rate and sellingelectricity.
                Case Else
                    If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の値を評価書に記載する) Then
                        If rank <> 91 Then
                            '# 平成28年モデル
                            ' ENERGY 
                            value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の値)
                            XmlTools.AppendElement(subNode1, "energy", value, True)
                        End If
                    End If
                    If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用_5_2_設計一次エネルギー消費量の削減率を評価書に記載する) Then
                        ' The reduction rate needs a real rank, so both 91 and -1 skip it.
                        If rank <> 91 AndAlso rank <> -1 Then
                            value = ZALRETRAConstants.GetRankName(rank)
                            ' Both operands are strings, so this compares the rank name against
                            ' "6" as text, not as numbers.
                            If value >= "6" Then

                                ' REDUCTION_RATE 
                                value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用_5_2_削減率の値)
                                XmlTools.AppendElement(subNode1, "reduction_rate", value, True)
                                ' SELLINGELECTRICITY 
                                value = ""
                                ' sellingelectricity is written only together with reduction_rate:
                                ' "1" when the selling-power option is checked, "0" otherwise.
                                value = IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用_5_2_売電分を含む), "1", "0")
                                XmlTools.AppendElement(subNode1, "sellingelectricity", value, True)
                            End If
                        End If
                    End If
            End Select

        End If

    End Sub

#End Region

#Region "空気"

    ''' <summary>
    ''' 空気
    ''' </summary>
    ''' <param name="groupNode"></param>
    ''' <remarks>
    ''' 戸建・併用住宅構造
    ''' </remarks>
    Private Sub selfAir(ByVal groupNode As XmlElement)

        Dim addNode As XmlElement = Nothing
        Dim subNode1 As XmlElement = Nothing

        Dim rank As Integer = -1
        Dim value As String = ""
        Dim sGroup As String = ""

        ' 換気測定
        addNode = XmlTools.AppendElement(groupNode, "kuuki")
        ' 材料使用
        subNode1 = XmlTools.AppendElement(addNode, "horumu6-1")
        ' kenzai is a three-character 0/1 string in the order sawn lumber etc., specified
        ' materials, other materials. For example, only specified materials checked gives "010".
        sGroup = ""
        sGroup = sGroup + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_1_使用建材_製材等), "1", "0")
        sGroup = sGroup + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_1_使用建材_特定建材), "1", "0")
        sGroup = sGroup + IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_1_使用建材_その他の建材), "1", "0")

        ' 材料使用
        XmlTools.AppendElement(subNode1, "kenzai", sGroup, True)

        ' The interior-finish and ceiling-back ranks share one mapping: 91 gives "0", -1 gives "",
        ' and any other rank gives its number.
        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級6_1n)
        value = IIf(rank = 91, "0", CStr(rank))
        value = IIf(rank = -1, "", value)
        XmlTools.AppendElement(subNode1, "naisou", value, True)

        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級6_1t)
        value = IIf(rank = 91, "0", CStr(rank))
        value = IIf(rank = -1, "", value)
        XmlTools.AppendElement(subNode1, "tenjyouura", value, True)

        ' 換気計画
        subNode1 = XmlTools.AppendElement(addNode, "kanki6-2")

        ' 換気対策
        sGroup = ""
        ' Select Case True takes the first flag that is set. Mechanical ventilation ("1")
        ' therefore wins over other ("3") when both are checked, and neither gives an empty
        ' air_kanki.
        Select Case True
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_機械換気設備)
                sGroup = "1"
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他)
                sGroup = "3"
        End Select

        ' 換気対策種類(類型)
        XmlTools.AppendElement(subNode1, "air_kanki", sGroup, True)

        ' The free-text description is written only when air_kanki is "3"; otherwise
        ' air_kanki_other is empty. sGroup is reused, so this test must run before sGroup is
        ' overwritten.
        If sGroup = "3" Then
            ' その他をチェックしている場合
            sGroup = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建併用空気_6_2_換気対策_種類_その他の値)
        Else
            sGroup = ""
        End If

        ' その他入力欄
        XmlTools.AppendElement(subNode1, "air_kanki_other", sGroup, True)

        ' 該当なし
        sGroup = IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_便所_該当なし), "1", "0")

        ' Each not-applicable leaf for toilet, bath and kitchen is "1" when its box is checked and
        ' "0" otherwise.
        XmlTools.AppendElement(subNode1, "air_tl_not", sGroup, True)

        sGroup = IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_該当なし), "1", "0")
        XmlTools.AppendElement(subNode1, "air_bt_not", sGroup, True)

        sGroup = IIf(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_台所_該当なし), "1", "0")
        XmlTools.AppendElement(subNode1, "air_kc_not", sGroup, True)

        ' For each room's mechanical-ventilation and window leaf, 有 gives "1", 無 gives "0" and
        ' neither gives "". If both are checked, 有 wins because it is tested first.
        sGroup = ""
        Select Case True
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_有)
                sGroup = "1"
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_便所_機械換気設備_無)
                sGroup = "0"
        End Select
        XmlTools.AppendElement(subNode1, "air_tl_mc", sGroup, True)

        sGroup = ""
        Select Case True
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_有)
                sGroup = "1"
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_便所_換気のできる窓_無)
                sGroup = "0"
        End Select
        XmlTools.AppendElement(subNode1, "air_tl_wd", sGroup, True)

        sGroup = ""
        Select Case True
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_有)
                sGroup = "1"
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_機械換気設備_無)
                sGroup = "0"
        End Select
        XmlTools.AppendElement(subNode1, "air_bt_mc", sGroup, True)

        sGroup = ""
        Select Case True
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_有)
                sGroup = "1"
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_浴室_換気のできる窓_無)
                sGroup = "0"
        End Select
        XmlTools.AppendElement(subNode1, "air_bt_wd", sGroup, True)

        sGroup = ""
        Select Case True
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_有)
                sGroup = "1"
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_台所_機械換気設備_無)
                sGroup = "0"
        End Select
        XmlTools.AppendElement(subNode1, "air_kc_mc", sGroup, True)

        sGroup = ""
        Select Case True
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_有)
                sGroup = "1"
            Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.戸建併用空気_6_2_台所_換気のできる窓_無)
                sGroup = "0"
        End Select
        XmlTools.AppendElement(subNode1, "air_kc_wd", sGroup, True)

        ' 便所―機械換気設備
        If _isMultipurpose = False Then
            ' Single-use buildings also get six empty room leaves after the air_* leaves;
            ' multipurpose buildings do not.
            sGroup = ""
            XmlTools.AppendElement(subNode1, "tl_kikaikanki", sGroup, True)

            ' 便所―換気のできる窓
            sGroup = ""
            XmlTools.AppendElement(subNode1, "tl_kankimado", sGroup, True)

            ' 浴室―機械換気設備
            sGroup = ""
            XmlTools.AppendElement(subNode1, "bt_kikaikanki", sGroup, True)

            ' 浴室―換気のできる窓
            sGroup = ""
            XmlTools.AppendElement(subNode1, "bt_kankimado", sGroup, True)

            ' 台所―機械換気設備
            sGroup = ""
            XmlTools.AppendElement(subNode1, "kc_kikaikanki", sGroup, True)

            ' 台所―換気のできる窓
            sGroup = ""
            XmlTools.AppendElement(subNode1, "kc_kankimado", sGroup, True)
        End If

    End Sub

#End Region

#Region "光視"

    ''' <summary>
    ''' 光視
    ''' </summary>
    ''' <param name="groupNode"></param>
    ''' <remarks>
    ''' 戸建・併用住宅構造
    ''' </remarks>
    Private Sub selfLight(ByVal groupNode As XmlElement)

        Dim addNode As XmlElement = Nothing
        Dim value As String = ""

        ' 光視環境
        addNode = XmlTools.AppendElement(groupNode, "hikari_shi")

        ' 単純開口率(7-1)
        value = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_1_単純開口率)

        ' The simple opening ratio is copied as stored, with no conversion.
        XmlTools.AppendElement(addNode, "tanjyun7-1", value, True)

        ' 4方位の開口比
        Dim subNode1 As XmlElement = XmlTools.AppendElement(addNode, "houi7-2")

        ' 北面
        Dim sVal1 As String
        Dim sVal2 As String

        ' Each direction reads a value and its 以上 qualifier and passes both to ChkLightValue. The
        ' same pairing repeats for east, south, west and overhead.
        sVal1 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_北面)
        sVal2 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_北面以上)

        value = ChkLightValue(sVal1, sVal2)

        XmlTools.AppendElement(subNode1, "kita", value, True)

        ' 東面
        sVal1 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_東面)
        sVal2 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_東面以上)

        value = ChkLightValue(sVal1, sVal2)
        XmlTools.AppendElement(subNode1, "higashi", value, True)

        ' 南面
        sVal1 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_南面)
        sVal2 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_南面以上)

        value = ChkLightValue(sVal1, sVal2)
        XmlTools.AppendElement(subNode1, "minami", value, True)

        ' 西面
        sVal1 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_西面)
        sVal2 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_西面以上)

        value = ChkLightValue(sVal1, sVal2)
        XmlTools.AppendElement(subNode1, "nishi", value, True)

        ' 天空
        sVal1 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_真上)
        sVal2 = _document.TemplateDesign.GetValue(DocumentDesignKeys.戸建光視_7_2_真上以上)

        value = ChkLightValue(sVal1, sVal2)

        XmlTools.AppendElement(subNode1, "maue", value, True)

    End Sub

    ''' <summary>
    ''' Returns the stored ratio unchanged, except that "0" qualified by "以上" becomes "0.1". So
    ''' ("0","以上") gives "0.1", ("0","") gives "0" and ("1.5","以上") gives "1.5". String.Equals
    ''' compares ordinally, so Option Compare Text does not apply. sText1 must not be Nothing,
    ''' because Equals is called on it.
    ''' </summary>
    Private Function ChkLightValue(ByVal sText1 As String, ByVal sText2 As String) As String

        Dim sRet As String

        sRet = sText1
        If sText1.Equals("0") AndAlso sText2.Equals("以上") Then
            sRet = "0.1"
        End If

        Return sRet

    End Function

#End Region

#Region "音"

    ''' <summary>
    ''' 音
    ''' </summary>
    ''' <param name="groupNode"></param>
    ''' <remarks>
    ''' 戸建・併用住宅構造
    ''' </remarks>
    Private Sub selfNoise(ByVal groupNode As XmlElement)

        Dim addNode As XmlElement = Nothing
        Dim rank As Integer = -1
        Dim value As String = ""

        ' 音
        addNode = XmlTools.AppendElement(groupNode, "oto")
        ' 透過損失等級

        ' 北側開口部
        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4n)
        ' Each of the four direction ranks (north, east, south, west) maps 91 to "0", -1 to "" and
        ' any other rank to its number. The result goes into toukason8-4_ with the matching
        ' direction suffix.
        value = IIf(rank = 91, "0", CStr(rank))
        value = IIf(rank = -1, "", value)
        XmlTools.AppendElement(addNode, "toukason8-4_n", value, True)

        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4e)
        value = IIf(rank = 91, "0", CStr(rank))
        value = IIf(rank = -1, "", value)
        XmlTools.AppendElement(addNode, "toukason8-4_e", value, True)

        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4s)
        value = IIf(rank = 91, "0", CStr(rank))
        value = IIf(rank = -1, "", value)
        XmlTools.AppendElement(addNode, "toukason8-4_s", value, True)

        rank = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級8_4w)
        value = IIf(rank = 91, "0", CStr(rank))
        value = IIf(rank = -1, "", value)
        XmlTools.AppendElement(addNode, "toukason8-4_w", value, True)

    End Sub

#End Region

#Region "高齢者等配慮対策等級(専用部分)"

    ''' <summary>
    ''' 高齢者等配慮対策等級(専用部分)
    ''' </summary>
    ''' <param name="groupNode"></param>
    ''' <remarks>
    ''' 戸建・併用住宅構造
    ''' </remarks>
    Private Sub selfElderlyPersons(ByVal groupNode As XmlElement)
        ' 9-1 : 移動等に対する安全性
        Dim rank As Integer = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級9_1)
        ' Uses the same mapping as the other ranks: 91 gives "0", -1 gives "", and 4 gives "4".
        Dim value As String = IIf(rank = 91, "0", CStr(rank))
        value = IIf(rank = -1, "", value)
        ' The koureisya element is created inline and receives its only leaf, kourei9-1, at once.
        XmlTools.AppendElement(XmlTools.AppendElement(groupNode, "koureisya"), "kourei9-1", value, True)
    End Sub

#End Region

#End Region

End Class
End Namespace
