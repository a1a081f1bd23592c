' Builds a lookup of one XML template file per key from a folder tree, and defines a row item that
' pairs an item type with an Excel layout. The TemplateManager constructor scans every .xml file
' under the folder. Its nested TemplateItem reads the numeric key after the last "+" in each file
' name. When several files share a key, the constructor keeps the one whose exact name fits the
' document's ApplicationDtStyle, its long-term flags, its requester flags and person counts, and
' the shared HomeWorkPage.UserRejected flag. The class adds entries only in its constructor. The
' separate outer TemplateItem owns its Layout and releases it on Dispose.
Imports ExcelElements

Namespace ZALRETRA
Public Class TemplateManager
  ''' <summary>
  ''' Maps each key to the single template file chosen for it. Inside TemplateManager the name
  ''' TemplateItem resolves to the nested class below, not the outer disposable one. The field stays
  ''' Nothing until the constructor has run.
  ''' </summary>
  Protected _templates As Dictionary(Of TemplateKeys, TemplateItem) = Nothing
  ''' <summary>
  ''' Hands out the live dictionary rather than a copy, so a caller that adds or removes entries
  ''' changes the manager's own set.
  ''' </summary>
  Public ReadOnly Property Templates() As Dictionary(Of TemplateKeys, TemplateItem)
    Get
      Return _templates
    End Get
  End Property
  Protected _templateFolder As String = ""
  Public ReadOnly Property TemplateFolder() As String
    Get
      Return _templateFolder
    End Get
  End Property
  ''' <summary>
  ''' Selects templates at construction time only. A later change to doc, or to
  ''' HomeWorkPage.UserRejected, does not change the set until a new manager is built.
  ''' </summary>
  Public Sub New(ByVal templateFolder As String, ByVal doc As DocumentObjects.Document)
    _templateFolder = templateFolder
    ' The search recurses into subfolders, so a same-named file in two subfolders yields two
    ' candidates for one key. For keys accepted without a name check, the candidate returned first
    ' wins, because later ones fail the ContainsKey test.
    Dim files() As String = IO.Directory.GetFiles(Me.TemplateFolder, "*.xml", IO.SearchOption.AllDirectories)
    _templates = New Dictionary(Of TemplateKeys, TemplateItem)()
    For Each file In files
      Dim item As New TemplateItem(file)
      ' Skips files whose parsed key is not positive or whose key already has a template. This
      ' makes the first accepted file per key final.
      If item.ID > 0 AndAlso Not Templates.ContainsKey(item.ID) Then
        ' Stays False unless a branch below accepts this exact file. So a key whose expected file
        ' is absent is simply missing from Templates rather than falling back to another file.
        Dim appendItem As Boolean = False
        Select Case item.ID
          ' Both first-face keys choose between a one-name and a two-name form. The choice depends
          ' on whether any of the five requester flags asks to appear on the first face.
          Case TemplateKeys.確認申請書_長期第一面, TemplateKeys.確認申請書_変更長期第一面
            '依頼者が代理者の人数により出力フォームの表示を制御されます。
            Dim prsnindex As Integer = -1
            ' Takes the first flag that is set, scanning 1 to 5. The number itself is not used
            ' further; only -1 versus any other value matters. For example, flags 1 and 2 unset
            ' and 3 set give prsnindex 3, which selects the two-name file.
            If True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
              prsnindex = 1
            ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
              prsnindex = 2
            ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
              prsnindex = 3
            ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
              prsnindex = 4
            ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
              prsnindex = 5
            End If

            ' Groups 旧基準, 新基準1 and 新基準2 together. Every other style, including values added later,
            ' goes to Case Else.
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                Select Case item.ID
                  Case TemplateKeys.確認申請書_長期第一面
                    If prsnindex = -1 Then
                      ' Equals here is an exact, case-sensitive comparison of the bare file name,
                      ' so full-width brackets, underscores and the "+" suffix must match
                      ' character for character.
                      If item.FileName.Equals("確認_第一面（一名用）+80.xml") Then
                        appendItem = True
                      End If
                    ElseIf item.FileName.Equals("確認_第一面（二名用）+80.xml") Then
                      appendItem = True
                    End If
                  ' The change-application first face uses the same two R4_10 file names in both
                  ' style groups, so for this key only prsnindex affects the result.
                  Case TemplateKeys.確認申請書_変更長期第一面
                    If prsnindex = -1 Then
                      If item.FileName.Equals("変更確認申請書（一名用）_R4_10+90.xml") Then
                        appendItem = True
                      End If
                    ElseIf item.FileName.Equals("変更確認申請書（二名用）_R4_10+90.xml") Then
                      appendItem = True
                    End If
                End Select
              Case Else
                Select Case item.ID
                  Case TemplateKeys.確認申請書_長期第一面
                    If prsnindex = -1 Then
                      If item.FileName.Equals("確認_第一面（一名用）_R4_10+80.xml") Then
                        appendItem = True
                      End If
                    ElseIf item.FileName.Equals("確認_第一面（二名用）_R4_10+80.xml") Then
                      appendItem = True
                    End If
                  Case TemplateKeys.確認申請書_変更長期第一面
                    If prsnindex = -1 Then
                      If item.FileName.Equals("変更確認申請書（一名用）_R4_10+90.xml") Then
                        appendItem = True
                      End If
                    ElseIf item.FileName.Equals("変更確認申請書（二名用）_R4_10+90.xml") Then
                      appendItem = True
                    End If
                End Select
            End Select
          Case TemplateKeys.確認申請書_長期第二面
            ' When IsModifiedLontTerm is set, the R4_10 file is used whatever the style. The style
            ' is only consulted when the flag is clear.
            If doc.Properties.IsModifiedLontTerm Then
              If item.FileName.Equals("確認_第二面_R4_10+82.xml") Then
                appendItem = True
              End If
            Else
              Select Case doc.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                  If item.FileName.Equals("確認_第二面+82.xml") Then
                    appendItem = True
                  End If
                Case Else
                  If item.FileName.Equals("確認_第二面_R4_10+82.xml") Then
                    appendItem = True
                  End If
              End Select
            End If

          Case TemplateKeys.確認申請書_長期第三面_併用
            If doc.Properties.IsModifiedLontTerm Then
              If item.FileName.Equals("確認_第三面（併用住宅のみ）_R4_10+83.xml") Then
                appendItem = True
              End If
            Else
              Select Case doc.Properties.ApplicationDtStyle
                Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                  If item.FileName.Equals("確認_第三面（併用住宅のみ）+83.xml") Then
                    appendItem = True
                  End If
                Case Else
                  If item.FileName.Equals("確認_第三面（併用住宅のみ）_R4_10+83.xml") Then
                    appendItem = True
                  End If
              End Select
            End If
          ' For the two change-certification forms only 旧基準 picks the h28_4 file. 新基準1, 新基準2 and
          ' all later styles share the R4_10 file.
          Case TemplateKeys.申請書_長期変更変更認定申請書_一名用_h28_4
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("変更認定申請書（一名用）_h28_4+1058.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("変更認定申請書（一名用）_R4_10+1058.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_長期変更変更認定申請書_二名用_h28_4
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("変更認定申請書（二名用）_h28_4+1059.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("変更認定申請書（二名用）_R4_10+1059.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.確認申請書_長期委任状
            ' The power-of-attorney form is added only when at least one 代理者 entry exists. With
            ' none, this key never enters Templates.
            If doc.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
              ' Picks the form by how many requesters besides the representative there are. For
              ' example, 0 gives the one-name form, 1 the two-name form, and 2 or more the
              ' three-name form. A negative value matches no case, so no file is added.
              Select Case doc.ApplicationSummary(DocumentObjects.PersonPages.代表以外の依頼者)
                Case 0
                  If item.FileName.Equals("確認委任状（一名用）+84.xml") Then
                    appendItem = True
                  End If
                Case 1
                  If item.FileName.Equals("確認委任状（二名用）+84.xml") Then
                    appendItem = True
                  End If
                Case Is > 1
                  If item.FileName.Equals("確認委任状（三名用）+84.xml") Then
                    appendItem = True
                  End If
              End Select
            End If
          Case TemplateKeys.申請書_設計第二面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("第二面+3.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面_R3_2+3.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_設計第三面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("第三面+4.xml") Then
                  appendItem = True
                End If
              ' Under 新基準1 and 新基準2 the design third face depends on IsAndLongTerm. Set selects
              ' the R3_2 file; clear falls back to the same file 旧基準 uses.
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If doc.Properties.IsAndLongTerm Then
                  If item.FileName.Equals("第三面_R3_2+4.xml") Then
                    appendItem = True
                  End If
                Else
                  If item.FileName.Equals("第三面+4.xml") Then
                    appendItem = True
                  End If
                End If
              Case Else
                If item.FileName.Equals("第三面_R4_10+4.xml") Then
                  appendItem = True
                End If
            End Select
          ' The four attachment-5 and attachment-7 keys share one rule: 旧基準, 新基準1 and 新基準2 take
          ' the undated file, and every later style takes the R3_4 file.
          Case TemplateKeys.申請書_設計第二面_別紙５戸建
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2

                If item.FileName.Equals("第二面（別紙５）戸建住宅用+9.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面（別紙５）戸建住宅用_R3_4+9.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_変更設計第二面_別紙５戸建
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2

                If item.FileName.Equals("第二面（別紙５）戸建住宅用+64.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面（別紙５）戸建住宅用_R3_4+64.xml") Then
                  appendItem = True
                End If
            End Select


          Case TemplateKeys.申請書_設計第二面_別紙５併用
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("第二面（別紙５）併用住宅用+10.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面（別紙５）併用住宅用_R3_4+10.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_変更設計第二面_別紙５併用
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("第二面（別紙５）併用住宅用+65.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面（別紙５）併用住宅用_R3_4+65.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_建設第二面_別紙７戸建
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("第二面（別紙７）戸建住宅用+30.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面（別紙７）戸建住宅用_R3_4+30.xml") Then
                  appendItem = True
                End If
            End Select

          Case TemplateKeys.申請書_建設第二面_別紙７併用
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("第二面（別紙７）併用住宅用+31.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面（別紙７）併用住宅用_R3_4+31.xml") Then
                  appendItem = True
                End If
            End Select

          ' The notes pages have three tiers: 旧基準 takes the undated file, 新基準1 and 新基準2 take R3_2,
          ' and any later style takes R4_10.
          Case TemplateKeys.申請書_設計注意事項_戸建
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("注意事項（戸建住宅）+11.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("注意事項（戸建住宅）_R3_2+11.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("注意事項（戸建住宅）_R4_10+11.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_設計注意事項_併用
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("注意事項（併用住宅）+12.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("注意事項（併用住宅）_R3_2+12.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("注意事項（併用住宅）_R4_10+12.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_長期第二面_h28_4
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("第二面_h28_4+1049.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("第二面_R3_2+1049.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第二面_R4_10+1049.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_長期第三面_併用
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("第三面（併用住宅のみ）+50.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第三面（併用住宅のみ）_R3_2+50.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.申請書_長期第四面_1_2項申請用
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("第四面（1,2項申請用）+51.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("第四面（1,2項申請用）_R3_2+51.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("第四面（1,2項申請用）_R4_10+51.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_木造第二面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("木造第二面+301.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("木造第二面_R3_2+301.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準3
                If item.FileName.Equals("木造第二面_R4_10+301.xml") Then
                  appendItem = True
                End If
              ' Under 新基準4 the R4_10 file is accepted only when HomeWorkPage.UserRejected is set,
              ' and the R7_4 file is accepted either way. With the flag set, both qualify and
              ' whichever the directory search returns first is kept.
              Case DocumentObjects.ApplicationDtStyle.新基準4
                If item.FileName.Equals("木造第二面_R4_10+301.xml") Then
                  If HomeWorkPage.UserRejected Then
                    appendItem = True
                  End If
                ElseIf item.FileName.Equals("木造第二面_R7_4+301.xml") Then
                  appendItem = True
                End If
              ' 新基準5 takes the R7_4 file, and Case Else covers every later style with the R8_4
              ' file.
              Case DocumentObjects.ApplicationDtStyle.新基準5
                If item.FileName.Equals("木造第二面_R7_4+301.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("木造第二面_R8_4+301.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_戸建第三面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("木造第三面+302.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("木造第三面_R3_2+302.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("木造第三面_R4_10+302.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_鉄骨第二面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("鉄骨第二面+303.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("鉄骨第二面_R3_2+303.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("鉄骨第二面_R4_10+303.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_ＲＣ第二面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("ＲＣ第二面+304.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("ＲＣ第二面_R3_2+304.xml") Then
                  appendItem = True
                End If
              Case Else
                ' Unlike the other RC pages, any style after 新基準2 maps to the R8_8 file rather
                ' than an R4_10 one.
                If item.FileName.Equals("ＲＣ第二面_R8_8+304.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_戸建ＲＣ第三面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("ＲＣ第三面+305.xml") Then
                  appendItem = True
                End If
                If item.FileName.Equals("木造第三面+302.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("ＲＣ第三面_R3_2+305.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("ＲＣ第三面_R4_10+305.xml") Then
                  appendItem = True
                End If
            End Select

          Case TemplateKeys.設計内容_長期_併用第三面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("木造第三面+401.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("木造第三面_R3_2+401.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("木造第三面_R4_10+401.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_併用第四面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("木造第四面+402.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("木造第四面_R3_2+402.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("木造第四面_R4_10+402.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_併用第五面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("木造第五面+403.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("木造第五面_R3_2+403.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("木造第五面_R4_10+403.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_併用ＲＣ第五面
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("ＲＣ第五面+404.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("ＲＣ第五面_R3_2+404.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("ＲＣ第五面_R4_10+404.xml") Then
                  appendItem = True
                End If
            End Select
          Case TemplateKeys.設計内容_長期_併用その他
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("併用その他+405.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("併用その他_R4_10+405.xml") Then
                  appendItem = True
                End If
            End Select

          Case TemplateKeys.長期活用状況
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("kh_第一面+503.xml") Then
                  appendItem = True
                End If
              Case DocumentObjects.ApplicationDtStyle.新基準1, DocumentObjects.ApplicationDtStyle.新基準2
                If item.FileName.Equals("kh_第一面_R3_2+503.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("kh_第一面_R4_10+503.xml") Then
                  appendItem = True
                End If
            End Select
          ' This key has only two tiers: 旧基準 takes the undated file, and every later style,
          ' including R4_10-era ones, takes the R3_2 file.
          Case TemplateKeys.長期活用状況_ERI用
            Select Case doc.Properties.ApplicationDtStyle
              Case DocumentObjects.ApplicationDtStyle.旧基準
                If item.FileName.Equals("kh_第一面+504.xml") Then
                  appendItem = True
                End If
              Case Else
                If item.FileName.Equals("kh_第一面_R3_2+504.xml") Then
                  appendItem = True
                End If
            End Select
          ' Any key not listed above is accepted without checking its file name. Among several
          ' files with that key, the first one found is kept.
          Case Else
            appendItem = True

        End Select
        ' Adds only files that passed both the key check and the branch's file-name rule.
        If appendItem Then
          Templates.Add(item.ID, item)
        End If
      End If
    Next

  End Sub

  ''' <summary>
  ''' Parses a template file path into its key, its bare file name and its full path. Only
  ''' TemplateManager's constructor creates these.
  ''' </summary>
  Public Class TemplateItem
    ''' <summary>
    ''' Keeps the None default when the file name contains no "+" after its first character.
    ''' </summary>
    Public ID As TemplateKeys = TemplateKeys.None
    Public FileName As String = ""
    Public Path As String = ""
    Public Sub New(ByVal templatePath As String)
      Path = templatePath
      FileName = IO.Path.GetFileName(templatePath)
      Dim name = IO.Path.GetFileNameWithoutExtension(FileName)
      ' For example, "第二面_R3_2+3.xml" gives name "第二面_R3_2+3". The last "+" is at index 9, so
      ' idText is "3" and ID becomes 3.
      Dim sp = name.LastIndexOf("+")
      ' A "+" at index 0 is not treated as a separator, so a name like "+12" keeps the default ID.
      If sp > 0 Then
        ' Takes everything after the last "+", so a name with several "+" signs uses only the
        ' final segment as the key.
        Dim idText = name.Substring(sp + 1, name.Length - sp - 1)
        ' TryParse writes its result back into ID. Text that does not parse as an integer yields
        ' 0, which fails the ID > 0 test in the manager.
        Integer.TryParse(idText, Me.ID)
      End If
    End Sub
  End Class


End Class

''' <summary>
''' Describes one output item, either a title row or a template, with optional display text and an
''' Excel layout. The item owns the layout and disposes it.
''' </summary>
Public Class TemplateItem
  Implements IDisposable


  ''' <summary>
  ''' Reports how many rows the item occupies. An item without a layout, such as a title row that
  ''' never received one, counts as a single row; otherwise the layout's MaxRows is used.
  ''' </summary>
  Public ReadOnly Property Rows As Integer
    Get
      If Layout Is Nothing Then
        Return 1
      End If
      Return Layout.MaxRows
    End Get
  End Property

  ''' <summary>
  ''' None (-1) marks an item whose kind was never set. The other two values distinguish a title row
  ''' from a template item.
  ''' </summary>
  Public Enum ItemType
    None = -1
    タイトル行 = 0
    テンプレート = 1
  End Enum

  Public Property Type As ItemType = ItemType.None

  Public Property TemlatePath As String = ""

  ''' <summary>
  ''' Disposed together with this item in Dispose, so a layout assigned here must not be shared with
  ''' another item that disposes it as well.
  ''' </summary>
  Public Property Layout As ExcelLayoutManager = Nothing

  Public Property Text As String = ""

  Public Sub New(ByVal typeValue As ItemType)
    Type = typeValue
  End Sub

#Region "IDisposable Support"
  ''' <summary>
  ''' Becomes True after the first Dispose call, so a repeated call skips releasing Layout a second
  ''' time.
  ''' </summary>
  Private disposedValue As Boolean ' 重複する呼び出しを検出するには

  ' IDisposable
  Protected Overridable Sub Dispose(disposing As Boolean)
    ' The layout is released only on the explicit Dispose path (disposing True). A call with False
    ' marks the item disposed without touching Layout.
    If Not Me.disposedValue Then
      If disposing Then
        If Layout IsNot Nothing Then
          Layout.Dispose()
        End If
      End If
    End If
    ' Set even when disposing is False, so after any call to Dispose(Boolean) a later Dispose()
    ' will no longer release the layout.
    Me.disposedValue = True
  End Sub


  ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
  Public Sub Dispose() Implements IDisposable.Dispose
    ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(disposing As Boolean) に記述します。
    Dispose(True)
    ' Tells the runtime not to run a finalizer for this instance, since cleanup has already been
    ' done here.
    GC.SuppressFinalize(Me)
  End Sub

#End Region

End Class
End Namespace
