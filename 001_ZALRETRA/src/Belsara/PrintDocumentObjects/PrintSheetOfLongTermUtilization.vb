' Fills the utilization-status worksheet of the long-term document by copying template values into
' fixed cells. UpdateWorkSheet reads the used range into an array and writes the header, property
' summary and certification numbers at positions given by the RowKey and ColKey enums. It then
' writes the array back in one assignment and protects the sheet. The older style fills rows up to
' 33. Every other style also fills rows 34 to 41 from the 7-suffixed keys, on the separate _R4_10
' sheet that SheetName selects for those styles.
Imports Izumi.ExcelLateBinding

Namespace Belsara.PrintDocumentObjects
	Public Class PrintSheetOfLongTermUtilization
		Inherits PrintSheetBase

#Region "コンストラクター"
		''' <summary>
		''' Only the owning print document is passed in. The sheet name and the rows written depend
		''' solely on the document's ApplicationDtStyle.
		''' </summary>
		Public Sub New(ByVal printDocument As PrintDocumentBase)
			MyBase.New(printDocument, New PrintSheetBase.PageNumber())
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
				Dim name As String
				' The three older styles share one sheet. R4_10基準 and every other style value
				' return the same _R4_10 name, so the explicit R4_10 case gives the same result as
				' Case Else.
				Select Case _document.Properties.ApplicationDtStyle
					Case DocumentObjects.ApplicationDtStyle.旧基準, _
					DocumentObjects.ApplicationDtStyle.新基準2013, _
					DocumentObjects.ApplicationDtStyle.共通基準2013
						name = "活用状況"
					Case DocumentObjects.ApplicationDtStyle.R4_10基準
						name = "活用状況_R4_10"
					Case Else
						name = "活用状況_R4_10"
				End Select
				Return name
			End Get
		End Property
#End Region

#Region "シートのヘッダーや内容を記載するメソッド"
		''' <summary>
		''' Values are 1-based row indices into the used-range array. Gaps such as 4 and 6–10 are
		''' rows this class never writes. Certification rows read keys in groups by suffix: 1 for
		''' rows 11–15, 2 for 16–20, 4 for 21–25, 6 for 26–33, and 7 for 34–41.
		''' </summary>
		Private Enum RowKey
			''' <summary>商標タイトル行</summary>
			タイトル = 1
			''' <summary>物件概要名称行</summary>
			名称 = 2
			''' <summary>物件概要所在地行</summary>
			所在地 = 3
			''' <summary>物件概要設計者行</summary>
			設計者氏名 = 5
			''' <summary>基本事項劣化軽減措置行：特認行</summary>
			劣化_特認 = 11
			''' <summary>基本事項劣化軽減措置行：型式行</summary>
			劣化_型式 = 12
			''' <summary>基本事項劣化軽減措置行：認定書行</summary>
			劣化_認証書 = 13
			''' <summary>基本事項劣化軽減措置行：確認書行</summary>
			劣化_確認書 = 14
			''' <summary>基本事項劣化軽減措置行：証明書行</summary>
			劣化_証明書 = 15
			''' <summary>基本事項耐震性向上措置行：特認行</summary>
			耐震_特認 = 16
			''' <summary>基本事項耐震性向上措置行：型式行</summary>
			耐震_型式 = 17
			''' <summary>基本事項耐震性向上措置行：認定書行</summary>
			耐震_認証書 = 18
			''' <summary>基本事項耐震性向上措置行：確認書行</summary>
			耐震_確認書 = 19
			''' <summary>基本事項耐震性向上措置行：証明書行</summary>
			耐震_証明書 = 20
			''' <summary>基本事項維持管理容易化措置行：特認行</summary>
			維持_特認 = 21
			''' <summary>基本事項維持管理容易化措置行：型式行</summary>
			維持_型式 = 22
			''' <summary>基本事項維持管理容易化措置行：認定書行</summary>
			維持_認証書 = 23
			''' <summary>基本事項維持管理容易化措置行：確認書行</summary>
			維持_確認書 = 24
			''' <summary>基本事項維持管理容易化措置行：証明書行</summary>
			維持_証明書 = 25
			''' <summary>基本事項断熱等性能等級行：特認行</summary>
			断熱_特認 = 26
			''' <summary>基本事項断熱等性能等級行：型式行</summary>
			断熱_型式1 = 27
			''' <summary>基本事項断熱等性能等級行：型式行</summary>
			断熱_型式2 = 28
			''' <summary>基本事項断熱等性能等級行：３型式行</summary>
			断熱_型式3 = 29
			''' <summary>基本事項断熱等性能等級行：４型式行</summary>
			断熱_型式4 = 30
			''' <summary>基本事項断熱等性能等級行：認定書行</summary>
			断熱_認証書 = 31
			''' <summary>基本事項断熱等性能等級行：確認書行</summary>
			断熱_確認書 = 32
			''' <summary>基本事項断熱等性能等級行：証明書行</summary>
			断熱_証明書 = 33

			一次_特認 = 34
			一次_型式1 = 35
			一次_型式2 = 36
			一次_型式3 = 37
			一次_型式4 = 38
			一次_認証書 = 39
			一次_確認書 = 40
			一次_証明書 = 41
		End Enum
		''' <summary>
		''' These are column indices into the same array. Every certification value goes to column
		''' 23, so the used range must reach at least column 23 and, for newer styles, row 41, or
		''' Array.SetValue throws IndexOutOfRangeException.
		''' </summary>
		Private Enum ColKey
			''' <summary>商標タイトル</summary>
			タイトル = 1
			''' <summary>物件概要</summary>
			物件概要 = 8
			''' <summary>基本事項認定番号</summary>
			認定番号 = 23
		End Enum

		Public Overrides Sub UpdateWorkSheet(ByVal workSheet As WorkSheet)
			Dim sheet As WorkSheet = workSheet

			Dim dataRange As Range = sheet.UsedRange
			' The array is indexed from 1, so enum values serve directly as indices. Nothing
			' reaches the sheet until the array is assigned back at the end.
			Dim data As Object(,) = DirectCast(dataRange.Value, Object(,))

			Dim tmp As String = ""
			Dim docTemplate As DocumentObjects.DocumentTemplateWorkPageLongTerm = _document.TemplateLongTerm

			' データテンプレート
			Select Case _document.Properties.ApplicationDtStyle
				' The older style writes the title, the property summary and certification rows
				' 11–33, and never goes past row 33.
				Case DocumentObjects.ApplicationDtStyle.旧基準
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ヘッダー), RowKey.タイトル, ColKey.タイトル)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の名称), RowKey.名称, ColKey.物件概要)
					' The address is the upper line alone, or the upper line, a line feed
					' (ChrW(10)) and the lower line when the lower line is non-empty. Upper "A"
					' with an empty lower line gives just "A", with no trailing break.
					tmp = docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の所在地_上段)
					If docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の所在地_下段).Length > 0 Then
						tmp = tmp & ChrW(10) & docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の所在地_下段)
					End If
					data.SetValue(tmp, RowKey.所在地, ColKey.物件概要)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_設計者等の氏名), RowKey.設計者氏名, ColKey.物件概要)

					' Each certification value is copied even when empty, so an unused row shows
					' an empty cell and not whatever the template held there.
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1), RowKey.劣化_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1), RowKey.劣化_型式, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1), RowKey.劣化_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1), RowKey.劣化_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1), RowKey.劣化_証明書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2), RowKey.耐震_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2), RowKey.耐震_型式, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2), RowKey.耐震_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2), RowKey.耐震_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2), RowKey.耐震_証明書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認4), RowKey.維持_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式4), RowKey.維持_型式, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書4), RowKey.維持_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書4), RowKey.維持_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書4), RowKey.維持_証明書, ColKey.認定番号)
					' Rows 26–33 read the same eight 6-suffixed keys that
					' PrintSheetOfLongTermDesignSide5 checks when setting its mask flags.
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認6), RowKey.断熱_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_1), RowKey.断熱_型式1, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_2), RowKey.断熱_型式2, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_3), RowKey.断熱_型式3, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_4), RowKey.断熱_型式4, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書6), RowKey.断熱_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書6), RowKey.断熱_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書6), RowKey.断熱_証明書, ColKey.認定番号)

				Case Else
					' Newer styles repeat the header, summary and rows 11–33 exactly as above,
					' then add rows 34–41.
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ヘッダー), RowKey.タイトル, ColKey.タイトル)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の名称), RowKey.名称, ColKey.物件概要)
					tmp = docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の所在地_上段)
					If docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の所在地_下段).Length > 0 Then
						tmp = tmp & ChrW(10) & docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_建築物の所在地_下段)
					End If
					data.SetValue(tmp, RowKey.所在地, ColKey.物件概要)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_設計者等の氏名), RowKey.設計者氏名, ColKey.物件概要)

					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認1), RowKey.劣化_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式1), RowKey.劣化_型式, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書1), RowKey.劣化_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書1), RowKey.劣化_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書1), RowKey.劣化_証明書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認2), RowKey.耐震_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式2), RowKey.耐震_型式, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書2), RowKey.耐震_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書2), RowKey.耐震_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書2), RowKey.耐震_証明書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認4), RowKey.維持_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式4), RowKey.維持_型式, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書4), RowKey.維持_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書4), RowKey.維持_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書4), RowKey.維持_証明書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_特認6), RowKey.断熱_特認, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_1), RowKey.断熱_型式1, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_2), RowKey.断熱_型式2, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_3), RowKey.断熱_型式3, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_型式6_4), RowKey.断熱_型式4, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_認定書6), RowKey.断熱_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_確認書6), RowKey.断熱_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_証明書6), RowKey.断熱_証明書, ColKey.認定番号)

					'７型式
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_特認7), RowKey.一次_特認, ColKey.認定番号)
					' Rows 34–41 are written only in this branch, one 7-suffixed key per row in
					' the same order as the 6-suffixed group.
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_型式7_1), RowKey.一次_型式1, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_型式7_2), RowKey.一次_型式2, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_型式7_3), RowKey.一次_型式3, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_型式7_4), RowKey.一次_型式4, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_認定書7), RowKey.一次_認証書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_確認書7), RowKey.一次_確認書, ColKey.認定番号)
					data.SetValue(docTemplate.GetValue(DocumentObjects.DocumentLongTermKeys.長期活用状況_ERI用_証明書7), RowKey.一次_証明書, ColKey.認定番号)

			End Select

			docTemplate = Nothing

			' The whole array goes back to the sheet in this single write.
			dataRange.Value = data

			' Protection is applied after the write, and the range and sheet wrappers are disposed
			' after their last use.
			sheet.Protect()

			dataRange.Dispose()
			sheet.Dispose()

		End Sub
#End Region

	End Class
End Namespace
