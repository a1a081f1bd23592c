' Adds the liquefaction section to an output XML document by reading the entries of
' `_document.TemplateDesign` and appending elements under the given application node. An
' `ekijyouka` element is created first. Three group elements follow in fixed order: `kouiki_info`,
' `kobetu_info` and `kiso_info`, and then a closing `bikou`. Each group holds subgroup elements
' whose children are filled one after another through a single reused node variable, so the order
' of the append calls is the element order in the output. Check-box groups become short numeric
' codes, and free-text entries are copied through `GetValue` unchanged.
Option Strict Off
Option Explicit On
Imports Belsara.Utilitys
Imports System.Xml
Imports DocumentObjects.FENLANIXDocuments

Namespace DocumentObjects
Partial Public Class OutputXmlDocument

#Region "05　液状化　情報提供書に係る土地の液状化に関する技術的助言"
    ''' <summary>
    ''' 申出書内のシートを処理します
    ''' </summary>
    ''' <param name="sinseiNode">出力申請情報ノード</param>
    ''' <param name="changeFlag">変更による提出であればTrueを指定します</param>
    ''' <remarks></remarks>
    Private Sub liquefactionInformationDesign(ByVal sinseiNode As XmlElement, Optional ByVal changeFlag As Boolean = False)

        '文字列の定義
        Dim wText As String = ""
        ' Holds one "1" or "0" character per land-use check box so that several independent
        ' choices travel in a single element value.
        Dim wBit As String = ""

        'ノードの作成
        Dim wEkijyoukaNode As XmlElement = XmlTools.AppendElement(sinseiNode, "ekijyouka")
        'ノードの定義
        Dim wEkijyoukaKouikiInfoNode As System.Xml.XmlElement = Nothing
        ' Both node variables are reassigned as the method moves on: the first always points at
        ' the current group element and the second at the current subgroup whose children are
        ' being appended.
        Dim wEkijyoukaKobetuInfoNode As System.Xml.XmlElement = Nothing

        '13-01　液状化マップ・液状化履歴・地形分類
        wEkijyoukaKouikiInfoNode = XmlTools.AppendElement(wEkijyoukaNode, "kouiki_info")
        ' The `map` subgroup is the first child of `kouiki_info` and receives the map's `info`,
        ' `ekijyouka` and `bikou` values in that order.
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "map")

        ' Tri-state selection codes are 有 → "0", 無 → "1", 不明 → "2", checked in that priority.
        ' Example: 有 False, 無 True and 不明 True gives "1". When none of the three is set, the
        ' declared initial "" stays and an empty `info` element is still written.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化マップ_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化マップ_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化マップ_情報_不明) Then
                    wText = "2"
                End If
        End Select
        ' Every value element is appended even when its text is empty, so the child structure of
        ' each subgroup is the same whatever the user entered.
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        '<ekijyouka>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_液状化マップ_液状化に関する表記)
        ' Free-text entries are taken with `GetValue` rather than `GetBoolValue` and are written
        ' as read, with no code mapping.
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "ekijyouka", wText, True)

        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_液状化マップ_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        ' Reassigning the subgroup variable starts a new sibling under `kouiki_info`; the elements
        ' already appended to `map` stay in place.
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "rireki_info")
        ' The reset is needed because `wText` still holds the map remark text. Without it, a
        ' history entry with no box checked would write that remark into `info` instead of an
        ' empty value.
        wText = ""
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化履歴_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化履歴_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化履歴_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        '<rireki>
        wText = ""
        ' Two-state choices only map あり → "0" and なし → "1"; with neither checked the value stays
        ' "", and あり wins if both are set.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化履歴_敷地周辺の履歴_あり)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_液状化履歴_敷地周辺の履歴_なし) Then
                    wText = "1"
                End If
        End Select
        ' The `rireki` element sits beside `info` in the same `rireki_info` subgroup, so the
        ' history record carries both the information-availability code and the surrounding-area
        ' history code.
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "rireki", wText, True)
        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_液状化履歴_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '<chikei>
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "chikei")
        ' `wText` is cleared again because it still holds the history remark from the previous
        ' subgroup.
        wText = ""
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地形分類_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地形分類_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地形分類_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        ' The landform name follows the `info` code inside `chikei`, and the name is written even
        ' when the code is "1" or "2".
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地形分類_該当する地形名称)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "name", wText, True)
        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地形分類_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "rireki_data")
        ' Cleared before the tri-state check so that the landform remark cannot leak into the
        ' land-use history `info` value.
        wText = ""

        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)

        '<data_sel>
        wBit = ""
        ' The characters are concatenated in the fixed order 水田, 池沼川, 海, その他, so position, not
        ' content, identifies each box. Example: 水田 and 海 checked gives "1010", and none checked
        ' gives "0000", never an empty string.
        wBit &= If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_水田), "1", "0")
        wBit &= If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_池沼川), "1", "0")
        wBit &= If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_海), "1", "0")
        wBit &= If(_document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_その他), "1", "0")
        ' Unlike the tri-state fields, `data_sel` is always four characters long, because every
        ' box contributes either "1" or "0".
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "data_sel", wBit, True)

        '<other>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_その他内容)
        ' The free text for the その他 box is written whether or not the fourth character of
        ' `data_sel` is "1".
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "other", wText, True)

        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_その他土地利用履歴_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '13-02　地盤に関する調査記録・工事記録
        wEkijyoukaKouikiInfoNode = XmlTools.AppendElement(wEkijyoukaNode, "kobetu_info")

        '<sikiti_rec>
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "sikiti_rec")
        wText = ""
        ' The site ground survey uses the same tri-state code as the first group. Its method and
        ' specification texts follow as `houhou` and `siyou`.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_方法)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "houhou", wText, True)
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_仕様)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "siyou", wText, True)
        ' Reset before the sample check because `wText` currently holds the specification text
        ' read for `siyou`.
        wText = ""
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_試料採取_あり)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_試料採取_なし) Then
                    wText = "1"
                End If
        End Select
        ' `sample_sel` uses the two-state code, so it can only be "0", "1" or "".
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "sample_sel", wText, True)

        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_敷地の地盤調査_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '<suii_info>
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "suii_info")
        wText = ""
        ' For groundwater, the `info` code comes first, then the measured level and the measuring
        ' method, which are both copied as plain text.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地下水位_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地下水位_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地下水位_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        '<water_level>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地下水位_地下水位)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "water_level", wText, True)
        '<method>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地下水位_測定方法)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "method", wText, True)
        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地下水位_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '<sihyou>
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "sihyou")
        wText = ""
        ' The index subgroup offers only 有 and 無; there is no 不明 check here, so its `info` can
        ' only be "0", "1" or "".
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地盤調査から得た指標_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地盤調査から得た指標_情報_無) Then
                    wText = "1"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)

        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地盤調査から得た指標_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '<zousei_rec>
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "zousei_rec")
        ' The reset keeps the index remark written just above out of the development-record `info`
        ' value.
        wText = ""
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        wText = ""
        ' The drawing-availability choice is two-state and is written as `zumen_sel` after the
        ' tri-state `info` of the same record.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_造成図面_あり)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_造成図面_なし) Then
                    wText = "1"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "zumen_sel", wText, True)
        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_宅地造成工事記録_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '<kouji_rec>
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "kouji_rec")
        wText = ""
        ' Ground-works and other-works records share one layout: tri-state `info`, then `method`,
        ' `name`, `sekou`, `naiyou` as plain text, then two-state `report_sel` and `bikou`. A
        ' change to one layout usually needs the same change to the other.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地盤工事記録_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地盤工事記録_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地盤工事記録_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        '<method>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工法分類)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "method", wText, True)
        '<name>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工法名称)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "name", wText, True)
        '<sekou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地盤工事記録_施工時期)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "sekou", wText, True)
        '<naiyou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地盤工事記録_工事内容)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "naiyou", wText, True)
        '<report_sel>
        wText = ""
        ' Reached only after `wText` has been cleared, since it otherwise holds the works-content
        ' text for `naiyou`.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地盤工事記録_工事報告書_あり)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_地盤工事記録_工事報告書_なし) Then
                    wText = "1"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "report_sel", wText, True)
        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_地盤工事記録_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '<other_rec>
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "other_rec")
        wText = ""
        ' Same pattern as `kouji_rec` above but reading the その他工事記録 entries, and written into its
        ' own `other_rec` subgroup.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他工事記録_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他工事記録_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他工事記録_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        '<method>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_その他工事記録_工法分類)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "method", wText, True)
        '<name>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_その他工事記録_工法名称)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "name", wText, True)
        '<sekou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_その他工事記録_施工時期)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "sekou", wText, True)
        '<naiyou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_その他工事記録_工事内容)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "naiyou", wText, True)
        '<report_sel>
        wText = ""
        ' The report check for other works is two-state as well, so "2" never appears in this
        ' `report_sel`.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他工事記録_工事報告書_あり)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_その他工事記録_工事報告書_なし) Then
                    wText = "1"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "report_sel", wText, True)
        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_その他工事記録_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '13-03　基礎等の情報
        wEkijyoukaKouikiInfoNode = XmlTools.AppendElement(wEkijyoukaNode, "kiso_info")
        ' This `kouji_rec` sits under `kiso_info`, not `kobetu_info`, and keeps the same child
        ' order as the ground-works record except that it has no `report_sel` element.
        wEkijyoukaKobetuInfoNode = XmlTools.AppendElement(wEkijyoukaKouikiInfoNode, "kouji_rec")
        wText = ""
        ' The foundation-works tri-state is checked in the same 有, 無, 不明 priority. `wText` was
        ' cleared just before so that the other-works remark cannot reach it.
        Select Case _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_情報_有)
            Case True
                wText = "0"
            Case False
                If _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_情報_無) Then
                    wText = "1"
                ElseIf _document.TemplateDesign.GetBoolValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_情報_不明) Then
                    wText = "2"
                End If
        End Select
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "info", wText, True)
        '<method>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_工法分類)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "method", wText, True)
        '<name>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_工法名称)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "name", wText, True)
        '<sekou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_施工時期)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "sekou", wText, True)
        '<naiyou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_工事内容)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "naiyou", wText, True)
        '<bikou>
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_住宅基礎等工事記録_備考)
        XmlTools.AppendElement(wEkijyoukaKobetuInfoNode, "bikou", wText, True)

        '13-04　備考
        wText = _document.TemplateDesign.GetValue(DocumentDesignKeys.申出書別添_備考)
        ' The overall remark is appended directly under `ekijyouka` as the last child. The
        ' returned node is stored in the group variable but not used afterwards, because the
        ' method ends here.
        wEkijyoukaKouikiInfoNode = XmlTools.AppendElement(wEkijyoukaNode, "bikou", wText, True)


    End Sub
#End Region

End Class

End Namespace
