' Builds two subtrees of the output XML from the stored form data. The liquefaction attachment
' goes under an "ekijyouka" element, and the construction details go under a "shinsei_kouji"
' element. Each method appends its subtree to the parent element passed in and returns nothing.
' Values come from `_document.TemplateConstruction`, and for addresses, areas and building figures
' from `_document.Overview`. Groups of mutually exclusive checkbox flags are collapsed into short
' numeric codes. Elements are appended in statement order, so moving a block changes the element
' order in the produced XML.
Imports System.Xml
Imports Belsara.Utilitys


Namespace DocumentObjects
    Partial Public Class OutputXmlDocument

        ''' <summary>
        ''' 液状化の情報の構築
        ''' </summary>
        Private Sub liquefactionInformationConstruction(ByVal sinseiNode As XmlElement, Optional changeFlag As Boolean = False)
            ' Writes three groups under "ekijyouka": "kouiki_info" with four area-wide sections,
            ' "kobetu_info" with seven site-specific sections, and "kiso_info" with one foundation
            ' section. A closing overall remark follows them. The `val` variable is reused for
            ' every field. Each selection block clears it to "" first so that a value from the
            ' previous field cannot leak through when no flag matches.
            Dim val As String = ""   '取得した値
            Dim val2 As String = ""

            ' Every section below nests under this element, which is appended to the caller's
            ' node. Calling the method twice would therefore add a second "ekijyouka" sibling.
            Dim ekijyoukaNode As XmlElement = XmlTools.AppendElement(sinseiNode, "ekijyouka")
            Dim kouId As XmlElement = Nothing
            Dim mapNode As XmlElement = Nothing
            ' Records whether the current section's "有" option was chosen. It decides whether a
            ' dependent sub-choice is written or blanked, and it is reset at the start of each
            ' section that uses it.
            Dim blnHistorySentakuFlag As Boolean = False
            ' `kouId` holds the current group element and `mapNode` holds the current section
            ' element. Both are reassigned as the method moves on, so each AppendElement call
            ' targets whichever section was appended last.
            kouId = XmlTools.AppendElement(ekijyoukaNode, "kouiki_info")
            mapNode = XmlTools.AppendElement(kouId, "map")

            '－－－液状化マップ－－－－－－－－－－－－－－－－－－－－－－－－－－－

            '情報
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_有) Then
                ' Three-way code used for every "情報" field: 有 gives "0", 無 gives "1" and 不明 gives
                ' "2". The checks run in that order, so if 有 and 不明 are both set, the result is
                ' "0". This block has no reset before it and relies on `val` still holding its
                ' initial "" when no flag is set.
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_不明) Then
                val = "2"
            End If
            ' AppendElement is called whether or not a flag matched. A section with no selection
            ' therefore passes an empty string for "info" instead of omitting the call.
            XmlTools.AppendElement(mapNode, "info", val, True)

            '液状化に関する表記
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_液状化マップ_液状化に関する表記)
            ' Free-text fields are read with GetValue and passed through without any trimming or
            ' conversion.
            XmlTools.AppendElement(mapNode, "ekijyouka", val, True)

            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_液状化マップ_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)



            '－－－液状化履歴－－－－－－－－－－－－－－－－－－－－－－－－－－－

            mapNode = XmlTools.AppendElement(kouId, "rireki_info")
            ' The reset is needed here because the same flag is reused later by the 宅地造成工事記録
            ' section.
            blnHistorySentakuFlag = False

            '情報
            val = ""
            ' Clears `val` before the 有/無/不明 check so that the 液状化マップ remark text is not carried
            ' into this section's "info" when no flag is set.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_有) Then
                val = "0"
                ' Only 有 sets the flag. 無 and 不明 leave it False, and that later blanks the
                ' "rireki" choice.
                blnHistorySentakuFlag = True
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)

            '敷地周辺の履歴
            val = ""
            ' Two-way code with no 不明 option: あり gives "0" and なし gives "1", and neither gives "".
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_あり) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_なし) Then
                val = "1"
            End If
            ' The surrounding-history choice is kept only when 有 was chosen above. For example, 情報
            ' 無 with あり ticked still writes "rireki" as "". This depends on the 情報 block running
            ' first.
            If False = blnHistorySentakuFlag Then
                val = ""
            End If
            XmlTools.AppendElement(mapNode, "rireki", val, True)

            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_液状化履歴_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－地形分類－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "chikei")
            '情報
            val = ""
            ' Same three-way coding as the other "情報" fields, written under the "chikei" section.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地形分類_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地形分類_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地形分類_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)
            '名称
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地形分類_該当する地形名称)
            ' The matching landform name is free text, passed through as stored.
            XmlTools.AppendElement(mapNode, "name", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地形分類_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－その他土地利用履歴－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "rireki_data")
            '情報
            val = ""
            ' The "rireki_data" section follows the same 有/無/不明 to "0"/"1"/"2" scheme.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)

            '土地利用履歴 
            val2 = ""
            ' Builds a positional flag string with one character per land-use kind, in the fixed
            ' order 水田, 池沼川, 海, その他. A ticked box gives "1" and an unticked one gives "0". For
            ' example, 水田 and 海 ticked gives "1010", and nothing ticked gives "0000".
            val2 &= If(True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_水田), "1", "0")
            val2 &= If(True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_池沼川), "1", "0")
            val2 &= If(True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_海), "1", "0")
            val2 &= If(True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_その他), "1", "0")
            ' Each of the four steps adds exactly one character, so "data_sel" always carries four
            ' characters whatever the flags. Consumers read the meaning from the position.
            XmlTools.AppendElement(mapNode, "data_sel", val2, True)
            'その他利用履歴  
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_その他内容)
            ' The "other" text is written whether or not the その他 position above is "1".
            XmlTools.AppendElement(mapNode, "other", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－－－－－－－－
            kouId = XmlTools.AppendElement(ekijyoukaNode, "kobetu_info")
            '敷地の地盤調査－－－－－－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "sikiti_rec")
            '情報
            val = ""
            ' `kouId` was just rebound to "kobetu_info", so this section and the following six
            ' nest under that group instead of "kouiki_info".
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)
            '方法
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_方法)
            XmlTools.AppendElement(mapNode, "houhou", val, True)
            '仕様
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_仕様)
            XmlTools.AppendElement(mapNode, "siyou", val, True)
            '試料採取
            val = ""
            ' The sampling choice is coded あり "0" and なし "1". Unlike "rireki", it is written
            ' regardless of the 情報 selection.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_あり) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_なし) Then
                val = "1"
            End If
            XmlTools.AppendElement(mapNode, "sample_sel", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－－地下水位－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "suii_info")
            '情報
            val = ""
            ' The groundwater section uses the usual three-way 情報 code. The level and measuring
            ' method that follow are passed through as stored text.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地下水位_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地下水位_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地下水位_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)
            '地下水位
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地下水位_地下水位)
            XmlTools.AppendElement(mapNode, "water_level", val, True)
            '測定方法
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地下水位_測定方法)
            XmlTools.AppendElement(mapNode, "method", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地下水位_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－－－地盤調査から得た指標－－－－－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "sihyou")
            '情報
            val = ""
            ' Only 有 and 無 are read for this section, so its "info" is "0", "1" or "", and never
            ' "2".
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_無) Then
                val = "1"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－－宅地造成工事記録－－－－－－－－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "zousei_rec")
            '情報
            blnHistorySentakuFlag = False
            ' The flag was just reset to False for this section. Clearing `val` keeps the previous
            ' remark text out of "info" when no flag is set.
            val = ""
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_有) Then
                val = "0"
                ' As in the history section, only 有 enables the dependent drawing choice below.
                blnHistorySentakuFlag = True
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)

            '造成図面  
            val = ""
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_あり) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_なし) Then
                val = "1"
            End If
            ' Blanks the drawing choice unless 有 was chosen. For example, 情報 不明 with あり ticked
            ' writes "zumen_sel" as "".
            If False = blnHistorySentakuFlag Then
                val = ""
            End If
            XmlTools.AppendElement(mapNode, "zumen_sel", val, True)

            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－－地盤工事記録－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "kouji_rec")
            '情報
            val = ""
            ' This "kouji_rec" sits under "kobetu_info". A second element with the same name is
            ' created later under "kiso_info", so the parent decides which record is meant.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)
            '工法分類
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法分類)
            XmlTools.AppendElement(mapNode, "method", val, True)
            '工法名称
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法名称)
            XmlTools.AppendElement(mapNode, "name", val, True)
            '施工時期
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_施工時期)
            XmlTools.AppendElement(mapNode, "sekou", val, True)
            '工事内容
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事内容)
            XmlTools.AppendElement(mapNode, "naiyou", val, True)
            '工事報告
            val = ""
            ' The report choice is coded あり "0" and なし "1", and it is not gated by the 情報
            ' selection.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_あり) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_なし) Then
                val = "1"
            End If
            XmlTools.AppendElement(mapNode, "report_sel", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)


            '－－－－その他工事記録－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "other_rec")
            '情報
            val = ""
            ' Uses the same element layout as "kouji_rec" (info, method, name, sekou, naiyou,
            ' report_sel, bikou), but reads the その他工事記録 keys.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)
            '工法分類
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法分類)
            XmlTools.AppendElement(mapNode, "method", val, True)
            '工法名称
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法名称)
            XmlTools.AppendElement(mapNode, "name", val, True)
            '施工時期
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_その他工事記録_施工時期)
            XmlTools.AppendElement(mapNode, "sekou", val, True)
            '工事内容
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事内容)
            XmlTools.AppendElement(mapNode, "naiyou", val, True)
            '工事報告
            val = ""
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_あり) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_なし) Then
                val = "1"
            End If
            XmlTools.AppendElement(mapNode, "report_sel", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_その他工事記録_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)



            '－－－-基礎等の情報---------------------------------
            kouId = XmlTools.AppendElement(ekijyoukaNode, "kiso_info")
            '住宅基礎等工事記録－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
            mapNode = XmlTools.AppendElement(kouId, "kouji_rec")
            '情報
            val = ""
            ' `kouId` now points at "kiso_info". This record has no "report_sel" element, unlike
            ' the two work records above.
            If True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_有) Then
                val = "0"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_無) Then
                val = "1"
            ElseIf True = _document.TemplateConstruction.GetBoolValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_不明) Then
                val = "2"
            End If
            XmlTools.AppendElement(mapNode, "info", val, True)
            '工法分類
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法分類)
            XmlTools.AppendElement(mapNode, "method", val, True)
            '工法名称
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法名称)
            XmlTools.AppendElement(mapNode, "name", val, True)
            '施工時期
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_施工時期)
            XmlTools.AppendElement(mapNode, "sekou", val, True)
            '工事内容
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工事内容)
            XmlTools.AppendElement(mapNode, "naiyou", val, True)
            '備考
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_備考)
            XmlTools.AppendElement(mapNode, "bikou", val, True)

            ' The overall attachment remark is appended directly under "ekijyouka" after the three
            ' groups, so it ends up as the last child.
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.申出書別添_備考)
            kouId = XmlTools.AppendElement(ekijyoukaNode, "bikou", val, True)

        End Sub


        ''' <summary>
        ''' 工事情報の構築
        ''' </summary>
        Private Sub constructionInformation(ByVal sinseiNode As XmlElement, Optional changeFlag As Boolean = False)
            ' Writes the construction block under "shinsei_kouji". The block holds the site
            ' address and the displayed address, the confirmation certificate data, the scheduled
            ' dates, the areas and building figures, an optional unit count, up to seven
            ' inspection stages, and three lines each of extra items and remarks.
            Dim val As String = ""   '取得した値

            ' Every element written by this method nests under this node, which is appended to the
            ' caller's node.
            Dim kojiNode As XmlElement = XmlTools.AppendElement(sinseiNode, "shinsei_kouji")
            Dim templeNode As XmlElement = Nothing
            '敷地の地名・地番-------------------------------------
            templeNode = XmlTools.AppendElement(kojiNode, "chimei_chiban")
            '都道府県 
            val = _document.Overview.GetValue(DocumentOverviewKeys.地名都道府県)
            ' The address parts are read from `Overview` rather than `TemplateConstruction`. The
            ' four parts map in order to address1 through address4.
            XmlTools.AppendElement(templeNode, "address1", val, True)
            '市区郡
            val = _document.Overview.GetValue(DocumentOverviewKeys.地名市区郡)
            XmlTools.AppendElement(templeNode, "address2", val, True)
            '区町村
            val = _document.Overview.GetValue(DocumentOverviewKeys.地名区町村)
            XmlTools.AppendElement(templeNode, "address3", val, True)
            '番地         
            val = _document.Overview.GetValue(DocumentOverviewKeys.地名番地)
            XmlTools.AppendElement(templeNode, "address4", val, True)


            '住居表示-------------------------------------
            templeNode = XmlTools.AppendElement(kojiNode, "jyukyo_hyouji")
            '都道府県 
            val = _document.Overview.GetValue(DocumentOverviewKeys.表示都道府県)
            ' The residential-display address repeats the same four-part layout under a separate
            ' parent, using its own 表示 keys.
            XmlTools.AppendElement(templeNode, "address1", val, True)
            '市区郡
            val = _document.Overview.GetValue(DocumentOverviewKeys.表示市区郡)
            XmlTools.AppendElement(templeNode, "address2", val, True)
            '区町村
            val = _document.Overview.GetValue(DocumentOverviewKeys.表示区町村)
            XmlTools.AppendElement(templeNode, "address3", val, True)
            '番地         
            val = _document.Overview.GetValue(DocumentOverviewKeys.表示番地)
            XmlTools.AppendElement(templeNode, "address4", val, True)

            '確認済証交付年月日       
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証交付年月日)
            ' Certificate date and number are passed through in whatever format they were stored.
            XmlTools.AppendElement(kojiNode, "ka_koufubi", val, True)
            '確認済証番号        
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証番号)
            XmlTools.AppendElement(kojiNode, "ka_koufuno", val, True)

            '確認済証交付者      
            Dim kouhuNo As Integer = 0
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証交付者_上段)
            ' `kouhuNo` becomes 1 when the upper line contains either literal marker substring,
            ' and 2 otherwise. `Or` evaluates both IndexOf calls. IndexOf(String) compares with
            ' the current culture.
            If val.IndexOf("FENLANIX") >= 0 Or val.IndexOf("ＥＲＩ") >= 0 Then
                kouhuNo = 1
            Else
                kouhuNo = 2
            End If
            ' Writes the issuer code as "1" or "2".
            XmlTools.AppendElement(kojiNode, "ka_koufu", kouhuNo.ToString(), True)
            ' For code 1, "ka_kikan" and "ka_name" are written empty. For code 2 they carry the
            ' upper and lower issuer lines, and the upper line is read again here instead of
            ' reusing `val`.
            val = If(kouhuNo = 1, "", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証交付者_上段))
            XmlTools.AppendElement(kojiNode, "ka_kikan", val, True)
            val = If(kouhuNo = 1, "", _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_確認済証交付者_下段))
            XmlTools.AppendElement(kojiNode, "ka_name", val, True)

            '工事着手年月日             
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_工事着手予定年月日)
            ' Start and completion dates are written as stored, with no date parsing.
            XmlTools.AppendElement(kojiNode, "chakkou_dt", val, True)
            '工事完了年月日         
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_工事完了予定年月日)
            XmlTools.AppendElement(kojiNode, "kanryou_dt", val, True)
            '面積
            val = _document.Overview.GetValue(DocumentOverviewKeys.敷地面積)
            ' Thousands separators are removed from the areas, so "1,234.56" is written as
            ' "1234.56". Only commas are stripped. Other characters, and the heights below, are
            ' left unchanged.
            XmlTools.AppendElement(kojiNode, "shikichi_m", val.Replace(",", ""), True)
            val = _document.Overview.GetValue(DocumentOverviewKeys.建築面積)
            XmlTools.AppendElement(kojiNode, "kenchiku_m", val.Replace(",", ""), True)
            val = _document.Overview.GetValue(DocumentOverviewKeys.延べ面積)
            XmlTools.AppendElement(kojiNode, "nobe_m", val.Replace(",", ""), True)
            '最高の高さ               
            val = _document.Overview.GetValue(DocumentOverviewKeys.最高の高さ)
            XmlTools.AppendElement(kojiNode, "max_takasa", val, True)
            '最高の軒の高さ      
            val = _document.Overview.GetValue(DocumentOverviewKeys.最高の軒の高さ)
            XmlTools.AppendElement(kojiNode, "noki_takasa", val, True)
            '地上階数             
            val = _document.Overview.GetValue(DocumentOverviewKeys.地上)
            XmlTools.AppendElement(kojiNode, "floor", val, True)
            '地下階数        
            val = _document.Overview.GetValue(DocumentOverviewKeys.地下)
            XmlTools.AppendElement(kojiNode, "basement", val, True)
            '主要構造部        
            val = _document.Overview.GetValue(DocumentOverviewKeys.構造)
            XmlTools.AppendElement(kojiNode, "kouzou", val, True)

            '主要構造部一部変更       
            val = _document.Overview.GetValue(DocumentOverviewKeys.一部)
            XmlTools.AppendElement(kojiNode, "kouzou_s", val, True)
            ' Only in multipurpose mode are the whole-building unit count and the applied unit's
            ' count added. Otherwise neither element is created at all.
            If True = _isMultipurpose Then
                '建物全体の住宅戸数             
                val = _document.Overview.GetValue(DocumentOverviewKeys.建物全体)
                XmlTools.AppendElement(kojiNode, "jyuko_all", val, True)
                '申請住戸の現在の戸数             
                val = _document.Overview.GetValue(DocumentOverviewKeys.評価対象住戸)
                XmlTools.AppendElement(kojiNode, "h_jyuko", val, True)
            End If

            '------------------------------
            Dim noIdx As Integer = 1
            ' Seven stage slots are fixed, and each slot maps to one completion-date key and one
            ' process key.
            For idx As Integer = 1 To 7
                Dim kikanId As String = ""
                Dim koutei As String = ""
                Select Case idx
                    Case 1 : kikanId = DocumentConstructionKeys.第三面_工事状況1回目基礎完了 : koutei = DocumentConstructionKeys.第三面_工事状況1回目工程
                    Case 2 : kikanId = DocumentConstructionKeys.第三面_工事状況2回目躯体中間完了 : koutei = DocumentConstructionKeys.第三面_工事状況2回目工程
                    Case 3 : kikanId = DocumentConstructionKeys.第三面_工事状況3回目躯体完了 : koutei = DocumentConstructionKeys.第三面_工事状況3回目工程
                    Case 4 : kikanId = DocumentConstructionKeys.第三面_工事状況4回目竣工 : koutei = DocumentConstructionKeys.第三面_工事状況4回目工程
                    Case 5 : kikanId = DocumentConstructionKeys.第三面_工事状況5回目その他1 : koutei = DocumentConstructionKeys.第三面_工事状況5回目工程
                    Case 6 : kikanId = DocumentConstructionKeys.第三面_工事状況6回目その他2 : koutei = DocumentConstructionKeys.第三面_工事状況6回目工程
                    Case 7 : kikanId = DocumentConstructionKeys.第三面_工事状況7回目その他3 : koutei = DocumentConstructionKeys.第三面_工事状況7回目工程
                End Select
                Dim strKikan As String = _document.TemplateConstruction.GetValue(kikanId)
                Dim strKoutei As String = _document.TemplateConstruction.GetValue(koutei)

                ' A stage is written only when both its date and its process text are non-empty.
                ' Both Length reads require GetValue to return a string, and `And` evaluates both
                ' sides.
                If strKikan.Length > 0 And strKoutei.Length > 0 Then

                    Dim sikakuNode As XmlElement = XmlTools.AppendElement(kojiNode, "kensa_koutei")
                    ' The same running number is used as the "id" attribute and the "koutei_cnt"
                    ' text of each "kensa_koutei" element.
                    XmlTools.AppendAttribute(sikakuNode, "id", noIdx)

                    XmlTools.AppendElement(sikakuNode, "koutei_cnt", noIdx.ToString(), True)
                    XmlTools.AppendElement(sikakuNode, "end_dt", strKikan, True)
                    XmlTools.AppendElement(sikakuNode, "koutei", strKoutei, True)

                    ' The counter advances only for stages that were written, so numbering has no
                    ' gaps. For example, if slots 1, 2 and 4 are filled and slot 3 is empty, they
                    ' become entries 1, 2 and 3.
                    noIdx += 1
                End If
            Next

            '必要とされる事項
            '1行目
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_その他必要な事項_1行目)
            ' The extra required items are always three separate elements, kg_etc1 to kg_etc3, one
            ' per stored line, whether each line is empty or not.
            XmlTools.AppendElement(kojiNode, "kg_etc1", val, True)
            '2行目
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_その他必要な事項_2行目)
            XmlTools.AppendElement(kojiNode, "kg_etc2", val, True)
            '3行目
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_その他必要な事項_3行目)
            XmlTools.AppendElement(kojiNode, "kg_etc3", val, True)

            '備考１行目
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_備考_1行目)
            ' Remarks follow the same fixed three-line pattern as kg_bikou1 to kg_bikou3, and they
            ' are written last in the construction block.
            XmlTools.AppendElement(kojiNode, "kg_bikou1", val, True)
            '2行目
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_備考_2行目)
            XmlTools.AppendElement(kojiNode, "kg_bikou2", val, True)
            '3行目
            val = _document.TemplateConstruction.GetValue(DocumentConstructionKeys.第三面_備考_3行目)
            XmlTools.AppendElement(kojiNode, "kg_bikou3", val, True)
        End Sub


    End Class

End Namespace
