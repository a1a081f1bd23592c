' Fills a long-term design fifth-side worksheet for reinforced-concrete or wood/steel
' construction, then greys out the areas that do not apply. UpdateWorkSheet first calls
' CheckMaskFlags to set the four mask fields. It reads the whole used range into one array,
' replaces each cell whose text starts with "#" by a value looked up from the document's long-term
' template, and writes the array back in one assignment. It then calls CellMask_RC or
' CellMask_WDST, which read the same mask fields to choose which rectangles to paint, and finally
' protects the sheet. The mask fields hold valid values only after CheckMaskFlags has run in the
' same update.
Imports Izumi.ExcelLateBinding
Imports Belsara.Utilitys

Namespace Belsara.PrintDocumentObjects
	Public Class PrintSheetOfLongTermDesignSide5
		Inherits PrintSheetBase
		''' <summary>
		''' Set once by the constructor. It picks the sheet name, the base added to every template
		''' offset, and which mask routine runs.
		''' </summary>
		Private _struct As DocumentObjects.ConstructionTypes = DocumentObjects.ConstructionTypes.None
		''' <summary>
		''' Mask flags are set by CheckMaskFlags at the start of each UpdateWorkSheet. The cell loop
		''' reads _doMask2 and _doMask5 to blank text cells, and the CellMask routines read all four
		''' to choose areas to paint.
		''' </summary>
		Private _doMask1 As Boolean = False
		Private _doMask2 As Boolean = False
		Private _doMask3 As Boolean = False
		Private _doMask5 As Boolean = False

#Region "コンストラクター"
		''' <summary>
		''' The structure is stored as given. A value other than RC造, W造 or S造 leaves SheetName as
		''' an empty string and distKey at None, and it falls through to the wood/steel mask
		''' routine.
		''' </summary>
		Public Sub New(ByVal printDocument As PrintDocumentBase, ByVal struct As DocumentObjects.ConstructionTypes)
			MyBase.New(printDocument, New PrintSheetBase.PageNumber())
			_struct = struct
		End Sub
#End Region

#Region "プロパティー"
		Public Overrides ReadOnly Property BookBase() As PrintDocumentBase
			Get
				Return _printDocument
			End Get
		End Property
		Public Overrides ReadOnly Property SheetName() As String
			Get
				Dim name As String = ""
				' The three older ApplicationDtStyle values use the base sheets, and every other
				' style value uses the _R4_10 sheets. W造 and S造 always share the wood sheet.
				Select Case _document.Properties.ApplicationDtStyle
					Case DocumentObjects.ApplicationDtStyle.旧基準, _
					DocumentObjects.ApplicationDtStyle.新基準2013, _
					DocumentObjects.ApplicationDtStyle.共通基準2013
						Select Case _struct
							Case DocumentObjects.ConstructionTypes.RC造
								name = "RC五面"
							Case DocumentObjects.ConstructionTypes.W造, DocumentObjects.ConstructionTypes.S造
								name = "木造五面"
						End Select
					Case Else

						Select Case _struct
							Case DocumentObjects.ConstructionTypes.RC造
								name = "RC五面_R4_10"
							Case DocumentObjects.ConstructionTypes.W造, DocumentObjects.ConstructionTypes.S造
								name = "木造五面_R4_10"
						End Select
				End Select

				Return name
			End Get
		End Property
#End Region

#Region "シートのヘッダーや内容を記載するメソッド"
		Private Enum CellKey
			none = -1

			'＜住宅規模記載図書＞-----------------------------------------------------------
			住宅規模_面積75平米以上 = 11000
			住宅規模_40平米以上_階 = 11002
			住宅規模_40平米以上_平米 = 11003
			住宅規模_40平米以上_階段 = 11004
			住宅規模_コメント欄 = 11005
			住宅規模記載図書_面積表 = 11900
			住宅規模記載図書_平面図 = 11901
			住宅規模記載図書_自由チェック = 11902
			住宅規模記載図書_自由記入欄 = 11903

			'＜維持保全の方法記載図書＞-----------------------------------------------------------
			維持保全_30年以上 = 12000
			維持保全_その他基準適合 = 12010
			維持保全記載図書_申請書 = 12900
			維持保全記載図書_計画書 = 12901
			維持保全記載図書_自由チェック = 12902
			維持保全記載図書_自由記入欄 = 12903

			'＜資金計画記載図書＞-----------------------------------------------------------
			資金計画_建築費用 = 13000
			資金計画_維持保全費用 = 13010
			資金計画記載図書_申請書 = 13900
			資金計画記載図書_自由チェック = 13901
			資金計画記載図書_自由記入欄 = 13902

			'＜居住環境記載図書＞-----------------------------------------------------------
			居住環境_地区計画適合 = 14000
			居住環境_選定公表該当なし = 14001
			居住環境_選定公表なし = 14002
			居住環境_建築制限区域外 = 14010
			居住環境_建築制限選定公表なし = 14011
			居住環境_コメントチェック = 14020
			居住環境_コメント = 14021
			居住環境記載図書_別添 = 14900
			居住環境記載図書_自由チェック = 14901
			居住環境記載図書_自由記入欄 = 14902
		End Enum


		Public Overrides Sub UpdateWorkSheet(ByVal workSheet As WorkSheet)
			'-----------------------------------------------------------------
			CheckMaskFlags()
			Dim sheet As WorkSheet = workSheet
			Dim dataRange As Range = sheet.UsedRange

			' Reading Value once into an array, and writing it back once at the end, keeps the
			' per-cell work in memory. The array is indexed from 1 in both dimensions, which is
			' what both loops assume.
			Dim data As Object(,) = DirectCast(dataRange.Value, Object(,))

			'ワークシートのUsedRangeは最初が１から（例：C4からの使用でもR1C1からになる）

			Dim docTemplate As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm

			For r As Integer = 1 To data.GetLength(0)
				For c As Integer = 1 To data.GetLength(1)
					' Cell (1,1) is always overwritten with the title, whatever the template holds
					' there.
					If r = 1 And c = 1 Then
						data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.併用共通_タイトル), r, c)
					Else
						' Only cells whose trimmed text starts with "#" are markers, and all other
						' template text is left as read. Mid(...,2) drops the "#" and
						' ConvertValue.ToInt turns the rest into a CellKey offset, so "#11003"
						' gives 11003.
						If Not data(r, c) Is Nothing AndAlso _
							data(r, c).ToString.Trim.StartsWith("#") Then
							'ターゲット（テンプレート）セルの位置を調べて、処理するキー値（テンプレートの左上セルからのオフセット値）を知る。
							'（処理するキー値に、対象物件に対応するテンプレートのキー値の開始位置を加えるとアクセスキーになる）
							Dim cellKeyValue As Integer = ConvertValue.ToInt(Mid(data(r, c).ToString.Trim, 2))

							' A marker equal to LongTermJudgeInput always prints an empty box,
							' with no data lookup.
							If cellKeyValue = LongTermJudgeInput Then
								data.SetValue("□", r, c)
							Else
								'対象物件のデータ値を参照して、処理する（記載する）
								Dim cellValue As String = ""

								'通常キー値にオフセット値を加え、オフセット変換後の「物件データキー」に対応する、
								'DocumentDataItemオブジェクトの「Value」プロパティーが値の格納場所です
								Dim distKey As DocumentObjects.DocumentLongTermKeys = DocumentObjects.DocumentLongTermKeys.None
								' The data key is the cell offset plus a per-structure base, so
								' one set of template offsets serves both layouts. For example,
								' "#11003" on an RC sheet reads key 併用ＲＣ第五面Base + 11003, and on a
								' wood or steel sheet it reads 併用木造第五面Base + 11003.
								Select Case _struct
									Case DocumentObjects.ConstructionTypes.RC造
										distKey = DocumentObjects.DocumentLongTermKeys.併用ＲＣ第五面Base
									Case DocumentObjects.ConstructionTypes.W造, DocumentObjects.ConstructionTypes.S造
										distKey = DocumentObjects.DocumentLongTermKeys.併用木造第五面Base
								End Select

								Dim isSpecialValue As Boolean = False
								Dim distDataKey As Integer = cellKeyValue + distKey

								' Region and free-text keys of both structures are matched on the
								' full data key and treated as text instead of check boxes.
								Select Case distDataKey
									Case DocumentObjects.DocumentLongTermKeys.併用木造第五面_6_地域, _
											DocumentObjects.DocumentLongTermKeys.併用木造第五面_自由記載箇所, _
											DocumentObjects.DocumentLongTermKeys.併用ＲＣ第五面_6_地域, _
											DocumentObjects.DocumentLongTermKeys.併用ＲＣ第五面_自由記載箇所
										'「申請対象」のマルの位置が複数あるセル範囲
										isSpecialValue = True

								End Select


								Dim isSpecialContentCell As Boolean = False

								' Variable-length text cells are matched by their CellKey offset
								' alone. This test runs only when the key test above did not
								' match. isSpecialContentCell marks these cells so that _doMask5
								' can blank them below.
								If isSpecialValue = False Then
									'特殊条件コンテンツ処理（コンテンツの行数が可変長なセル：つまり「物件データキー」の物件データセルに記入されているテキストの行数が、
									' セルの幅により折り返しテキストとなり、縦方向に長くなればなるほどテキスト部分のセルの結合幅を広げて長くなってしまうような
									'「目視でも処理内容が規定内容を超えていないか確認を要する（処理内容はあらかじめ設定された規定文範囲内（何行までか）に収める性質のもの」）
									Select Case cellKeyValue
										Case CellKey.住宅規模_40平米以上_階, _
														CellKey.住宅規模_40平米以上_平米, _
														CellKey.住宅規模_40平米以上_階段, _
														CellKey.住宅規模_コメント欄, _
														CellKey.住宅規模記載図書_自由記入欄, _
														CellKey.維持保全記載図書_自由記入欄, _
														CellKey.資金計画記載図書_自由記入欄, _
														CellKey.居住環境_コメント, _
														CellKey.居住環境記載図書_自由記入欄
											isSpecialValue = True
											isSpecialContentCell = True
									End Select

								End If


								' Text cells are filled as follows. A distDataKey equal to one of
								' the two literal keys follows _doMask2, the listed content cells
								' follow _doMask5, and the remaining text keys are always filled.
								' When a mask applies, or DataDictionary lacks the key, cellValue
								' stays "" and the marker cell is cleared.
								If isSpecialValue = True Then
									Select Case distDataKey
										'申請対象であることについてマルを付ける位置が複数あるセル
										Case 40410907, 40310907
											If _doMask2 = False Then
												'対応保存キーに対応する値を参照して記載する
												If docTemplate.DataDictionary.ContainsKey(distDataKey) = True Then
													cellValue = docTemplate.GetValue(CType(distDataKey, DocumentObjects.DocumentLongTermKeys))
												Else
													cellValue = ""
												End If
											End If

										Case Else
											If isSpecialContentCell = True Then

												If _doMask5 = False Then
													'対応保存キーに対応する値を参照して記載する
													If docTemplate.DataDictionary.ContainsKey(distDataKey) = True Then
														cellValue = docTemplate.GetValue(CType(distDataKey, DocumentObjects.DocumentLongTermKeys))
													Else
														cellValue = ""
													End If
												End If
											Else

												'対応保存キーに対応する値を参照して記載する
												If docTemplate.DataDictionary.ContainsKey(distDataKey) = True Then
													cellValue = docTemplate.GetValue(CType(distDataKey, DocumentObjects.DocumentLongTermKeys))
												Else
													cellValue = ""
												End If
											End If
									End Select

								Else
									'対応保存キーに対応する値を参照して記載する
									If docTemplate.DataDictionary.ContainsKey(distDataKey) = True Then
										' Every other marker is a check box. A True stored value
										' prints "■", and False prints "□". A key missing from
										' DataDictionary also prints "□", so no "#" marker
										' survives into the output.
										cellValue = If(docTemplate.GetBoolValue(CType(distDataKey, DocumentObjects.DocumentLongTermKeys)) = True, "■", "□")

									Else
										cellValue = "□"
									End If
								End If

								data.SetValue(cellValue, r, c)

							End If
						End If
					End If
				Next
			Next

			docTemplate = Nothing

			' Values must be back on the sheet before masking and Protect. The mask routines only
			' change cell colours and never read this array.
			dataRange.Value = data

			'---------------------------------------------------------------------------------------------
			'申請住宅以降のアウタースキンへのマスク

			Select Case _struct
				' RC造 uses its own coordinates. Every other structure, including None, gets the
				' wood/steel layout.
				Case DocumentObjects.ConstructionTypes.RC造
					CellMask_RC(sheet)

				Case Else
					CellMask_WDST(sheet)
			End Select

			' Protection is applied only after all painting. The range and sheet wrappers are
			' disposed after their last use.
			sheet.Protect()

			dataRange.Dispose()
			sheet.Dispose()

		End Sub
		''' <summary>
		''' Recomputes all four mask flags from the current template data. They are reset first so a
		''' value from an earlier update never carries over. This must run before the cell loop,
		''' which already reads _doMask2 and _doMask5.
		''' </summary>
		Private Sub CheckMaskFlags()
			_doMask1 = False
			_doMask2 = False
			_doMask3 = False
			_doMask5 = False

			Dim docTemplate As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm

			Select Case _document.Properties.ApplicationDtStyle
				Case DocumentObjects.ApplicationDtStyle.旧基準
					' _doMask1 is True only when all eight 6-suffixed utilization entries are
					' empty strings. A single non-empty 型式6_2, for instance, makes it False.
					_doMask1 = (docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認6).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_1).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_2).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_3).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_4).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書6).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書6).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書6).Length = 0)

					' _doMask2 is evaluated only when at least one of the first six of those
					' entries is non-empty, so 確認書6 or 証明書6 alone leave it False. Its value is
					' then the stored check for the structure, which RC reads through a literal
					' key.
					If docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認6).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_1).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_2).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_3).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_4).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書6).Length > 0 Then

						'内容（併用の場合、木造系基本設計図書とRC造系基本設計図書のどちらか一方）
						Select Case _struct
							Case DocumentObjects.ConstructionTypes.RC造
								_doMask2 = docTemplate.GetBoolValue(CType(40410010, DocumentObjects.DocumentLongTermKeys))

							Case Else
								_doMask2 = docTemplate.GetBoolValue(DocumentObjects.DocumentLongTermKeys.併用木造第五面_認定書等_住宅)
						End Select
					End If

				' Every other style evaluates the same conditions as the older style above.
				Case Else
					_doMask1 = (docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認6).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_1).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_2).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_3).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_4).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書6).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書6).Length = 0 AndAlso _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書6).Length = 0)

					If docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認6).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_1).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_2).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_3).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_4).Length > 0 OrElse _
								docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書6).Length > 0 Then

						'内容（併用の場合、木造系基本設計図書とRC造系基本設計図書のどちらか一方）
						Select Case _struct
							Case DocumentObjects.ConstructionTypes.RC造
								_doMask2 = docTemplate.GetBoolValue(CType(40410010, DocumentObjects.DocumentLongTermKeys))
							Case Else
								_doMask2 = docTemplate.GetBoolValue(DocumentObjects.DocumentLongTermKeys.併用木造第五面_認定書等_住宅)
						End Select
					End If

			End Select

			'適用する基準
			Select Case _struct
				Case DocumentObjects.ConstructionTypes.RC造
					_doMask3 = docTemplate.GetBoolValue(CType(40410022, DocumentObjects.DocumentLongTermKeys))
				Case Else
					_doMask3 = docTemplate.GetBoolValue(DocumentObjects.DocumentLongTermKeys.併用木造第五面_適用する基準_附則)
			End Select

			' _doMask5 depends only on the runtime type of the owning print document, never on
			' stored data.
			_doMask5 = TypeOf _printDocument Is PrintDocumentOfLongTermDesignContentSub

			docTemplate = Nothing
		End Sub

		''' <summary>
		''' 木造系のマスク処理
		''' </summary>
		''' <param name="sheet"></param>
		''' <remarks>各セルの開始座標は（左上基準で）１から（２，２の場合「Ｂ２」）</remarks>
		Private Sub CellMask_WDST(ByVal sheet As WorkSheet)
			' Each array holds the four coordinates passed to sheet.Range, in order, for one
			' masked rectangle. They must match the wood/steel template layout.
			Dim cell5Row1 As Integer() = New Integer() {5, 5, 6, 31}
			Dim cell6Row1 As Integer() = New Integer() {7, 5, 25, 36}
			Dim cell7Row1 As Integer() = New Integer() {10, 5, 13, 31}
			Dim cell7Row2 As Integer() = New Integer() {14, 5, 19, 31}
			Dim cellEx As Integer() = New Integer() {26, 1, 50, 39}
			Dim cell7Row2Base As Integer() = New Integer() {9, 5, 12, 31}

			Dim MaskRange As Range = Nothing

			Dim docTemplate As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm

			If _doMask1 Then
				'第五面ベース
				MaskRange = sheet.Range(cell5Row1(0), cell5Row1(1), cell5Row1(2), cell5Row1(3))
				CellColorPaint(MaskRange, Drawing.Color.DarkGray)
				' MaskRange is reused for every rectangle, so each one is disposed right after
				' painting and before the variable is reassigned.
				MaskRange.Dispose()
			End If
			' When _doMask2 is True only the large block is painted. Otherwise the older styles
			' always paint exactly one of the two structure areas, chosen by _doMask3. Newer
			' styles paint cell7Row2Base only when _doMask3 is True.
			If _doMask2 Then
				'第五面ベース
				MaskRange = sheet.Range(cell6Row1(0), cell6Row1(1), cell6Row1(2), cell6Row1(3))
				CellColorPaint(MaskRange, Drawing.Color.DarkGray)
				MaskRange.Dispose()
			Else
				Select Case _document.Properties.ApplicationDtStyle
					Case DocumentObjects.ApplicationDtStyle.旧基準, _
								DocumentObjects.ApplicationDtStyle.新基準2013, _
								DocumentObjects.ApplicationDtStyle.共通基準2013
						If _doMask3 Then
							'基本構造(地域)
							MaskRange = sheet.Range(cell7Row1(0), cell7Row1(1), cell7Row1(2), cell7Row1(3))
						Else
							'基本構造(自由記載)
							MaskRange = sheet.Range(cell7Row2(0), cell7Row2(1), cell7Row2(2), cell7Row2(3))
						End If
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()

					Case Else
						If _doMask3 Then
							'第五面ベース
							MaskRange = sheet.Range(cell7Row2Base(0), cell7Row2Base(1), cell7Row2Base(2), cell7Row2Base(3))
							CellColorPaint(MaskRange, Drawing.Color.DarkGray)
							MaskRange.Dispose()
						End If

				End Select

			End If

			' 6-6
			If _doMask5 Then
				MaskRange = sheet.Range(cellEx(0), cellEx(1), cellEx(2), cellEx(3))
				CellColorPaint(MaskRange, Drawing.Color.DarkGray)
				MaskRange.Dispose()

			End If

			' 仕様基準ただし書き
			Select Case _document.Properties.ApplicationDtStyle
				Case DocumentObjects.ApplicationDtStyle.旧基準, _
								DocumentObjects.ApplicationDtStyle.新基準2013, _
								DocumentObjects.ApplicationDtStyle.共通基準2013

				Case Else
					If docTemplate.GetBoolValue(DocumentObjects.DocumentLongTermKeys.併用木造第五面_仕様基準) Then
						Dim cell702Row0 As Integer() = New Integer() {23, 9, 25, 31}
						Dim cell702Row1 As Integer() = New Integer() {28, 9, 30, 31}
						Dim cell702Row2 As Integer() = New Integer() {31, 5, 44, 31}

						MaskRange = sheet.Range(cell702Row0(0), cell702Row0(1), cell702Row0(2), cell702Row0(3))
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()

						MaskRange = sheet.Range(cell702Row1(0), cell702Row1(1), cell702Row1(2), cell702Row1(3))
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()

						MaskRange = sheet.Range(cell702Row2(0), cell702Row2(1), cell702Row2(2), cell702Row2(3))
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()
					End If

			End Select


			docTemplate = Nothing

		End Sub

		''' <summary>
		''' ＲＣ造のマスク処理
		''' </summary>
		''' <param name="sheet"></param>
		''' <remarks>各セルの開始座標は（左上基準で）１から（２，２の場合「Ｂ２」）</remarks>
		Private Sub CellMask_RC(ByVal sheet As WorkSheet)
			' The arrays match the wood/steel routine except that the RC template runs three rows
			' longer lower down. cell6Row1 ends at 28 instead of 25, cellEx uses 29 and 53 instead
			' of 26 and 50, and the 仕様基準 arrays below have their first and third values raised by
			' 3 (23→26, 28→31, 31→34).
			Dim cell5Row1 As Integer() = New Integer() {5, 5, 6, 31}
			Dim cell6Row1 As Integer() = New Integer() {7, 5, 28, 36}
			Dim cell7Row1 As Integer() = New Integer() {10, 5, 13, 31}
			Dim cell7Row2 As Integer() = New Integer() {14, 5, 19, 31}
			Dim cellEx As Integer() = New Integer() {29, 1, 53, 39}
			Dim cell7Row2Base As Integer() = New Integer() {9, 5, 12, 31}

			Dim MaskRange As Range = Nothing

			Dim docTemplate As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm

			If _doMask1 Then
				'第五面ベース
				MaskRange = sheet.Range(cell5Row1(0), cell5Row1(1), cell5Row1(2), cell5Row1(3))
				CellColorPaint(MaskRange, Drawing.Color.DarkGray)
				MaskRange.Dispose()
			End If
			' The branching matches CellMask_WDST exactly. Only the coordinates and the RC 仕様基準
			' key differ.
			If _doMask2 Then
				'第五面ベース
				MaskRange = sheet.Range(cell6Row1(0), cell6Row1(1), cell6Row1(2), cell6Row1(3))
				CellColorPaint(MaskRange, Drawing.Color.DarkGray)
				MaskRange.Dispose()
			Else
				Select Case _document.Properties.ApplicationDtStyle
					Case DocumentObjects.ApplicationDtStyle.旧基準, _
								DocumentObjects.ApplicationDtStyle.新基準2013, _
								DocumentObjects.ApplicationDtStyle.共通基準2013
						If _doMask3 Then
							'基本構造(地域)
							MaskRange = sheet.Range(cell7Row1(0), cell7Row1(1), cell7Row1(2), cell7Row1(3))
						Else
							'基本構造(自由記載)
							MaskRange = sheet.Range(cell7Row2(0), cell7Row2(1), cell7Row2(2), cell7Row2(3))
						End If
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()

					Case Else
						If _doMask3 Then
							'第五面ベース
							MaskRange = sheet.Range(cell7Row2Base(0), cell7Row2Base(1), cell7Row2Base(2), cell7Row2Base(3))
							CellColorPaint(MaskRange, Drawing.Color.DarkGray)
							MaskRange.Dispose()
						End If
				End Select

			End If

			' 6-6
			If _doMask5 Then
				MaskRange = sheet.Range(cellEx(0), cellEx(1), cellEx(2), cellEx(3))
				CellColorPaint(MaskRange, Drawing.Color.DarkGray)
				MaskRange.Dispose()

			End If

			' 仕様基準ただし書き
			Select Case _document.Properties.ApplicationDtStyle
				Case DocumentObjects.ApplicationDtStyle.旧基準, _
								DocumentObjects.ApplicationDtStyle.新基準2013, _
								DocumentObjects.ApplicationDtStyle.共通基準2013

				Case Else
					' The RC 仕様基準 check controls the same three extra areas, shifted three rows
					' down from the wood layout.
					If docTemplate.GetBoolValue(DocumentObjects.DocumentLongTermKeys.併用ＲＣ第五面_仕様基準) Then
						Dim cell702Row0 As Integer() = New Integer() {26, 9, 28, 31}
						Dim cell702Row1 As Integer() = New Integer() {31, 9, 33, 31}
						Dim cell702Row2 As Integer() = New Integer() {34, 5, 47, 31}

						MaskRange = sheet.Range(cell702Row0(0), cell702Row0(1), cell702Row0(2), cell702Row0(3))
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()

						MaskRange = sheet.Range(cell702Row1(0), cell702Row1(1), cell702Row1(2), cell702Row1(3))
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()

						MaskRange = sheet.Range(cell702Row2(0), cell702Row2(1), cell702Row2(2), cell702Row2(3))
						CellColorPaint(MaskRange, Drawing.Color.DarkGray)
						MaskRange.Dispose()
					End If

			End Select


			docTemplate = Nothing

		End Sub

#End Region

	End Class
End Namespace
