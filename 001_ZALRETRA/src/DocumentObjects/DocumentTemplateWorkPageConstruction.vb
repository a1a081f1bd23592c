' Holds the construction-evaluation detail values of a Document and pushes data into them from the
' document's application summary. The typed accessors forward to the key/value storage of
' SimpleDocumentBase. SyncConstructionRealtime updates single fields as cells are edited.
' SyncConstructionAll and SyncConstruction refresh whole sheets by calling private fill routines,
' in a fixed order, for the application form and the power of attorney. Option Compare Text makes
' the = comparisons on strings below text-based, but the .Equals calls are not affected by it.
Option Compare Text
Imports ZALRETRA
Imports ZALRETRA.ZALRETRAConstants
Imports ExcelElements

Namespace DocumentObjects
    Partial Public Class DocumentTemplateWorkPageConstruction
        Inherits SimpleDocumentBase
        ''' <summary>
        ''' Element name for this section's XML data; the property below always passes it through
        ''' CheckXmlElementNameText rather than returning it directly.
        ''' </summary>
        Private Const _xmlElementName As String = "詳細情報_建設評価"

        Public Sub New(document As Document)
            ' Storage and the shared _document reference come from SimpleDocumentBase; this class
            ' adds no state of its own.
            MyBase.New(document)
        End Sub

        Public Overrides ReadOnly Property XmlElementName As String
            Get
                Return CheckXmlElementNameText(_xmlElementName)
            End Get
        End Property

        ''' <summary>
        ''' Typed wrapper so callers can only use construction keys; the lookup and any default for
        ''' a missing key are decided by BaseGetValue.
        ''' </summary>
        Public Function GetValue(ByVal key As DocumentConstructionKeys) As String
            Return BaseGetValue(key)
        End Function

        ''' <summary>
        ''' Integer form of the same stored value; conversion and its failure behaviour come from
        ''' BaseGetIntValue.
        ''' </summary>
        Public Function GetIntValue(ByVal key As DocumentConstructionKeys) As Integer
            Return BaseGetIntValue(key)
        End Function

        ''' <summary>
        ''' Boolean form of the stored value, as interpreted by BaseGetBoolValue.
        ''' </summary>
        Public Function GetBoolValue(ByVal key As DocumentConstructionKeys) As Boolean
            Return BaseGetBoolValue(key)
        End Function

        ''' <summary>
        ''' Writes one construction field through the base storage; every sync routine in this class
        ''' ends up here.
        ''' </summary>
        Public Sub SetValue(ByVal key As DocumentConstructionKeys, ByVal value As String)
            BaseSetValue(key, value)
        End Sub

        ''' <summary>
        ''' 評価用データのリアルタイム同期を行う
        ''' </summary>
        ''' <param name="dataKey"></param>
        ''' <param name="cellValue"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SyncConstructionRealtime(dataKey As DocumentConstructionKeys, cellValue As Object) As Boolean
            ' Nothing below assigns this variable, so every path returns False.
            Dim returnValue As Boolean = False

            Select Case dataKey
                ' An application-date cell is not stored under its own key here; once formatted,
                ' it goes to Properties.ApplyDateConstruction, shared by the document.
                Case DocumentConstructionKeys.第一面一名_申請日, DocumentConstructionKeys.第一面二名_申請日,
                     DocumentConstructionKeys.変更_第一面一名_申請日, DocumentConstructionKeys.変更_第一面二名_申請日
                    ' cellValue is late-bound here. An empty string or any text that IsDate
                    ' rejects leaves ApplyDateConstruction unchanged.
                    If cellValue.length > 0 AndAlso IsDate(cellValue) Then
                        '申請日が入力された場合
                        Dim addStr As String = "" '申請日の文字列
                        Try
                            ' The format string depends on IsWarekiDate, so the same date is
                            ' rendered in the Japanese era calendar or the Western calendar.
                            addStr = Format(CDate(cellValue), CalenderFormatString(_document.Properties.IsWarekiDate))
                        Catch ex As Exception
                            ' If the conversion or formatting throws, an empty string is still
                            ' written below, which clears the stored application date.
                            addStr = ""
                        End Try
                        Me._document.Properties.ApplyDateConstruction = addStr
                    End If
                ' Issue numbers, issue dates and issuer lines of the evaluation report and the
                ' confirmation certificate, for both the normal and the changed forms, are copied
                ' straight into this section.
                Case DocumentConstructionKeys.第三面_評価書交付年月日_年月日, _
                     DocumentConstructionKeys.第三面_評価書交付者_上段, DocumentConstructionKeys.第三面_評価書交付者_下段, _
                     DocumentConstructionKeys.第三面_確認済証交付年月日, _
                     DocumentConstructionKeys.第三面_確認済証交付者_上段, DocumentConstructionKeys.第三面_確認済証交付者_下段, _
                     DocumentConstructionKeys.変更_第一面一名_評価書交付番号, DocumentConstructionKeys.変更_第一面一名_評価書交付年月日, _
                     DocumentConstructionKeys.変更_第一面一名_評価書交付者_上段, DocumentConstructionKeys.変更_第一面一名_評価書交付者_下段, _
                     DocumentConstructionKeys.変更_第一面二名_評価書交付番号, DocumentConstructionKeys.変更_第一面二名_評価書交付年月日, _
                     DocumentConstructionKeys.変更_第一面二名_評価書交付者_上段, DocumentConstructionKeys.変更_第一面二名_評価書交付者_下段
                    ' String.Equals with an Object argument is true only for an identical String,
                    ' so a non-string cell value (for example a Date) always counts as a change
                    ' and is written.
                    If Not GetValue(dataKey).Equals(cellValue) Then
                        Select Case dataKey
                            ' Only the date keys get extra cleaning; the number and issuer keys
                            ' are stored exactly as received.
                            Case DocumentConstructionKeys.第三面_評価書交付年月日_年月日, DocumentConstructionKeys.第三面_確認済証交付年月日,
                                DocumentConstructionKeys.変更_第一面一名_評価書交付年月日, DocumentConstructionKeys.変更_第一面二名_評価書交付年月日

                                ' A non-date entry, or the text of the minimum date value that an
                                ' unset date cell produces, is stored as an empty string, so the
                                ' form shows a blank date instead.
                                If Not IsDate(cellValue) OrElse cellValue.Equals("0001/01/01 0:00:00") Then
                                    cellValue = ""
                                End If

                        End Select
                        ' cellValue is implicitly converted to String for SetValue.
                        Me.SetValue(dataKey, cellValue)
                    End If
            End Select
            Return returnValue
        End Function

        ''' <summary>
        ''' 「建設」を全て申請書へ同期する
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub SyncConstructionAll()
            ' The application form is filled before the power of attorney; each can also be
            ' refreshed alone through SyncConstruction.
            SyncConstruction(WorkPageKeys.建設_申請書)
            SyncConstruction(WorkPageKeys.建設_委任状)
        End Sub

        ''' <summary>
        ''' 評価シートの内容を申請書シート等へ同期する
        ''' </summary>
        ''' <param name="workPageKey"></param>
        ''' <remarks></remarks>
        Public Sub SyncConstruction(ByVal workPageKey As WorkPageKeys)
            ' Any other WorkPageKeys value falls through and nothing is synced.
            Select Case workPageKey
                Case WorkPageKeys.建設_申請書
                    '変更の場合分け
                    If _document.Properties.IsModifiedConstruction Then
                        SyncConstructionApplicationReport1Modify()
                    Else
                        SyncConstructionApplicationReport1()
                    End If

                    ' The second and third pages are refreshed on every run, whatever the person
                    ' counts are.
                    SyncConstructionApplicationReport2()
                    SyncConstructionApplicationReport3()
                    ' ApplicationSummary indexed by PersonPages returns a count of extra persons;
                    ' each separate page is filled only when its count is above zero, so an empty
                    ' list leaves that page untouched.
                    If Me._document.ApplicationSummary(PersonPages.代表以外の申請者) > 0 Then
                        SyncConstructionReport2_Separate1()
                    End If
                    If Me._document.ApplicationSummary(PersonPages.代表以外の建築主) > 0 Then
                        SyncConstructionReport2_Separate3()
                    End If
                    '設計者
                    If Me._document.ApplicationSummary(PersonPages.代表以外の設計者) > 0 Then
                        SyncConstructionReport2_Separate4()
                    End If
                    '工事監理者
                    If Me._document.ApplicationSummary(PersonPages.代表以外の工事監理者) > 0 Then
                        SyncConstructionReport2_Separate5()
                    End If
                    '工事施工者
                    If Me._document.ApplicationSummary(PersonPages.代表以外の工事施工者) > 0 Then
                        SyncConstructionReport2_Separate6()
                    End If
                    ' Only detached and mixed-use houses have a page 7 variant; any other
                    ' construction method skips it.
                    If Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                        SyncConstructionReport2_Separate7k()
                    ElseIf Me._document.Properties.ConstructionMethod = ConstructionMethodKeys.併用住宅 Then
                        SyncConstructionReport2_Separate7h()
                    Else
                        '何もしない
                    End If
                    '液状化同意が取得した場合、第四面、第五面を出力
                    If Me._document.IndicationConstruction.GetValue(DocumentIndicationKeys.液状化情報提供する) = "1" Then

                        SyncConstructionProposal()

                    End If

                Case WorkPageKeys.建設_委任状
                    ' The number of extra building owners selects the attorney layout. For
                    ' example, a count of 4 fills the three-owner page and then the separate page
                    ' for the rest. A negative count matches no branch, and nothing is written.
                    Dim getsu As Integer = Me._document.ApplicationSummary(PersonPages.代表以外の建築主)
                    If getsu = 0 Then
                        SyncConstructionAttorney1()
                    ElseIf getsu = 1 Then
                        SyncConstructionAttorney2()
                    ElseIf getsu = 2 Then
                        SyncConstructionAttorney3()
                    ElseIf getsu >= 3 Then
                        SyncConstructionAttorney3()
                        SyncConstructionAttorney_Separate()
                    End If
            End Select

        End Sub



        ''' <summary>
        ''' 第一面１名用で建設への同期
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SyncConstructionApplicationReport1()
            ' Fills the first page of a normal application. With no extra applicant flagged, it
            ' uses the one-applicant field set; otherwise it uses the two-applicant set, which
            ' names the representative plus one extra applicant.
            Dim tmpDisplayString As String = ""
            'True/Falseいずれかの場合、Trueを優先して処理する
            Dim selectCount As Integer = -1
            ' Each flag is compared with True, so the first applicant slot (1 to 5) whose "show on
            ' first page" flag is set wins. For example, if slots 2 and 4 are both flagged,
            ' selectCount becomes 2 and slot 4 is ignored.
            Dim addMoveBool As Boolean = True
            If addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                '申請者１名目が設定された場合
                selectCount = 1
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                selectCount = 2
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                selectCount = 3
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                selectCount = 4
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                selectCount = 5

            End If

            ' A value of -1 means no slot was flagged, so only the one-applicant fields are
            ' written.
            If selectCount = -1 Then
                '特に追加された申請者がいないの場合
                '評価機関名
                tmpDisplayString = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.第一面一名_評価機関名)
                ' An existing evaluation organisation name is kept. Only a blank or
                ' whitespace-only value is replaced with the configured name followed by a
                ' full-width space and 殿, and that replacement is stored so later runs keep it.
                If tmpDisplayString.Trim.Length = 0 Then
                    'データがない場合、既定ファイルのデータを使用する
                    tmpDisplayString = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面一名_評価機関名, tmpDisplayString)
                End If
                '5.申請者
                '　（フリガナ）
                '　氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面一名_申請者, tmpDisplayString)
                '6.代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面一名_代表者, tmpDisplayString)
                '7.工事施工者
                '　（フリガナ）
                '　氏名又は名称工事施工者_会社名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面一名_工事施工者の氏名又は名称, tmpDisplayString)
                '　代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面一名_工事施工者の氏名又は名称_代表者の氏名, tmpDisplayString)
                'd.要素技術の設計者
                '（１）　（フリガナ）
                '　氏名又は名称
                '　建築士事務所名工事監理者
                '（２）　建築士の氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面一名_工事監理者の氏名_上段, tmpDisplayString)
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面一名_工事監理者の氏名_下段, tmpDisplayString)
            Else
                '申請者が追加された場合

                '評価機関名
                tmpDisplayString = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.第一面二名_評価機関名)
                If tmpDisplayString.Trim.Length = 0 Then
                    'データがない場合、既定ファイルのデータを使用する
                    tmpDisplayString = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_評価機関名, tmpDisplayString)
                End If
                '5.申請者（代表者の場合）
                '　（フリガナ）
                '　氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_申請者1, tmpDisplayString)
                '、代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_代表者1, tmpDisplayString)

                '　（フリガナ）
                '　氏名
                Dim tmpGaiName As String = ""
                Dim tmpGaiDaihyouName As String = ""
                ' selectCount is between 1 and 5 here, so exactly one case applies. It picks the
                ' company and personal names of the flagged extra applicant.
                Select Case selectCount
                    Case 1
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
                    Case 2
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名)
                    Case 3
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名)
                    Case 4
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名)

                    Case 5
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名)

                End Select
                ' These values fill the second applicant line; an empty slot value writes empty
                ' fields.
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_申請者2, tmpGaiName)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_代表者2, tmpGaiDaihyouName)

                '7.工事施工者
                '　（フリガナ）
                '　氏名又は名称工事施工者_会社名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_工事施工者, tmpDisplayString)
                '　代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_工事施工者_代表者, tmpDisplayString)
                'd.要素技術の設計者
                '（１）　（フリガナ）
                '　氏名又は名称
                '　建築士事務所名工事監理者
                '（２）　建築士の氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_工事監理者_上段, tmpDisplayString)
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.第一面二名_工事監理者_下段, tmpDisplayString)


            End If
        End Sub

        ''' <summary>
        ''' 第一面１名用で建設への同期
        ''' 変更用
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub SyncConstructionApplicationReport1Modify()
            ' Same selection and copying as SyncConstructionApplicationReport1, but every target
            ' is a 変更_ key, so a change application keeps its own first-page values apart from the
            ' normal form.
            Dim tmpDisplayString As String = ""

            'True/Falseいずれかの場合、Trueを優先して処理する
            Dim selectCount As Integer = -1
            ' As in the normal routine, the lowest-numbered applicant slot whose flag is True sets
            ' selectCount; -1 means none is flagged.
            Dim addMoveBool As Boolean = True
            If addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                '申請者１名目が設定された場合
                selectCount = 1
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                selectCount = 2
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                selectCount = 3
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                selectCount = 4
            ElseIf addMoveBool = Me._document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                selectCount = 5

            End If

            If selectCount = -1 Then
                '特に追加された申請者がいないの場合
                '評価機関名
                tmpDisplayString = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面一名_評価機関名)
                ' Blank-only default for the change form's one-applicant organisation name; a
                ' value already entered is preserved.
                If tmpDisplayString.Trim.Length = 0 Then
                    'データがない場合、既定ファイルのデータを使用する
                    tmpDisplayString = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面一名_評価機関名, tmpDisplayString)
                End If
                '5.申請者
                '　（フリガナ）
                '　氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面一名_申請者, tmpDisplayString)
                '6.代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面一名_代表者, tmpDisplayString)
                '7.工事施工者
                '　（フリガナ）
                '　氏名又は名称工事施工者_会社名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面一名_工事施工者, tmpDisplayString)
                '　代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面一名_工事施工者_代表者, tmpDisplayString)
                'd.要素技術の設計者
                '（１）　（フリガナ）
                '　氏名又は名称
                '　建築士事務所名工事監理者
                '（２）　建築士の氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面一名_工事監理者_上段, tmpDisplayString)
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面一名_工事監理者_下段, tmpDisplayString)
            Else
                '申請者が追加された場合

                '評価機関名
                tmpDisplayString = Me._document.TemplateConstruction.GetValue(DocumentConstructionKeys.変更_第一面二名_評価機関名)
                ' The two-applicant change layout keeps its own organisation-name field and gets
                ' the same default when blank.
                If tmpDisplayString.Trim.Length = 0 Then
                    'データがない場合、既定ファイルのデータを使用する
                    tmpDisplayString = Me._document.Root.AppConfig.EvaluationOrganizationName & "　殿"
                    Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_評価機関名, tmpDisplayString)
                End If
                '5.申請者（代表者の場合）
                '　（フリガナ）
                '　氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_申請者1, tmpDisplayString)
                '、代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_代表者1, tmpDisplayString)

                '　（フリガナ）
                '　氏名
                Dim tmpGaiName As String = ""
                Dim tmpGaiDaihyouName As String = ""
                Select Case selectCount
                    Case 1
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名)
                    Case 2
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名)
                    Case 3
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名)
                    Case 4
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名)

                    Case 5
                        tmpGaiName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名)
                        tmpGaiDaihyouName = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名)

                End Select
                ' The chosen extra applicant is written to the second applicant and representative
                ' fields of the change form.
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_申請者2, tmpGaiName)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_代表者2, tmpGaiDaihyouName)

                '7.工事施工者
                '　（フリガナ）
                '　氏名又は名称工事施工者_会社名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_工事施工者, tmpDisplayString)
                '　代表者の氏名（法人の場合）
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事施工者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_工事施工者_代表者, tmpDisplayString)
                'd.要素技術の設計者
                '（１）　（フリガナ）
                '　氏名又は名称
                '　建築士事務所名工事監理者
                '（２）　建築士の氏名
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_会社名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_工事監理者_上段, tmpDisplayString)
                tmpDisplayString = Me._document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.建設_工事監理者_氏名)
                Me._document.TemplateConstruction.SetValue(DocumentConstructionKeys.変更_第一面二名_工事監理者_下段, tmpDisplayString)


            End If
        End Sub


    End Class
End Namespace
