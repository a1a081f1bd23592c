' Wraps the long-term detail section of a Document, giving typed reads and writes over
' DocumentLongTermKeys that all go through SimpleDocumentBase. StoreLongTerm and
' StoreLongTermAfterH280401 run for a given work page. They choose the agency-name field for the
' form variant (change or new, one- or two-person layout), add an honorific suffix through
' SetSuffic and copy it into 相互同期_所管行政庁名. They also write seismic-grade values into the 等級1_1 to
' 等級1_3 keys of _document.Mearsurement. AfterEdit reads the construction type once and runs its
' edit steps in a fixed order. Option Compare Text makes the string comparison in SetSuffic
' text-based rather than binary.
Option Compare Text
Imports ZALRETRA
Namespace DocumentObjects
	Partial Public Class DocumentTemplateWorkPageLongTerm
		Inherits SimpleDocumentBase

		''' <summary>
		''' XMLの要素名(長期優良)
		''' </summary>
		Private Const _xmlElementName = "詳細情報_長期優良"

#Region "コンストラクタ"

		''' <summary>
		''' The methods below reach other sections (ApplicationSummary, Properties, Overview,
		''' Mearsurement) through _document, which this class uses but does not assign.
		''' </summary>
		Public Sub New(ByVal document As Document)

			MyBase.New(document)

		End Sub

#End Region

#Region "値をセットする関数"

		''' <summary>
		''' XMLの要素名(長期優良)を返す
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Overrides ReadOnly Property XmlElementName As String
			Get
				' The element name passes through ZALRETRAConstants before use rather than being
				' returned as is.
				Return ZALRETRAConstants.CheckXmlElementNameText(_xmlElementName)
			End Get
		End Property
#End Region

#Region "値を取得する関数"

		''' <summary>
		''' 名羅列で区切った文字列を返す．
		''' </summary>
		''' <param name="key">キー</param>
		''' <returns></returns>
		Public Function GetValue(ByVal key As DocumentLongTermKeys) As String
			' Each accessor forwards its enum key to the matching SimpleDocumentBase routine, so
			' key lookup, storage and type conversion all happen in the base class.
			Return MyBase.BaseGetValue(key)
		End Function

		''' <summary>
		''' Integerの値を返す．
		''' </summary>
		''' <param name="key">キー</param>
		''' <returns></returns>
		Public Function GetIntValue(ByVal key As DocumentLongTermKeys) As Integer
			Return MyBase.BaseGetIntValue(key)
		End Function

		''' <summary>
		''' Boolの値を返す．
		''' </summary>
		''' <param name="key">キー</param>
		''' <returns></returns>
		Public Function GetBoolValue(ByVal key As DocumentLongTermKeys) As Boolean
			Return MyBase.BaseGetBoolValue(key)
		End Function

		''' <summary>
		''' 文字列をセットする
		''' </summary>
		''' <param name="key">キー</param>
		''' <param name="value">値</param>
		''' <remarks></remarks>
		Public Sub SetValue(ByVal key As DocumentLongTermKeys, ByVal value As String)

			MyBase.BaseSetValue(key, value)

		End Sub

		''' <summary>
		''' Handles three page keys; any other key only performs the requester-flag reads below and
		''' changes nothing.
		''' </summary>
		Public Sub StoreLongTerm(ByVal workPageKey As WorkPageKeys)

			Dim tmpstr = ""

			' Sentinel -1 means no requester is flagged for the first sheet.
			Dim kubun = -1

			' The first flagged requester from 1 to 5 wins. For example, if flags 2 and 4 are both
			' set, kubun becomes 2. Within this method only -1 versus any other value matters: -1
			' selects the one-person fields, and anything else selects the two-person fields.
			If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
				kubun = 1
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
				kubun = 2
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
				kubun = 3
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
				kubun = 4
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
				kubun = 5
			End If

			Select Case workPageKey
				Case WorkPageKeys.長期_技術的審査依頼書

					' The change-application flag decides between the change-request field and the
					' new-request field; kubun decides the layout.
					If kubun = -1 Then
						If _document.Properties.IsModifiedLontTerm Then
							tmpstr = GetValue(DocumentLongTermKeys.変更依頼書_一名用_3_適合証を交付した者)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.依頼書_一名用_所管行政庁名)
						End If
					Else
						If _document.Properties.IsModifiedLontTerm Then
							tmpstr = GetValue(DocumentLongTermKeys.変更依頼書_二名用_3_適合証を交付した者)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.依頼書_二名用_所管行政庁名)
						End If
					End If

					If tmpstr.Length > 0 Then
						tmpstr = SetSuffic(tmpstr)
					End If

					' Written even when empty, so it always overwrites whatever the synced field
					' held before.
					SetValue(DocumentLongTermKeys.相互同期_所管行政庁名, tmpstr)

					' A requester count of exactly 2 reads the two-person checkboxes; any other
					' count, 0 included, reads the one-person ones.
					Select Case _document.ApplicationSummary(PersonPages.代表以外の依頼者)
						Case 2
							'二名共同住宅等の場合は，「免震建築物」にチェックを入れた場合にこれと異なる項目は等級３にチェック
							If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_免震建築物) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(11))
							End If

							If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_耐震等級３) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							End If
						Case Else
							'一名共同住宅等の場合は，「免震建築物」にチェックを入れた場合にこれと異なる項目は等級３にチェック
							If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_免震建築物) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(11))
							End If

							If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_耐震等級３) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							End If
					End Select

				' Unlike the request page, the outer test here is the change flag and the inner
				' one is kubun; the chosen name gets the same suffix and sync treatment.
				Case WorkPageKeys.長期_認定申請書

					If _document.Properties.IsModifiedLontTerm Then
						If kubun = -1 Then
							tmpstr = GetValue(DocumentLongTermKeys.変更認定申請書_一名用_行政庁名)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.変更認定申請書_二名用_行政庁名)
						End If
					Else
						If kubun = -1 Then
							tmpstr = GetValue(DocumentLongTermKeys.第一面_一名用_行政庁名)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.第一面_二名用_行政庁名)
						End If
					End If

					If tmpstr.Length > 0 Then
						tmpstr = SetSuffic(tmpstr)
					End If

					SetValue(DocumentLongTermKeys.相互同期_所管行政庁名, tmpstr)

				Case WorkPageKeys.長期_設計内容説明書

					' The construction type decides which form's grade checkboxes are read; any
					' type other than the three listed leaves gradestr empty.
					Dim ktype = _document.Overview.GetConstructionType()
					Dim gradestr = ""

					Select Case ktype
						Case ConstructionTypes.木造
							' Select Case True takes the first true case, so grade 3 outranks
							' grade 2 when both are checked; for example, 木造 with both checked
							' gives "3".
							Select Case True
								Case GetBoolValue(DocumentLongTermKeys.木造第二面_2_等級3)
									gradestr = "3"
								Case GetBoolValue(DocumentLongTermKeys.木造第二面_2_等級2)
									gradestr = "2"
							End Select
						Case ConstructionTypes.S造
							Select Case True
								Case GetBoolValue(DocumentLongTermKeys.鉄骨第二面_2_等級3)
									gradestr = "3"
								Case GetBoolValue(DocumentLongTermKeys.鉄骨第二面_2_等級2)
									gradestr = "2"
							End Select
						Case ConstructionTypes.RC造
							Select Case True
								Case GetBoolValue(DocumentLongTermKeys.ＲＣ第二面_2_等級3)
									gradestr = "3"
								Case GetBoolValue(DocumentLongTermKeys.ＲＣ第二面_2_等級2)
									gradestr = "2"
							End Select
					End Select

					' The measurement values are written only when a grade was found, and 等級1_3 is
					' always "12" on this path.
					If gradestr.Length > 0 Then
						_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, gradestr)
						_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, gradestr)
						_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
					End If

			End Select

		End Sub

		''' <summary>
		''' Same flow as StoreLongTerm but reads the h28_4 field keys. It adds a grade-2 checkbox on
		''' the request page and also handles the administrative copy and the confirmation
		''' application. Here kubun is consulted only for the request page.
		''' </summary>
		Public Sub StoreLongTermAfterH280401(ByVal workPageKey As WorkPageKeys)

			Dim tmpstr = ""

			Dim kubun = -1

			If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
				kubun = 1
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
				kubun = 2
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
				kubun = 3
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
				kubun = 4
			ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
				kubun = 5
			End If

			Select Case workPageKey
				Case WorkPageKeys.長期_技術的審査依頼書

					If kubun = -1 Then
						If _document.Properties.IsModifiedLontTerm Then
							tmpstr = GetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4_3_適合証を交付した者)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.依頼書_一名用_h28_4所管行政庁名)
						End If
					Else
						If _document.Properties.IsModifiedLontTerm Then
							tmpstr = GetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4_3_適合証を交付した者)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.依頼書_二名用_h28_4所管行政庁名)
						End If
					End If

					If tmpstr.Length > 0 Then
						tmpstr = SetSuffic(tmpstr)
					End If

					SetValue(DocumentLongTermKeys.相互同期_所管行政庁名, tmpstr)

					' The three checks are independent Ifs in the order isolation, grade 2, grade
					' 3, so the last checked one wins. With grade 2 and grade 3 both checked, the
					' result is 3, 3, 12.
					Select Case _document.ApplicationSummary(PersonPages.代表以外の依頼者)
						Case 2
							'二名共同住宅等の場合は，「免震建築物」にチェックを入れた場合にこれと異なる項目は等級３にチェック
							If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4免震建築物) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(11))
							End If

							If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級２) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							End If

							If GetBoolValue(DocumentLongTermKeys.依頼書_二名用_h28_4耐震等級３) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							End If
						Case Else
							'一名共同住宅等の場合は，「免震建築物」にチェックを入れた場合にこれと異なる項目は等級３にチェック
							If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4免震建築物) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(11))
							End If

							If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級２) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							End If

							If GetBoolValue(DocumentLongTermKeys.依頼書_一名用_h28_4耐震等級３) Then
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							End If
					End Select

				Case WorkPageKeys.長期_認定申請書

					If _document.Properties.IsModifiedLontTerm Then
						' The layout here follows the requester count instead of kubun: a count of
						' exactly 1 reads the 二名用 field, and any other count (0, 2, ...) reads the
						' 一名用 field.
						If _document.ApplicationSummary(PersonPages.代表以外の依頼者) <> 1 Then
							tmpstr = GetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4行政庁名)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4行政庁名)
						End If
					Else
						If _document.ApplicationSummary(PersonPages.代表以外の依頼者) <> 1 Then
							tmpstr = GetValue(DocumentLongTermKeys.第一面_一名用_h28_4行政庁名)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.第一面_二名用_h28_4行政庁名)
						End If
					End If

					If tmpstr.Length > 0 Then
						tmpstr = SetSuffic(tmpstr)
					End If

					SetValue(DocumentLongTermKeys.相互同期_所管行政庁名, tmpstr)

				' Repeats the 認定申請書 logic for the administrative copy and writes the same synced
				' field, so whichever page is stored last determines the value.
				Case WorkPageKeys.長期_認定申請書_行政用

					If _document.Properties.IsModifiedLontTerm Then
						If _document.ApplicationSummary(PersonPages.代表以外の依頼者) <> 1 Then
							tmpstr = GetValue(DocumentLongTermKeys.変更認定申請書_一名用_h28_4行政庁名)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.変更認定申請書_二名用_h28_4行政庁名)
						End If
					Else
						If _document.ApplicationSummary(PersonPages.代表以外の依頼者) <> 1 Then
							tmpstr = GetValue(DocumentLongTermKeys.第一面_一名用_h28_4行政庁名)
						Else
							tmpstr = GetValue(DocumentLongTermKeys.第一面_二名用_h28_4行政庁名)
						End If
					End If

					If tmpstr.Length > 0 Then
						tmpstr = SetSuffic(tmpstr)
					End If

					SetValue(DocumentLongTermKeys.相互同期_所管行政庁名, tmpstr)

				Case WorkPageKeys.長期_設計内容説明書

					Dim ktype = _document.Overview.GetConstructionType()
					Dim gradestr = ""

					Select Case ktype
						Case ConstructionTypes.木造
							Select Case True
								Case GetBoolValue(DocumentLongTermKeys.木造第二面_2_等級3)
									gradestr = "3"
								Case GetBoolValue(DocumentLongTermKeys.木造第二面_2_等級2)
									gradestr = "2"
							End Select
						Case ConstructionTypes.S造
							Select Case True
								Case GetBoolValue(DocumentLongTermKeys.鉄骨第二面_2_等級3)
									gradestr = "3"
								Case GetBoolValue(DocumentLongTermKeys.鉄骨第二面_2_等級2)
									gradestr = "2"
							End Select
						Case ConstructionTypes.RC造
							Select Case True
								Case GetBoolValue(DocumentLongTermKeys.ＲＣ第二面_2_等級3)
									gradestr = "3"
								Case GetBoolValue(DocumentLongTermKeys.ＲＣ第二面_2_等級2)
									gradestr = "2"
							End Select
					End Select


					If gradestr.Length > 0 Then
						_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, gradestr)
						_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, gradestr)
						_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
					End If

				' Only the change flag picks between the 変更確認 and 確認 checkbox sets; the requester
				' count and kubun play no part.
				Case WorkPageKeys.長期_確認申請書

					If _document.Properties.IsModifiedLontTerm Then
						' First true case wins, in priority isolation > grade 3 > grade 2 > grade
						' 1. This is the reverse of the request page, where the last true If wins.
						' With nothing checked, the measurement keys are left as they were.
						Select Case True
							Case GetBoolValue(DocumentLongTermKeys.変更確認_第一面_免震建築物)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(11))
							Case GetBoolValue(DocumentLongTermKeys.変更確認_第一面_耐震等級３)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							Case GetBoolValue(DocumentLongTermKeys.変更確認_第一面_耐震等級２)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							Case GetBoolValue(DocumentLongTermKeys.変更確認_第一面_耐震等級１)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(1))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(1))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
						End Select
					Else
						Select Case True
							Case GetBoolValue(DocumentLongTermKeys.確認_第一面_免震建築物)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(90))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(11))
							Case GetBoolValue(DocumentLongTermKeys.確認_第一面_耐震等級３)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(3))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							Case GetBoolValue(DocumentLongTermKeys.確認_第一面_耐震等級２)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(2))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
							Case GetBoolValue(DocumentLongTermKeys.確認_第一面_耐震等級１)
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_1, CStr(1))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_2, CStr(1))
								_document.Mearsurement.SetValue(DocumentMeasurementKeys.等級1_3, CStr(12))
						End Select
					End If
			End Select

		End Sub

		''' <summary>
		''' 指定されたキーの数を増やした場所にコピーする
		''' </summary>
		''' <param name="prmSet">加算するキー</param>
		''' <param name="prmIn">コピー先のインデックス</param>
		''' <param name="prmOut">コピー元のインデックス</param>
		''' <remarks></remarks>
		Private Sub spCng(ByVal prmSet As Integer, ByVal prmIn As Integer, ByVal prmOut As Integer)

			' Keys are treated as integers grouped into bands of 100000 per index. prmSet is
			' reduced to its offset by subtracting the band of whichever index is larger, so it is
			' expected to lie in that higher band. For example, prmSet 200005 with prmIn 1 and
			' prmOut 2 gives i1 200000 and i2 100000, offset 5, and copies key 200005 into key
			' 100005. An index above 21474 overflows Integer in the multiplication and raises
			' OverflowException.
			Dim i1, i2 As Integer
			i1 = 100000 * prmOut
			i2 = 100000 * prmIn

			If prmIn < prmOut Then
				prmSet = prmSet - i1
			Else
				prmSet = prmSet - i2
			End If

			' The source value is read before the destination is written, and it is copied as a
			' string.
			SetValue(i2 + prmSet, GetValue(i1 + prmSet))

		End Sub

		''' <summary>
		''' 渡された文字列がsuffixで終わっていなければ結合する．
		''' </summary>
		''' <param name="text">対象の文字列</param>
		''' <param name="suffix">付帯させる文字列（初期値：「　殿」）</param>
		''' <returns>結合後の文字列</returns>
		Private Function SetSuffic(ByVal text As String, Optional ByVal suffix As String = "　殿") As String
			Dim ret As String = text
			If Right(text, suffix.Length) <> suffix Then
				ret = ret + suffix
			End If
			Return ret
		End Function

		''' <summary>
		''' 保存時に処理を行うページに対応するsubを呼び出す．
		''' </summary>
		''' <remarks></remarks>
		Public Sub AfterEdit(ByVal workPageKey As WorkPageKeys)

			' The construction type is read once and passed to each step. The rank step alone also
			' receives the page key, the steps run in the order written, and AfterEditIraisyo
			' takes no arguments.
			Dim ktype = _document.Overview.GetConstructionType()

			'等級に関連する処理を行う
			AfterEditRank(ktype, workPageKey)
			AfterEdit1(ktype)
			AfterEdit3(ktype)
			AfterEdit4(ktype)
			AfterEdit5(ktype)
			AfterEdit9(ktype)
			AfterEditIraisyo()
		End Sub

		''' <summary>
		''' 常に処理を行うわけではない
		''' </summary>
		''' <remarks></remarks>
		Private Sub AfterEditMeasurement()

		End Sub

		''' <summary>
		''' 文字列cnnを（区切り文字）を間に挟んで文字列baseに結合する
		''' </summary>
		''' <param name="base"></param>
		''' <param name="cnn"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Private Function textCnn(ByVal base As String, ByVal cnn As String) As String
			' The comma is added only when both parts are non-empty: ("a","b") gives "a,b",
			' ("","b") gives "b", and ("a","") gives "a". A Nothing cnn throws on .Length.
			Return base & If(cnn.Length > 0, If(base.Length > 0, ",", "") & cnn, "")
		End Function

#End Region

	End Class
End Namespace
