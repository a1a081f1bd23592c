' Fills the liquefaction-survey offer form and its attachment in _document.TemplateConstruction
' from an XML record tree, one SetValue call per recognised field. The walk runs dataNode →
' kouiki_info wrapper → group (kouiki_info, kobetu_info, kiso_info) → section → field, and each
' field's tag name picks a DocumentConstructionKeys member. Code fields ("0", "1", "2") switch one
' checkbox key to True, and free-text fields pass InnerText through unchanged. One four-character
' flag string sets four keys at once. Option Compare Text makes every tag-name and code comparison
' below a case-insensitive text comparison, so "MAP" matches "map" and "KOUJI_REC" matches
' "kouji_rec".
Option Compare Text
Imports System.Xml


Namespace DocumentObjects
Partial Public Class ReferenceXmlDocument

#Region "参照資料の更新処理"

#Region "申出書の更新 1.建築・増改築時地盤状況・地歴調査報告書"

	''' <summary>指定XmlElementを参照し申出書を構築</summary>
	''' <param name="gyomu">対象ドキュメント</param>
	''' <param name="dataNode">対象XmlElement</param>
	Private Sub shinsei_ekijyouka_Construction(ByVal gyomu As Integer, ByVal dataNode As XmlElement)
		'地歴等に関する調査データの上書き
		For Each node As XmlElement In dataNode.ChildNodes
			' Only children named kouiki_info are read, and any other child of dataNode is skipped
			' without error. Name is the qualified name, so a prefixed tag such as p:kouiki_info
			' does not match. The loop variables at every level are typed XmlElement, so a text or
			' comment node among the children walked here raises InvalidCastException and stops
			' the fill partway. Every level must therefore hold elements only.
			If node.Name = "kouiki_info" Then
				' The tag kouiki_info appears twice: once as this wrapper and again as one of its
				' own children, the wide-area group matched below.
				For Each child As XmlElement In node.ChildNodes
					' gyomu picks one of two branches. As written, they read the same tags and set
					' the same keys, so the two document types fill identically, and an edit made
					' to only one branch makes them differ. Any gyomu other than 1 or 2 reaches
					' neither branch and leaves the template as it was.
					If gyomu = 1 Then
						' Group, section and field names that match no Case fall through their
						' Select with no effect, so unknown or misspelled tags are dropped without
						' an error.
						Select Case child.Name
							Case "kouiki_info"
								' Wide-area group: four sections (map, rireki, chikei,
								' rireki_data), each a flat list of field elements handled in
								' document order.
								For Each data As XmlElement In child.ChildNodes
									Select Case data.Name
										' Liquefaction-map section. Every key it writes begins
										' with 申出書別添_液状化マップ.
										Case "map"
											'地歴図情報に係る申出書・別添
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														' Tri-state code: "0" sets the 有 key, "1" the 無 key
														' and "2" the 不明 key, each to True. Nothing is ever
														' set to False here. Any other text, including an
														' empty element or " 0" with a space (InnerText is
														' not trimmed), writes no key. If two info elements
														' carry different codes, both matching keys are set
														' True.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_不明, True)
														End Select
													Case "ekijyouka"
														' InnerText joins the text of the element and all
														' its descendants and is passed untrimmed, so
														' surrounding whitespace in the source reaches the
														' form.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_液状化に関する表記, rec.InnerText)
													Case "bikou_sel"
														' Attachment choice is two-way: "0" sets 添付資料あり, "1"
														' sets 添付資料なし, and any other value, "2" included,
														' writes nothing.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_添付資料なし, True)
														End Select
													Case "bikou"
														' bikou is the section's remark text. Each duplicate
														' bikou element calls SetValue again with the same
														' key.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_備考, rec.InnerText)
												End Select
											Next
										' Liquefaction-history section. The tag rireki names both
										' this section and one of its fields; the field is matched
										' only inside this loop's own Select, so the two never
										' collide.
										Case "rireki"
											'液状化情報に係る申出書・別添
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_不明, True)
														End Select
													Case "rireki"
														' Whether a liquefaction history exists around the
														' site: "0" sets 敷地周辺の履歴_あり, "1" sets 敷地周辺の履歴_なし,
														' and there is no unknown case.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_なし, True)
														End Select
													Case "bikou_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_添付資料なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_備考, rec.InnerText)
												End Select
											Next
										' Landform-classification section.
										Case "chikei"
											'地形分類情報に係る申出書・別添
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_不明, True)
														End Select
													Case "name"
														' Here name is the landform name. The same tag under
														' kouji_rec and other_rec maps to method-name keys,
														' because each section's loop has its own Select
														' Case.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_該当する地形名称, rec.InnerText)
													Case "bikou_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_添付資料なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_備考, rec.InnerText)
												End Select
											Next
										' Other land-use history is the only section with a
										' combined multi-flag field (data_sel) and a free-text
										' other field.
										Case "rireki_data"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_不明, True)
														End Select
													Case "data_sel"
														' data_sel packs four yes/no flags into one string,
														' read by 1-based Mid position: 1 航空写真, 2 地形図, 3 字図,
														' 4 古地図. Each flag is True only when its character
														' is "1". For example, "1010" sets 航空写真 True, 地形図
														' False, 字図 True and 古地図 False, while "1x00" sets
														' only the first True.
														Dim rirekiSelect As String = rec.InnerText.Trim
														' After trimming, the string must be exactly four
														' characters, so "101" or "10100" writes none of the
														' four keys. Unlike the code fields, a valid string
														' writes all four keys, False as well as True.
														If rirekiSelect.Trim.Length = 4 Then
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_航空写真, (Mid(rirekiSelect, 1, 1) = "1"))
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_地形図, (Mid(rirekiSelect, 2, 1) = "1"))
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_字図, (Mid(rirekiSelect, 3, 1) = "1"))
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_古地図, (Mid(rirekiSelect, 4, 1) = "1"))
														End If
													Case "other"
														' other holds free text for any source not covered
														' by the four flags.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_その他内容, rec.InnerText)
													Case "bikou_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_添付資料なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_備考, rec.InnerText)
												End Select
											Next
									End Select
								Next
							' Site-specific group: six sections, covering ground survey,
							' groundwater, survey indices, site-formation records, ground-work
							' records and other work records.
							Case "kobetu_info"
								For Each data As XmlElement In child.ChildNodes
									Select Case data.Name
										' Site ground survey. Besides the usual info and bikou, it
										' carries method, specification and a sampling choice.
										Case "sikiti_rec"
											'敷地の地盤調査
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_不明, True)
														End Select
													Case "houhou"
														' houhou (method) and siyou (specification) are
														' stored as free text, with no check against any
														' list of allowed values.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_方法, rec.InnerText)
													Case "siyou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_仕様, rec.InnerText)
													Case "sample_sel"
														' Sampling choice: "0" sets 試料採取_あり, "1" sets
														' 試料採取_なし, and other values write nothing.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_備考, rec.InnerText)
												End Select
											Next
										' Groundwater section. It has no attachment field, so a
										' bikou_sel element here is ignored.
										Case "suii_info"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_不明, True)
														End Select
													Case "water_level"
														' water_level is passed as text with no numeric
														' parse or unit check, so any string, including an
														' empty one, is stored as given.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_地下水位, rec.InnerText)
													Case "method"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_測定方法, rec.InnerText)
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_備考, rec.InnerText)
												End Select
											Next
										' Indices from the ground survey: the smallest section,
										' holding only info and bikou.
										Case "sihyou"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														' Here info is two-way: only "0" and "1" have keys,
														' so "2" writes nothing in this section alone,
														' unlike every other info field in this method.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_無, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_備考, rec.InnerText)
												End Select
											Next
										' Site-formation work record. Its only choice field
										' besides info is zumen_sel, for whether formation
										' drawings exist.
										Case "zousei_rec"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_不明, True)
														End Select
													Case "zumen_sel"
														' Formation drawings: "0" sets 造成図面_あり, "1" sets
														' 造成図面_なし.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_備考, rec.InnerText)
												End Select
											Next
										' Ground-work record: four free-text fields (method class,
										' method name, work period, work content) plus a report
										' choice.
										Case "kouji_rec"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_不明, True)
														End Select
													Case "method"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法分類, rec.InnerText)
													Case "name"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法名称, rec.InnerText)
													Case "sekou"
														' sekou, the work period, is stored as text and
														' never parsed as a date, so any format passes
														' through.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_施工時期, rec.InnerText)
													Case "naiyou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事内容, rec.InnerText)
													Case "report_sel"
														' Work report: "0" sets 工事報告書_あり, "1" sets 工事報告書_なし,
														' and other values write nothing.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_備考, rec.InnerText)
												End Select
											Next
										' other_rec takes the same field set as kouji_rec above
										' but writes the その他工事記録 keys, so a tag moved between the
										' two sections lands on a different form row.
										Case "other_rec"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_不明, True)
														End Select
													Case "method"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法分類, rec.InnerText)
													Case "name"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法名称, rec.InnerText)
													Case "sekou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_施工時期, rec.InnerText)
													Case "naiyou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事内容, rec.InnerText)
													Case "report_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_備考, rec.InnerText)
												End Select
											Next
									End Select
								Next
							' Foundation group: only kouji_rec children are read. The tag is the
							' same as under kobetu_info, but here it feeds the 住宅基礎等工事記録 keys, so
							' the parent group, not the tag alone, decides the target.
							Case "kiso_info"
								For Each data As XmlElement In child.ChildNodes
									If "kouji_rec" = data.Name Then
										' This list has no report_sel case, so a report_sel
										' element under kiso_info writes nothing.
										For Each rec As XmlElement In data.ChildNodes
											Select Case rec.Name
												Case "info"
													' Same tri-state mapping as the other info fields:
													' "0" 有, "1" 無, "2" 不明, each set to True, with any
													' other value ignored.
													Select Case rec.InnerText
														Case "0"
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_有, True)
														Case "1"
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_無, True)
														Case "2"
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_不明, True)
													End Select
												Case "method"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法分類, rec.InnerText)
												Case "name"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法名称, rec.InnerText)
												Case "sekou"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_施工時期, rec.InnerText)
												Case "naiyou"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工事内容, rec.InnerText)
												Case "bikou"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_備考, rec.InnerText)
											End Select
										Next
									End If
								Next
						End Select
					ElseIf gyomu = 2 Then
						' gyomu = 2 branch: each group, section, field and code below mirrors the
						' gyomu = 1 branch one for one.
						Select Case child.Name
							' Wide-area group for gyomu = 2, with the same four sections read in
							' document order.
							Case "kouiki_info"
								For Each data As XmlElement In child.ChildNodes
									Select Case data.Name
										Case "map"
											'地歴図情報に係る申出書・別添
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														' As in the first branch, only "0", "1" and "2" set
														' a key, and nothing is cleared.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_情報_不明, True)
														End Select
													Case "ekijyouka"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_液状化に関する表記, rec.InnerText)
													Case "bikou_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_添付資料なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化マップ_備考, rec.InnerText)
												End Select
											Next
										' Section and field share the tag rireki here as well; the
										' inner Select keeps them apart.
										Case "rireki"
											'液状化情報に係る申出書・別添
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_情報_不明, True)
														End Select
													Case "rireki"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_敷地周辺の履歴_なし, True)
														End Select
													Case "bikou_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_添付資料なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_液状化履歴_備考, rec.InnerText)
												End Select
											Next
										Case "chikei"
											'地形分類情報に係る申出書・別添
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_情報_不明, True)
														End Select
													Case "name"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_該当する地形名称, rec.InnerText)
													Case "bikou_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_添付資料なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地形分類_備考, rec.InnerText)
												End Select
											Next
										' Other land-use history for gyomu = 2, including the
										' packed data_sel flags.
										Case "rireki_data"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_情報_不明, True)
														End Select
													Case "data_sel"
														Dim rirekiSelect As String = rec.InnerText.Trim
														' The string must be exactly four characters after
														' trimming; then all four keys are written by
														' position, for example "0001" sets only 古地図 True.
														If rirekiSelect.Trim.Length = 4 Then
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_航空写真, (Mid(rirekiSelect, 1, 1) = "1"))
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_地形図, (Mid(rirekiSelect, 2, 1) = "1"))
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_字図, (Mid(rirekiSelect, 3, 1) = "1"))
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_古地図, (Mid(rirekiSelect, 4, 1) = "1"))
														End If
													Case "other"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_その他内容, rec.InnerText)
													Case "bikou_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_添付資料あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_添付資料なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他土地利用履歴_備考, rec.InnerText)
												End Select
											Next
									End Select
								Next
							' Site-specific group for gyomu = 2, with the same six sections and
							' keys as above.
							Case "kobetu_info"
								For Each data As XmlElement In child.ChildNodes
									Select Case data.Name
										Case "sikiti_rec"
											'敷地の地盤調査
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_情報_不明, True)
														End Select
													Case "houhou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_方法, rec.InnerText)
													Case "siyou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_仕様, rec.InnerText)
													Case "sample_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_試料採取_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_敷地の地盤調査_備考, rec.InnerText)
												End Select
											Next
										' No bikou_sel here either, so groundwater attachments are
										' never recorded.
										Case "suii_info"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_情報_不明, True)
														End Select
													Case "water_level"
														' Groundwater level is stored as the raw element
														' text, untrimmed and unparsed.
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_地下水位, rec.InnerText)
													Case "method"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_測定方法, rec.InnerText)
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地下水位_備考, rec.InnerText)
												End Select
											Next
										Case "sihyou"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														' This info field recognises only "0" and "1"; "2"
														' is dropped here too.
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_情報_無, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤調査から得た指標_備考, rec.InnerText)
												End Select
											Next
										Case "zousei_rec"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_情報_不明, True)
														End Select
													Case "zumen_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_造成図面_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_宅地造成工事記録_備考, rec.InnerText)
												End Select
											Next
										' Ground-work record for gyomu = 2. The fields map to the
										' 地盤工事記録 keys, not the foundation keys used under
										' kiso_info.
										Case "kouji_rec"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_情報_不明, True)
														End Select
													Case "method"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法分類, rec.InnerText)
													Case "name"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工法名称, rec.InnerText)
													Case "sekou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_施工時期, rec.InnerText)
													Case "naiyou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事内容, rec.InnerText)
													Case "report_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_工事報告書_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_地盤工事記録_備考, rec.InnerText)
												End Select
											Next
										' Other work record for gyomu = 2, with the same fields as
										' kouji_rec but the その他工事記録 keys.
										Case "other_rec"
											For Each rec As XmlElement In data.ChildNodes
												Select Case rec.Name
													Case "info"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_有, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_無, True)
															Case "2"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_情報_不明, True)
														End Select
													Case "method"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法分類, rec.InnerText)
													Case "name"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工法名称, rec.InnerText)
													Case "sekou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_施工時期, rec.InnerText)
													Case "naiyou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事内容, rec.InnerText)
													Case "report_sel"
														Select Case rec.InnerText
															Case "0"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_あり, True)
															Case "1"
																_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_工事報告書_なし, True)
														End Select
													Case "bikou"
														_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_その他工事記録_備考, rec.InnerText)
												End Select
											Next
									End Select
								Next
							' Foundation group for gyomu = 2: only kouji_rec is read, and other
							' children of kiso_info are skipped.
							Case "kiso_info"
								For Each data As XmlElement In child.ChildNodes
									If "kouji_rec" = data.Name Then
										' As in the first branch, this list has no report_sel, so
										' a foundation work report choice is never written.
										For Each rec As XmlElement In data.ChildNodes
											Select Case rec.Name
												Case "info"
													Select Case rec.InnerText
														Case "0"
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_有, True)
														Case "1"
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_無, True)
														Case "2"
															_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_情報_不明, True)
													End Select
												Case "method"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法分類, rec.InnerText)
												Case "name"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工法名称, rec.InnerText)
												Case "sekou"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_施工時期, rec.InnerText)
												Case "naiyou"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_工事内容, rec.InnerText)
												Case "bikou"
													_document.TemplateConstruction.SetValue(DocumentConstructionKeys.申出書別添_住宅基礎等工事記録_備考, rec.InnerText)
											End Select
										Next
									End If
								Next
						End Select
					End If
				Next
			End If
		Next

	End Sub

#End Region


#End Region

End Class
End Namespace
