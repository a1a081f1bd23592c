Option Compare Text
Namespace ZALRETRA
''' <summary>
''' Builds and owns the pages of one work page, chosen by key and purpose. The TemplatePageInfo
''' objects in Pages are disposed with this object.
''' </summary>
Public Class TemplateWorkPageInfo
    Implements IDisposable

    ''' <summary>
    ''' The key is set once, in the constructor, and is never reassigned. Every Select in this class
    ''' branches on it: folder choice, page generation, mask dictionary choice and the key lists. A
    ''' WorkPageKeys value missing from one of those lists quietly drops out of that stage, for
    ''' example getting a folder but no pages.
    ''' </summary>
    Protected _key As WorkPageKeys = WorkPageKeys.None
    Public ReadOnly Property Key() As WorkPageKeys
        Get
            ' Read by the key-list functions through this property and by the constructor through
            ' the field. Both give the same value, because nothing changes the field after
            ' construction.
            Return _key
        End Get
    End Property
    ''' <summary>
    ''' Created in the constructor before any generator runs. The generators add to it either
    ''' through this field or through Pages, which return the same list object. Dispose empties it.
    ''' </summary>
    Protected _pages As List(Of TemplatePageInfo) = Nothing
    Public ReadOnly Property Pages() As List(Of TemplatePageInfo)
        Get
            ' Hands out the live list rather than a copy. A caller that adds or removes pages
            ' changes what RefreshMaskConditions walks and what Dispose disposes.
            Return _pages
        End Get
    End Property
    ''' <summary>
    ''' This document's data decides which templates are chosen and which dictionary feeds the mask
    ''' refresh. It is also passed to the template manager. It is dereferenced without a null check
    ''' in the constructor's generators and in RefreshMaskConditions, so it must be set before any
    ''' of them run.
    ''' </summary>
    Protected _document As DocumentObjects.Document = Nothing
    ''' <summary>
    ''' The startup folder joined with the subfolder picked by key. It is used only to construct the
    ''' template manager. The generators take individual file paths from the manager's Templates
    ''' entries, not from this string.
    ''' </summary>
    Protected Property TemplateFolder As String = ""
    ''' <summary>
    ''' Maps TemplateKeys to entries that carry a Path. Most lookups test ContainsKey first. The
    ''' common header keys 共通kh, 設計内容_長期_戸建_共通 and 設計内容_長期_併用_共通 are read with no such test, so they
    ''' must be registered whenever a page that uses them is built.
    ''' </summary>
    Protected Property TemplateManager As TemplateManager = Nothing

    ''' <summary>
    ''' Read only by the application key lists, where 画面 adds the 注意事項 pages. Those checks test for
    ''' 画面 and nothing else, so None behaves like PDF there. The design-explanation and long-term
    ''' content generators never read it.
    ''' </summary>
    Protected _purpose As TemplateWorkPageInfoPurposeKeys = TemplateWorkPageInfoPurposeKeys.None
    ''' <summary>
    ''' ページ目的
    ''' </summary>
    Public ReadOnly Property Purpose() As TemplateWorkPageInfoPurposeKeys
        Get
            ' Fixed at construction. Changing the purpose means building a new instance, because
            ' the page list is built only in the constructor.
            Return _purpose
        End Get
    End Property

    ''' <summary>
    ''' The values are only ever compared for equality with 画面. Nothing in this class depends on the
    ''' numbers -1, 1 or 2.
    ''' </summary>
    Public Enum TemplateWorkPageInfoPurposeKeys
        None = -1
        画面 = 1
        PDF = 2
    End Enum
    ''' <summary>
    ''' Both entries are relative to the startup folder and use backslash separators. Path.Combine
    ''' in the constructor joins them to Application.StartupPath.
    ''' </summary>
    Protected Class TemplateFolderNames
        Public Shared ReadOnly ApplicationFolder As String = "Templates\申請書"
        Public Shared ReadOnly DesignContentFolder As String = "Templates\設計内容説明書"
    End Class
    ''' <summary>
    ''' Pages are built once, here. purpose defaults to on-screen use, and PDF output leaves out the
    ''' notice pages.
    ''' </summary>
    Public Sub New(ByVal doc As DocumentObjects.Document, key As WorkPageKeys, _
                   Optional purpose As TemplateWorkPageInfoPurposeKeys = TemplateWorkPageInfoPurposeKeys.画面)
        ' The document, key and purpose are stored before either Select runs. The generators and
        ' key-list functions read _document, Key and Purpose, so moving these assignments below
        ' the generation step would make every page choice see the defaults.
        _document = doc
        _key = key
        _purpose = purpose
        ' Starts empty so that a key outside both folder lists still yields a valid folder, the
        ' startup folder itself, for the template manager.
        Dim fo As String = ""
        ' Keys not listed leave fo empty, so the template folder is the startup folder itself.
        Select Case _key
            Case WorkPageKeys.設計_申請書, WorkPageKeys.設計_委任状, _
                    WorkPageKeys.建設_申請書, WorkPageKeys.建設_委任状, WorkPageKeys.長期_技術的審査依頼書, WorkPageKeys.長期_技術的審査委任状, _
                    WorkPageKeys.長期_認定申請書, WorkPageKeys.長期_認定申請委任状, _
                    WorkPageKeys.長期_認定申請書_行政用, WorkPageKeys.長期_認定申請委任状_行政用, _
                    WorkPageKeys.長期_確認申請書, WorkPageKeys.長期_確認申請委任状
                ' Most application-style keys use this folder. 設計_評価方法 and the two 活用状況 keys are
                ' listed under the design-content folder instead, even though the application
                ' generator builds their pages.
                fo = TemplateFolderNames.ApplicationFolder
            Case WorkPageKeys.設計_評価方法, WorkPageKeys.設計_設計内容説明書, WorkPageKeys.設計_設計内容説明書_混構造, _
                    WorkPageKeys.長期_活用状況, WorkPageKeys.長期_設計内容説明書, _
                    WorkPageKeys.長期_設計内容説明書_混構造, WorkPageKeys.長期_設計内容説明書_ERI用, _
                    WorkPageKeys.長期_設計内容説明書_混構造_ERI用, _
                    WorkPageKeys.長期_活用状況_ERI用, _
                    WorkPageKeys.長期_設計内容説明書_行政用
                fo = TemplateFolderNames.DesignContentFolder
        End Select
        ' For example, 設計_申請書 gives StartupPath\Templates\申請書. A key outside both lists gives
        ' StartupPath unchanged, because combining with an empty string returns the first path.
        TemplateFolder = IO.Path.Combine(Application.StartupPath, fo)
        ' The manager is built after the folder is known and before any generator runs, because
        ' every generator resolves templates through it.
        TemplateManager = New TemplateManager(TemplateFolder, _document)
        ' A fresh empty list. The design and long-term generators call Pages.Clear first, which
        ' does nothing here because the list was just created and this is the only place the
        ' generators are called from.
        _pages = New List(Of TemplatePageInfo)
        ' Keys not listed build no pages.
        Select Case _key
            Case WorkPageKeys.設計_申請書, WorkPageKeys.設計_委任状, WorkPageKeys.設計_評価方法, WorkPageKeys.建設_申請書, WorkPageKeys.建設_委任状, _
                    WorkPageKeys.長期_技術的審査依頼書, WorkPageKeys.長期_技術的審査委任状, _
                    WorkPageKeys.長期_認定申請書, WorkPageKeys.長期_認定申請委任状, _
                    WorkPageKeys.長期_活用状況, _
                    WorkPageKeys.長期_活用状況_ERI用, _
                    WorkPageKeys.長期_認定申請書_行政用, WorkPageKeys.長期_認定申請委任状_行政用, _
                    WorkPageKeys.長期_確認申請書, WorkPageKeys.長期_確認申請委任状
                ' Every application-style key shares this one generator, which switches on Key
                ' again to pick its template key list. 設計_評価方法 and the 活用状況 keys come here even
                ' though their folder is the design-content one.
                GenerateApplicationPageInfomations()
            Case WorkPageKeys.設計_設計内容説明書
                ' The single-structure design explanation. It packs several evaluation items onto
                ' shared pages.
                GenerateDesignContentsPageInformations()
            Case WorkPageKeys.設計_設計内容説明書_混構造
                ' The mixed-structure design explanation. It draws on the sub construction type
                ' rather than the main one.
                GenerateDesignSubContentsPageInformations()
            Case WorkPageKeys.長期_設計内容説明書, WorkPageKeys.長期_設計内容説明書_混構造
                ' All five long-term explanation keys reach the same method with the key passed
                ' in. That method picks the construction type, item groups and optional 活用状況 page
                ' from that argument.
                GenerateLongTermContentsPageInformations(_key)
            Case WorkPageKeys.長期_設計内容説明書_ERI用, WorkPageKeys.長期_設計内容説明書_混構造_ERI用
                GenerateLongTermContentsPageInformations(_key)
            Case WorkPageKeys.長期_設計内容説明書_行政用
                GenerateLongTermContentsPageInformations(_key)
        End Select
        ' Masks are refreshed once, after all pages exist. Call RefreshMaskConditions again after
        ' the data changes.
        RefreshMaskConditions()
    End Sub
    ''' <summary>
    ''' 現在最もマスク条件を保有するドキュメントに対すて、マスク条件を再設定し状態を更新する。
    ''' </summary>
    Public Sub RefreshMaskConditions()
        ' Stays Nothing for keys outside both lists below, and the If further down then skips the
        ' whole walk.
        Dim dic As DocumentObjects.SimpleDocumentBase = Nothing
        ' Only the design-explanation keys have a mask dictionary. Application keys skip the
        ' refresh.
        Select Case _key
            Case WorkPageKeys.設計_設計内容説明書, WorkPageKeys.設計_設計内容説明書_混構造
                ' Design-explanation keys take their mask data from TemplateDesign, and every
                ' long-term key takes it from TemplateLongTerm.
                dic = _document.TemplateDesign
            Case WorkPageKeys.長期_設計内容説明書, _
                    WorkPageKeys.長期_設計内容説明書_混構造, _
                    WorkPageKeys.長期_設計内容説明書_ERI用, _
                    WorkPageKeys.長期_設計内容説明書_混構造_ERI用, _
                    WorkPageKeys.長期_設計内容説明書_行政用
                dic = _document.TemplateLongTerm
        End Select
        ' The data dictionary of the chosen document part is handed to each layout as a whole. The
        ' layout itself decides which entries its mask ranges read.
        If dic IsNot Nothing Then
            ' Walks every page, including the evaluation-method, 活用状況 and common-header layouts.
            ' Those layouts are refreshed only if they carry mask range groups.
            For Each pgi In _pages
                For Each ti In pgi.TemplateItems
                    ' Items of other types, such as the タイトル行 rows that the design generator
                    ' creates with only Text set, are passed over.
                    If ti.Type = TemplateItem.ItemType.テンプレート Then
                        '#6646ERIマスクの対応漏れがあった（不具合）のため、マスク範囲が存在する場合には、状態を確認する。
                        If ti.Layout.MaskRangeGroups.Count > 0 Then
                            '未チェック（マスク）の個所を確認するため、マスク状態を現在のデータに完全に更新をする。
                            '（ここで初めてマスク情報が変更されるため）
                            ti.Layout.RefreshMaskConditions(dic.DataDictionary)
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each template key becomes one page, in list order.
    ''' </summary>
    Protected Sub GenerateApplicationPageInfomations()
        ' Each branch below replaces this list with a new one. A Key that matches no branch keeps
        ' the empty list, and the loop then builds nothing.
        Dim tkeys As New List(Of TemplateKeys)
        Select Case Key
            Case WorkPageKeys.設計_申請書, WorkPageKeys.設計_委任状, WorkPageKeys.設計_評価方法
                tkeys = GetDesignTemplateKeys()
            Case WorkPageKeys.建設_申請書, WorkPageKeys.建設_委任状
                tkeys = GetConstructionTemplateKeys()
            Case WorkPageKeys.長期_技術的審査依頼書, WorkPageKeys.長期_技術的審査委任状, _
                WorkPageKeys.長期_認定申請書, WorkPageKeys.長期_認定申請委任状, _
                WorkPageKeys.長期_活用状況, WorkPageKeys.長期_活用状況_ERI用, _
                WorkPageKeys.長期_認定申請書_行政用, WorkPageKeys.長期_認定申請委任状_行政用, _
                WorkPageKeys.長期_確認申請書, WorkPageKeys.長期_確認申請委任状
                ' The long-term function computes idx and dcnt for every key before switching on
                ' Key, so the 活用状況 keys pay for those lookups even though they add one fixed page.
                tkeys = GetLongTermTemplateKeys()
        End Select
        ' Pages are appended in the order of the key list. A skipped template leaves out that page
        ' without reordering the rest.
        For Each k In tkeys
            ' An unregistered key gives an empty path. File.Exists reports that as missing, so the
            ' warning below shows an empty path line.
            Dim path As String = GetTemplateFilePath(k)
            ' Stays Nothing when the file is missing, so the check at the end of the loop body
            ' adds no page for this key.
            Dim eal As ExcelElements.ExcelLayoutManager = Nothing
            ' A missing template file shows a warning and skips only that page. The other keys
            ' still build their pages.
            If System.IO.File.Exists(path) Then
                ' Each page gets its own layout manager loaded straight from its template XML. No
                ' layout is shared between pages, so the edits below affect only this page.
                eal = New ExcelElements.ExcelLayoutManager
                eal.LoadXml(path)

                '装飾項目編集
                For Each cell In eal.Cells
                    If TypeOf cell Is ExcelElements.ComboBoxCell Then
                        Dim x = CType(cell, ExcelElements.ComboBoxCell)
                        ' idx counts the items passed before the first item with a placeholder. It
                        ' is used as that item's position when writing back.
                        Dim idx As Integer = 0
                        Dim repexist As Boolean = False
                        Dim strsel As String = ""
                        ' Only the first item that contains a placeholder is rewritten. The loop
                        ' stops there with idx pointing at that item, which is then written back
                        ' and shown as the text. If no item contains a placeholder, the combo box
                        ' is left as loaded.
                        For Each s In x.Items
                            Dim t As String = s
                            ' For example, with items "A", "<%1>御中" and "B", the first item fails
                            ' both tests and idx becomes 1. The second matches, so t gets the
                            ' organisation name in place of <%1>, and the loop exits with idx
                            ' still 1. Items(1) and Text then both receive the substituted string.
                            If InStr(t, "<%1>", CompareMethod.Text) > 0 Then
                                ' <%1> becomes the evaluation organisation name and <%2> the
                                ' person name from the app config. Matching ignores case.
                                t = Replace(t, "<%1>", _document.Root.AppConfig.EvaluationOrganizationName, , , CompareMethod.Text)
                                repexist = True
                            End If
                            ' This test uses the original item s, so an item with both
                            ' placeholders gets both of them replaced in t.
                            If InStr(s, "<%2>", CompareMethod.Text) > 0 Then
                                t = Replace(t, "<%2>", _document.Root.AppConfig.PersonName, , , CompareMethod.Text)
                                repexist = True
                            End If
                            ' repexist is never reset inside the loop, but the loop exits as soon
                            ' as it turns True, so it only ever reflects the current item.
                            If repexist Then
                                strsel = t
                                Exit For
                            End If
                            idx += 1
                        Next
                        If repexist Then
                            x.Items(idx) = strsel
                            x.Text = strsel
                        End If
                    ElseIf TypeOf cell Is ExcelElements.TextBoxCell Then
                        Dim x = CType(cell, ExcelElements.TextBoxCell)
                        ' Unlike the combo box test, both tests here look at the current Text. The
                        ' <%2> test therefore sees the result of the <%1> replacement, and Value
                        ' is rewritten after each one. A Text with no placeholder keeps the Value
                        ' it was loaded with.
                        If InStr(x.Text, "<%1>", CompareMethod.Text) > 0 Then
                            x.Text = Replace(x.Text, "<%1>", _document.Root.AppConfig.EvaluationOrganizationName, , , CompareMethod.Text)
                            ' Value is kept equal to the substituted Text.
                            x.Value = x.Text
                        End If
                        If InStr(x.Text, "<%2>", CompareMethod.Text) > 0 Then
                            x.Text = Replace(x.Text, "<%2>", _document.Root.AppConfig.PersonName, , , CompareMethod.Text)
                            x.Value = x.Text
                        End If
                    End If
                Next
            Else
                ' The message box is modal, so the constructor blocks until the user closes it.
                ' One box appears for each missing template, whether the purpose is 画面 or PDF.
                MessageBox.Show(path & Environment.NewLine & "テンプレートファイルが見つかりません。", _
                                Application.ProductName, _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' The page is built only when a layout loaded. The list of pages can therefore be
            ' shorter than the key list.
            If eal IsNot Nothing Then
                ' One page per template key, holding exactly one テンプレート item.
                Dim tparticles As New TemplatePageInfo
                ' Application pages are raised to at least 45 rows. Taller layouts keep their own
                ' row count.
                If eal.MaxRows < 45 Then eal.MaxRows = 45
                ' The tab title comes from the template key, not from the work page key. Several
                ' keys can therefore give pages with the same title, such as 第一面.
                tparticles.PageTitle = GetTabPageName(k)
                Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)
                ti.Layout = eal
                tparticles.TemplateItems.Add(ti)
                _pages.Add(tparticles)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the design template keys in page order. The list is empty when nothing applies.
    ''' </summary>
    Protected Function GetDesignTemplateKeys() As List(Of TemplateKeys)
        ' Returned as is when Key is not one of the three design keys, giving an empty list.
        Dim rtn As New List(Of TemplateKeys)
        Select Case Key
            Case WorkPageKeys.設計_申請書
                '申請者のうち第一面に表示するのは、１つのみ
                Dim idx As Integer = -1
                ' tf is a constant True. Comparing it with each flag is the same as testing the
                ' flag itself.
                Dim tf As Boolean = True
                ' Applicants 1 to 5 are checked in order, stopping at the first one flagged for
                ' the first page. Below, only whether any applicant is flagged matters. None
                ' flagged (idx -1) picks the one-name first page, and any flag picks the two-name
                ' one.
                If tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示) Then
                    idx = 1
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示) Then
                    idx = 2
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示) Then
                    idx = 3
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示) Then
                    idx = 4
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示) Then
                    idx = 5
                End If
                ' Two inputs pick the first page: IsModifiedDesign picks the 変更 form, and idx
                ' picks one-name or two-name. For example, a new design with applicant 3 flagged
                ' gives idx 3 and so 申請書_設計第一面_二名用.
                If _document.Properties.IsModifiedDesign = False Then
                    If idx = -1 Then
                        rtn.Add(TemplateKeys.申請書_設計第一面_一名用)
                    Else
                        rtn.Add(TemplateKeys.申請書_設計第一面_二名用)
                    End If
                Else
                    If idx = -1 Then
                        rtn.Add(TemplateKeys.申請書_変更第一面_一名用)
                    Else
                        rtn.Add(TemplateKeys.申請書_変更第一面_二名用)
                    End If
                End If
                ' The second and third pages are always present for 設計_申請書. The fourth follows
                ' only for 併用住宅.
                rtn.Add(TemplateKeys.申請書_設計第二面)
                rtn.Add(TemplateKeys.申請書_設計第三面)
                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    rtn.Add(TemplateKeys.申請書_設計第四面)
                End If
                ' Each supplementary sheet is added only when at least one person of that kind
                ' exists besides the representative.
                If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の申請者) > 0 Then
                    rtn.Add(TemplateKeys.申請書_設計第二面_別紙１)
                End If
                If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の建築主) > 0 Then
                    rtn.Add(TemplateKeys.申請書_設計第二面_別紙３)
                End If
                If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の設計者) > 0 Then
                    rtn.Add(TemplateKeys.申請書_設計第二面_別紙４)
                End If
                ' Changed designs use their own 別紙５ forms. In both branches, anything other than
                ' 戸建 gets the 併用 form.
                If _document.Properties.IsModifiedDesign Then
                    If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                        rtn.Add(TemplateKeys.申請書_変更設計第二面_別紙５戸建)
                    Else
                        rtn.Add(TemplateKeys.申請書_変更設計第二面_別紙５併用)
                    End If
                Else
                    If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                        rtn.Add(TemplateKeys.申請書_設計第二面_別紙５戸建)
                    Else
                        rtn.Add(TemplateKeys.申請書_設計第二面_別紙５併用)
                    End If
                End If
                ' For a changed design, the 申出書 needs both the liquefaction flag and the 別添 flag
                ' set to "1". A new design needs only the liquefaction flag.
                If _document.Properties.IsModifiedDesign Then
                    If _document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する) = "1" AndAlso _
                        _document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による) = "1" Then
                        rtn.Add(TemplateKeys.申請書_申出書_別添)
                    End If
                Else
                    If _document.IndicationDesign.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する) = "1" Then
                        rtn.Add(TemplateKeys.申請書_申出書_別添)
                    End If
                End If
                ' Notice pages are added for on-screen use only and never go into PDF output.
                If Purpose = TemplateWorkPageInfoPurposeKeys.画面 Then
                    If _document.Properties.IsModifiedDesign = False Then
                        If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                            rtn.Add(TemplateKeys.申請書_設計注意事項_戸建)
                        Else
                            rtn.Add(TemplateKeys.申請書_設計注意事項_併用)
                        End If
                    Else
                        If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                            rtn.Add(TemplateKeys.申請書_変更注意事項_戸建)
                        Else
                            rtn.Add(TemplateKeys.申請書_変更注意事項_併用)
                        End If
                    End If
                End If
            Case WorkPageKeys.設計_委任状
                ' There is no 委任状 page unless the agent's company kana is entered. Without it, the
                ' list stays empty.
                If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_会社名カナ) Then
                    ' 0, 1 and 2 other applicants pick the one-, two- and three-name forms. Three
                    ' or more use the three-name form plus the 別紙 for the rest. A negative count
                    ' adds nothing.
                    Select Case _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の申請者)
                        Case 0
                            rtn.Add(TemplateKeys.申請書_設計委任状_一名用)
                        Case 1
                            rtn.Add(TemplateKeys.申請書_設計委任状_二名用)
                        Case 2
                            rtn.Add(TemplateKeys.申請書_設計委任状_三名用)
                        Case Is >= 3
                            rtn.Add(TemplateKeys.申請書_設計委任状_三名用)
                            rtn.Add(TemplateKeys.申請書_設計委任状_別紙)
                    End Select
                End If
            Case WorkPageKeys.設計_評価方法
                ' Construction methods other than 戸建 and 併用 give no evaluation-method page.
                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                    rtn.Add(TemplateKeys.評価方法_戸建)
                ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    rtn.Add(TemplateKeys.評価方法_併用)
                End If
        End Select
        ' The order of additions here is the page order the application generator uses.
        Return rtn
    End Function

    ''' <summary>
    ''' Returns the construction template keys in page order. The list is empty when nothing
    ''' applies.
    ''' </summary>
    Protected Function GetConstructionTemplateKeys() As List(Of TemplateKeys)
        ' The same shape as the design list, but driven by the construction flags, counts and
        ' seasons.
        Dim rtn As New List(Of TemplateKeys)
        Select Case Key
            Case WorkPageKeys.建設_申請書
                '申請者のうち第一面に表示するのは、１つのみ
                Dim idx As Integer = -1
                Dim tf As Boolean = True
                ' The same first-applicant search as the design case, read from the 建設 flags
                ' instead.
                If tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示) Then
                    idx = 1
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示) Then
                    idx = 2
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示) Then
                    idx = 3
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示) Then
                    idx = 4
                ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示) Then
                    idx = 5
                End If
                ' IsModifiedConstruction, not IsModifiedDesign, picks the 変更建設 first pages here.
                If _document.Properties.IsModifiedConstruction = False Then
                    If idx = -1 Then
                        rtn.Add(TemplateKeys.申請書_建設第一面_一名用)
                    Else
                        rtn.Add(TemplateKeys.申請書_建設第一面_二名用)
                    End If
                Else
                    If idx = -1 Then
                        rtn.Add(TemplateKeys.申請書_変更建設第一面_一名用)
                    Else
                        rtn.Add(TemplateKeys.申請書_変更建設第一面_二名用)
                    End If
                End If
                ' The second page is added for every 建設_申請書. The third depends on the season or
                ' flag tested just below.
                rtn.Add(TemplateKeys.申請書_建設第二面)
                ' The third page always appears in the 建設評価 season. In other seasons it appears
                ' only when the construction-outline alteration flag is set.
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.建設評価 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.建設_申請する工事の概要) Then
                    rtn.Add(TemplateKeys.申請書_建設第三面)
                End If
                ' Every entered applicant slot is counted, including the one shown on the first
                ' page. A single entered applicant therefore already adds 別紙１.
                Dim dcnt As Integer = 0
                If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ) Then dcnt += 1
                If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ) Then dcnt += 1
                If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ) Then dcnt += 1
                If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ) Then dcnt += 1
                If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ) Then dcnt += 1
                If dcnt > 0 Then
                    rtn.Add(TemplateKeys.申請書_建設第二面_別紙１)
                End If
                ' 別紙３ to 別紙６ follow the non-representative counts for building owners, designers,
                ' supervisors and contractors. Each is added when its count is above 0.
                If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の建築主) > 0 Then
                    rtn.Add(TemplateKeys.申請書_建設第二面_別紙３)
                End If
                If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の設計者) > 0 Then
                    rtn.Add(TemplateKeys.申請書_建設第二面_別紙４)
                End If
                If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の工事監理者) > 0 Then
                    rtn.Add(TemplateKeys.申請書_建設第二面_別紙５)
                End If
                If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の工事施工者) > 0 Then
                    rtn.Add(TemplateKeys.申請書_建設第二面_別紙６)
                End If
                ' Construction methods other than 戸建 and 併用 get no 別紙７.
                If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                    rtn.Add(TemplateKeys.申請書_建設第二面_別紙７戸建)
                ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                    rtn.Add(TemplateKeys.申請書_建設第二面_別紙７併用)
                End If
                '申出書（別添）は共通
                If _document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.液状化情報提供する) = "1" AndAlso _
                    _document.IndicationConstruction.GetValue(DocumentObjects.DocumentIndicationKeys.情報提供_申出書_別添_による) = "1" Then
                    ' Both the liquefaction flag and the 別添 flag must read "1", whether or not the
                    ' construction is a changed one. Any other stored string, including an empty
                    ' one, adds nothing.
                    rtn.Add(TemplateKeys.申請書_申出書_別添)
                End If
                ' Notice pages are added for on-screen use only.
                If Purpose = TemplateWorkPageInfoPurposeKeys.画面 Then
                    If _document.Properties.IsModifiedConstruction = False Then
                        ' Changed construction work shows the 変更 notice page instead of the plain
                        ' one.
                        rtn.Add(TemplateKeys.申請書_建設注意事項)
                    Else
                        rtn.Add(TemplateKeys.申請書_変更建設注意事項)
                    End If
                End If
            Case WorkPageKeys.建設_委任状
                ' The construction 委任状 reuses the design 委任状 templates and does not require an
                ' entered agent.
                Select Case _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の申請者)
                    ' For example, 1 other applicant gives the two-name 設計委任状. 4 gives the
                    ' three-name form followed by 申請書_設計委任状_別紙.
                    Case 0
                        rtn.Add(TemplateKeys.申請書_設計委任状_一名用)
                    Case 1
                        rtn.Add(TemplateKeys.申請書_設計委任状_二名用)
                    Case 2
                        rtn.Add(TemplateKeys.申請書_設計委任状_三名用)
                    Case Is >= 3
                        rtn.Add(TemplateKeys.申請書_設計委任状_三名用)
                        rtn.Add(TemplateKeys.申請書_設計委任状_別紙)
                End Select
        End Select
        Return rtn
    End Function
    ''' <summary>
    ''' Returns the long-term template keys in page order. The list is empty when nothing applies.
    ''' </summary>
    Protected Function GetLongTermTemplateKeys() As List(Of TemplateKeys)
        ' Shared by all ten long-term application keys. The requester counts below are worked out
        ' once and read by several cases.
        Dim rtn As New List(Of TemplateKeys)
        '申請者のうち第一面に表示するのは、１つのみ
        Dim idx As Integer = -1
        Dim tf As Boolean = True
        ' The first requester flagged for the first page wins, checking requesters 1 to 5. As in
        ' the other lists, tf is a constant True, and only whether idx stays -1 matters later.
        If tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
            idx = 1
        ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
            idx = 2
        ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
            idx = 3
        ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
            idx = 4
        ElseIf tf = _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
            idx = 5
        End If
        ' Counts entered requesters who are not flagged for the first page. For example, with
        ' requesters 1 and 3 entered and requester 1 flagged, dcnt is 1 and the multiple-requester
        ' sheet is added.
        Dim dcnt As Integer = 0
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ) AndAlso _
            _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) = False Then
            dcnt += 1
        End If
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ) AndAlso _
            _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) = False Then
            dcnt += 1
        End If
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ) AndAlso _
            _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) = False Then
            dcnt += 1
        End If
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ) AndAlso _
            _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) = False Then
            dcnt += 1
        End If
        If _document.ApplicationSummary.IsEntried(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ) AndAlso _
            _document.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) = False Then
            dcnt += 1
        End If
        ' idx, dcnt and the Properties flags decide every case below. Key decides which of them
        ' are consulted.
        Select Case Key
            Case WorkPageKeys.長期_技術的審査依頼書
                ' IsModifiedLontTerm picks the 変更 forms, IsOnAndAfterH28_0401 picks the _h28_4
                ' variants, and idx picks the one- or two-name form.
                If _document.Properties.IsModifiedLontTerm = False Then
                    If idx = -1 Then
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.依頼書_長期技術的審査依頼書_一名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.依頼書_長期技術的審査依頼書_一名用)
                        End If
                    Else
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.依頼書_長期技術的審査依頼書_二名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.依頼書_長期技術的審査依頼書_二名用)
                        End If
                    End If
                    ' The multiple-requester sheet follows the first page. It is driven by dcnt,
                    ' which counts requesters that are entered but not flagged for the first page.
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.依頼書_長期複数依頼者)
                    End If
                Else
                    If idx = -1 Then
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.依頼書_長期変更変更技術的審査依頼書_一名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.依頼書_長期変更変更技術的審査依頼書_一名用)
                        End If
                    Else
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.依頼書_長期変更変更技術的審査依頼書_二名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.依頼書_長期変更変更技術的審査依頼書_二名用)
                        End If
                    End If
                    ' Changed requests use their own multiple-requester sheet, 依頼書_長期変更複数依頼者.
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.依頼書_長期変更複数依頼者)
                    End If
                End If
                ' Notice pages are added for on-screen use only.
                If Purpose = TemplateWorkPageInfoPurposeKeys.画面 Then
                    If _document.Properties.IsModifiedLontTerm = False Then
                        rtn.Add(TemplateKeys.依頼書_長期注意事項)
                    Else
                        rtn.Add(TemplateKeys.依頼書_長期変更注意事項)
                    End If
                End If
            ' Unlike the 認定申請 and 確認申請 委任状 cases, this one does not check for an entered agent. It
            ' always adds a page unless the count is negative.
            Case WorkPageKeys.長期_技術的審査委任状
                Select Case _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の依頼者)
                    Case 0
                        rtn.Add(TemplateKeys.依頼書_長期委任状_一名用)
                    Case 1
                        rtn.Add(TemplateKeys.依頼書_長期委任状_二名用)
                    Case 2
                        rtn.Add(TemplateKeys.依頼書_長期委任状_三名用)
                    ' More than two other requesters adds the 別紙 from the design 委任状 set.
                    Case Is > 2
                        rtn.Add(TemplateKeys.依頼書_長期委任状_三名用)
                        rtn.Add(TemplateKeys.申請書_設計委任状_別紙)
                End Select
            ' A new application gives the first page, the second page, the third page for 併用 only,
            ' the fourth page by report style, then the multiple-applicant sheet when dcnt is
            ' above 0.
            Case WorkPageKeys.長期_認定申請書
                If _document.Properties.IsModifiedLontTerm = False Then
                    If idx = -1 Then
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期第一面_一名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期第一面_一名用)
                        End If
                    Else
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期第一面_二名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期第一面_二名用)
                        End If
                    End If
                    ' The second-page variant depends only on IsOnAndAfterH28_0401, not on the
                    ' requester count.
                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        rtn.Add(TemplateKeys.申請書_長期第二面_h28_4)
                    Else
                        rtn.Add(TemplateKeys.申請書_長期第二面)
                    End If
                    If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                        rtn.Add(TemplateKeys.申請書_長期第三面_併用)
                    End If
                    ' 第1項 and 第2項 share one fourth-page form, and any other style gets the 第3項
                    ' form. Changed applications add no fourth page.
                    If _document.Properties.LongTermAuthorizationReportStyle = DocumentObjects.LongTermAuthorizationReportStyleKeys.第1項 OrElse _
                        _document.Properties.LongTermAuthorizationReportStyle = DocumentObjects.LongTermAuthorizationReportStyleKeys.第2項 Then
                        rtn.Add(TemplateKeys.申請書_長期第四面_1_2項申請用)
                    Else
                        rtn.Add(TemplateKeys.申請書_長期第四面_3項申請用)
                    End If
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.申請書_長期複数申請者)
                    End If
                Else
                    ' A changed application gets a single 変更認定申請書 form, plus the 変更
                    ' multiple-applicant sheet when dcnt is above 0.
                    If idx = -1 Then
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_一名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_一名用)
                        End If
                    Else
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_二名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_二名用)
                        End If
                    End If
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.申請書_長期変更複数申請者)
                    End If
                End If
            ' The 確認申請書 has no fourth page and no _h28_4 variants.
            Case WorkPageKeys.長期_確認申請書
                ' Comparing with True is the same as testing the flag. The changed form differs
                ' from the new one only in its first page and its multiple-applicant sheet.
                If _document.Properties.IsModifiedLontTerm = True Then
                    rtn.Add(TemplateKeys.確認申請書_変更長期第一面)
                    rtn.Add(TemplateKeys.確認申請書_長期第二面)
                    If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                        rtn.Add(TemplateKeys.確認申請書_長期第三面_併用)
                    End If
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.申請書_長期変更複数申請者)
                    End If
                Else
                    rtn.Add(TemplateKeys.確認申請書_長期第一面)
                    rtn.Add(TemplateKeys.確認申請書_長期第二面)
                    If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                        rtn.Add(TemplateKeys.確認申請書_長期第三面_併用)
                    End If
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.申請書_長期複数申請者)
                    End If
                End If
            Case WorkPageKeys.長期_確認申請委任状
                ' The 委任状 needs at least one entered agent. Without one, no page is produced.
                If _document.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                    ' The 委任状 page comes first, with the 別紙 only when other requesters exceed two.
                    ' For example, 3 others gives both pages, and 2 gives the 委任状 alone.
                    rtn.Add(TemplateKeys.確認申請書_長期委任状)
                    ' The single 委任状 form covers up to two other requesters. More than two adds
                    ' the 別紙.
                    If _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の依頼者) > 2 Then
                        rtn.Add(TemplateKeys.申請書_長期委任状_別紙)
                    End If
                End If
            Case WorkPageKeys.長期_認定申請委任状
                ' Only new applications use the 申請書_長期委任状 forms. Changed ones use the 長期変更 forms
                ' and share the same 別紙.
                If _document.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                    If _document.Properties.IsModifiedLontTerm = False Then
                        ' For example, a new application with 1 other requester gives
                        ' 申請書_長期委任状_二名用. 5 others gives the three-name form plus the 別紙.
                        Select Case _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の依頼者)
                            Case 0
                                rtn.Add(TemplateKeys.申請書_長期委任状_一名用)
                            Case 1
                                rtn.Add(TemplateKeys.申請書_長期委任状_二名用)
                            Case 2
                                rtn.Add(TemplateKeys.申請書_長期委任状_三名用)
                            Case Is > 2
                                rtn.Add(TemplateKeys.申請書_長期委任状_三名用)
                                rtn.Add(TemplateKeys.申請書_長期委任状_別紙)
                        End Select
                    Else
                        Select Case _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の依頼者)
                            Case 0
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_一名用)
                            Case 1
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_二名用)
                            Case 2
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_三名用)
                            Case Is > 2
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_三名用)
                                rtn.Add(TemplateKeys.申請書_長期委任状_別紙)
                        End Select
                    End If
                End If
            ' A single fixed page, added whatever the document's flags or counts are.
            Case WorkPageKeys.長期_活用状況
                rtn.Add(TemplateKeys.長期活用状況)
            ' The 行政用 application uses the same page selection as 長期_認定申請書.
            Case WorkPageKeys.長期_認定申請書_行政用
                ' This branch adds the same keys in the same order as the 長期_認定申請書 case. A change
                ' made to one of the two branches has to be copied to the other to keep them
                ' alike.
                If _document.Properties.IsModifiedLontTerm = False Then
                    If idx = -1 Then
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期第一面_一名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期第一面_一名用)
                        End If
                    Else
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期第一面_二名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期第一面_二名用)
                        End If
                    End If
                    If _document.Properties.IsOnAndAfterH28_0401 Then
                        rtn.Add(TemplateKeys.申請書_長期第二面_h28_4)
                    Else
                        rtn.Add(TemplateKeys.申請書_長期第二面)
                    End If
                    If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                        rtn.Add(TemplateKeys.申請書_長期第三面_併用)
                    End If
                    If _document.Properties.LongTermAuthorizationReportStyle = DocumentObjects.LongTermAuthorizationReportStyleKeys.第1項 OrElse _
                        _document.Properties.LongTermAuthorizationReportStyle = DocumentObjects.LongTermAuthorizationReportStyleKeys.第2項 Then
                        rtn.Add(TemplateKeys.申請書_長期第四面_1_2項申請用)
                    Else
                        rtn.Add(TemplateKeys.申請書_長期第四面_3項申請用)
                    End If
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.申請書_長期複数申請者)
                    End If
                Else
                    If idx = -1 Then
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_一名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_一名用)
                        End If
                    Else
                        If _document.Properties.IsOnAndAfterH28_0401 Then
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_二名用_h28_4)
                        Else
                            rtn.Add(TemplateKeys.申請書_長期変更変更認定申請書_二名用)
                        End If
                    End If
                    If dcnt > 0 Then
                        rtn.Add(TemplateKeys.申請書_長期変更複数申請者)
                    End If
                End If
            ' The 行政用 委任状 uses the same selection as 長期_認定申請委任状.
            Case WorkPageKeys.長期_認定申請委任状_行政用
                ' Requires an entered agent, like 長期_認定申請委任状, and then picks from the same new and
                ' changed forms.
                If _document.ApplicationSummary.EntryCountByType(DocumentObjects.PersonTypes.代理者) > 0 Then
                    If _document.Properties.IsModifiedLontTerm = False Then
                        Select Case _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の依頼者)
                            Case 0
                                rtn.Add(TemplateKeys.申請書_長期委任状_一名用)
                            Case 1
                                rtn.Add(TemplateKeys.申請書_長期委任状_二名用)
                            Case 2
                                rtn.Add(TemplateKeys.申請書_長期委任状_三名用)
                            Case Is > 2
                                rtn.Add(TemplateKeys.申請書_長期委任状_三名用)
                                rtn.Add(TemplateKeys.申請書_長期委任状_別紙)
                        End Select
                    Else
                        Select Case _document.ApplicationSummary(DocumentObjects.PersonPages.代表以外の依頼者)
                            Case 0
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_一名用)
                            Case 1
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_二名用)
                            Case 2
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_三名用)
                            Case Is > 2
                                rtn.Add(TemplateKeys.申請書_長期変更委任状_三名用)
                                rtn.Add(TemplateKeys.申請書_長期委任状_別紙)
                        End Select
                    End If
                End If
            ' The FENLANIX version uses the same 活用状況 template.
            Case WorkPageKeys.長期_活用状況_ERI用
                ' Shares the template of 長期_活用状況, so both keys give the same page.
                rtn.Add(TemplateKeys.長期活用状況)

        End Select
        Return rtn
    End Function


    ''' <summary>
    ''' Only the application generator calls this. The other generators read Templates directly.
    ''' TemplateKeys values passed in widen to Integer.
    ''' </summary>
    Protected Function GetTemplateFilePath(key As Integer) As String
        Dim fp As String = ""
        ' The key arrives as an Integer and is cast back to TemplateKeys. The result is "" when
        ' the template manager has no entry for it.
        If _TemplateManager.Templates.ContainsKey(CType(key, TemplateKeys)) Then
            fp = _TemplateManager.Templates(CType(key, TemplateKeys)).Path
        End If
        Return fp
    End Function
    Protected Function GetTabPageName(key As TemplateKeys) As String
        ' Keys without a fixed tab name show the enum name with each underscore replaced by two
        ' spaces. For example, 評価方法_戸建 becomes "評価方法  戸建".
        Dim rtn As String = key.ToString
        Dim dsp As String = ""
        ' The name depends on the form's role, not its series. For example, the first pages of
        ' design, change, construction and long-term applications all show 第一面.
        Select Case key
            Case TemplateKeys.申請書_設計第一面_一名用, TemplateKeys.申請書_設計第一面_二名用, _
                    TemplateKeys.申請書_変更第一面_一名用, TemplateKeys.申請書_変更第一面_二名用, _
                    TemplateKeys.申請書_建設第一面_一名用, TemplateKeys.申請書_建設第一面_二名用, _
                    TemplateKeys.申請書_変更建設第一面_一名用, TemplateKeys.申請書_変更建設第一面_二名用, _
                    TemplateKeys.申請書_長期第一面_一名用, TemplateKeys.申請書_長期第一面_二名用, _
                    TemplateKeys.確認申請書_長期第一面, _
                    TemplateKeys.申請書_長期第一面_一名用_h28_4, TemplateKeys.申請書_長期第一面_二名用_h28_4
                dsp = "第一面"
            Case TemplateKeys.申請書_設計第二面, TemplateKeys.申請書_建設第二面, _
                TemplateKeys.申請書_長期第二面, TemplateKeys.確認申請書_長期第二面, _
                TemplateKeys.申請書_長期第二面_h28_4
                dsp = "第二面"
            Case TemplateKeys.申請書_設計第三面, TemplateKeys.申請書_建設第三面, _
                TemplateKeys.申請書_長期第三面_併用, TemplateKeys.確認申請書_長期第三面_併用
                dsp = "第三面"
            Case TemplateKeys.申請書_設計第四面, TemplateKeys.申請書_長期第四面_1_2項申請用, TemplateKeys.申請書_長期第四面_3項申請用
                dsp = "第四面"
            Case TemplateKeys.申請書_設計第二面_別紙１, TemplateKeys.申請書_建設第二面_別紙１
                dsp = "第二面(別紙１)"
            Case TemplateKeys.申請書_設計第二面_別紙３, TemplateKeys.申請書_建設第二面_別紙３
                dsp = "第二面(別紙３)"
            Case TemplateKeys.申請書_設計第二面_別紙４, TemplateKeys.申請書_建設第二面_別紙４
                dsp = "第二面(別紙４)"
            Case TemplateKeys.申請書_設計第二面_別紙５戸建, TemplateKeys.申請書_設計第二面_別紙５併用, TemplateKeys.申請書_建設第二面_別紙５, _
                    TemplateKeys.申請書_変更設計第二面_別紙５戸建, TemplateKeys.申請書_変更設計第二面_別紙５併用
                dsp = "第二面(別紙５)"
            Case TemplateKeys.申請書_建設第二面_別紙６
                dsp = "第二面(別紙６)"
            Case TemplateKeys.申請書_建設第二面_別紙７戸建, TemplateKeys.申請書_建設第二面_別紙７併用
                dsp = "第二面(別紙７)"
            Case TemplateKeys.申請書_申出書_別添
                dsp = "申出書（別添）"
            Case TemplateKeys.申請書_設計委任状_一名用, TemplateKeys.申請書_設計委任状_二名用, TemplateKeys.申請書_設計委任状_三名用, _
                    TemplateKeys.申請書_長期委任状_一名用, TemplateKeys.申請書_長期委任状_二名用, TemplateKeys.申請書_長期委任状_三名用, _
                    TemplateKeys.申請書_長期変更委任状_一名用, TemplateKeys.申請書_長期変更委任状_二名用, TemplateKeys.申請書_長期変更委任状_三名用, _
                    TemplateKeys.確認申請書_長期委任状
                dsp = "委任状"
            Case TemplateKeys.申請書_設計委任状_別紙, TemplateKeys.申請書_長期委任状_別紙
                dsp = "委任状(別紙)"
            ' Only the requester 委任状 titles depend on the document. All other titles are fixed by
            ' the key alone.
            Case TemplateKeys.依頼書_長期委任状_一名用, TemplateKeys.依頼書_長期委任状_二名用, TemplateKeys.依頼書_長期委任状_三名用
                ' New and changed applications share the same requester 委任状 templates. Only the
                ' tab name differs.
                If _document.Properties.IsModifiedLontTerm Then
                    dsp = "変更依頼書 委任状"
                Else
                    dsp = "依頼書 委任状"
                End If
            Case TemplateKeys.申請書_設計注意事項_戸建, TemplateKeys.申請書_設計注意事項_併用, _
                    TemplateKeys.申請書_変更注意事項_戸建, TemplateKeys.申請書_変更注意事項_併用, _
                    TemplateKeys.申請書_建設注意事項, TemplateKeys.申請書_変更建設注意事項, _
                    TemplateKeys.依頼書_長期注意事項, TemplateKeys.依頼書_長期変更注意事項
                dsp = "注意事項"
            Case TemplateKeys.依頼書_長期技術的審査依頼書_一名用, TemplateKeys.依頼書_長期技術的審査依頼書_二名用, _
                    TemplateKeys.依頼書_長期技術的審査依頼書_一名用_h28_4, TemplateKeys.依頼書_長期技術的審査依頼書_二名用_h28_4
                dsp = "依頼書"
            Case TemplateKeys.依頼書_長期変更変更技術的審査依頼書_一名用, TemplateKeys.依頼書_長期変更変更技術的審査依頼書_二名用, _
                    TemplateKeys.依頼書_長期変更変更技術的審査依頼書_一名用_h28_4, TemplateKeys.依頼書_長期変更変更技術的審査依頼書_二名用_h28_4
                dsp = "変更依頼書"
            Case TemplateKeys.依頼書_長期複数依頼者
                dsp = "依頼書(複数申請者)"
            Case TemplateKeys.依頼書_長期変更複数依頼者
                dsp = "変更依頼書(複数申請者)"
            Case TemplateKeys.申請書_長期複数申請者, TemplateKeys.申請書_長期変更複数申請者
                dsp = "複数申請者"
            Case TemplateKeys.申請書_長期変更変更認定申請書_一名用, TemplateKeys.申請書_長期変更変更認定申請書_二名用, _
                    TemplateKeys.申請書_長期変更変更認定申請書_一名用_h28_4, TemplateKeys.申請書_長期変更変更認定申請書_二名用_h28_4
                dsp = "変更認定申請書"
            ' The changed 確認申請書 first page is a separate case with the same title as the other
            ' first pages.
            Case TemplateKeys.確認申請書_変更長期第一面
                dsp = "第一面"
            Case Else
                dsp = rtn.Replace("_", "  ")
        End Select

        ' rtn is used only by the fallback branch. Every listed key returns its fixed dsp, and an
        ' unlisted key such as 長期活用状況, which has no underscore, returns the enum name unchanged.
        Return dsp
    End Function

    ''' <summary>
    ''' Puts the evaluation-method page first. It then goes through every evaluation item, decides
    ''' whether it qualifies, resolves a template file and packs consecutive item layouts onto
    ''' shared pages. A new page opens when the running row count would pass the page's MaxRows.
    ''' Group title rows and the common header are inserted as the item grouping changes.
    ''' </summary>
    Private Sub GenerateDesignContentsPageInformations()
        ' Starts from an empty page list before adding pages.
        Pages.Clear()

        '項目によって表計算を分ける
        Dim prevtitle As String = ""
        ' Updated after every layout placed, so at page close it names the last item on that page.
        Dim currenttitle As String = ""
        ' The last item whose layout was placed. It is compared with the current item to decide
        ' whether a title row is needed, and whether the item after 音_8_2 must open a new page.
        Dim wekeys As DocumentObjects.EvaluationItemKeys = DocumentObjects.EvaluationItemKeys.None
        ' Shared across the whole loop. Once a structural item qualifies, later structural items
        ' never set wkey, so at most one structural section is produced.
        Dim evalexist As Boolean = False
        ' The page being filled. It stays Nothing until the first content layout loads, which
        ' forces that first layout onto a new page.
        Dim ptpage As TemplatePageInfo = Nothing
        '評価方法
        Dim evmkey As TemplateKeys = TemplateKeys.None
        Dim evmkeylist As New List(Of TemplateKeys)
        ' Construction methods other than 戸建て住宅 and 併用住宅 leave evmkey as None.
        Select Case _document.Properties.ConstructionMethod
            Case DocumentObjects.ConstructionMethodKeys.戸建て住宅
                evmkey = TemplateKeys.評価方法_戸建
            Case DocumentObjects.ConstructionMethodKeys.併用住宅
                evmkey = TemplateKeys.評価方法_併用
        End Select
        ' The evaluation-method page comes first. Construction methods other than 戸建 and 併用 leave
        ' evmkey as None, and then there is no such page.
        If _TemplateManager.Templates.ContainsKey(evmkey) Then
            Dim fp As String = _TemplateManager.Templates(evmkey).Path
            Dim eal As ExcelElements.ExcelLayoutManager = Nothing
            ' A missing evaluation-method file is skipped with no message, unlike the application
            ' pages.
            If System.IO.File.Exists(fp) Then
                eal = New ExcelElements.ExcelLayoutManager
                eal.LoadXml(fp)
            End If
            If eal IsNot Nothing Then
                Dim tparticles As TemplatePageInfo = Nothing
                tparticles = New TemplatePageInfo
                tparticles.PageTitle = "評価方法"
                Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)
                ti.Layout = eal
                tparticles.TemplateItems.Add(ti)
                Pages.Add(tparticles)
            End If
        End If
        '同種の区分で枚数に余裕がない場合、１枚単位で更新をする必要がある（前置部品があったため）
        For Each keysel As DocumentObjects.EvaluationItemKeys In [Enum].GetValues(GetType(DocumentObjects.EvaluationItemKeys))
            ' Reset for each item. Its final value, after the season test and the overview test,
            ' decides whether the item gets a layout.
            Dim tf As Boolean = False
            ' In the 設計評価 season every item qualifies except 音_8_1_木造ロ. That item needs 木造 and an
            ' 8-1 rank of ロ or ロ_1. In other seasons an item qualifies only through its own
            ' alteration flag, and keys not listed stay False.
            If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.設計評価 Then
                If keysel = DocumentObjects.EvaluationItemKeys.音_8_1_木造ロ Then
                    If _document.Overview.GetConstructionType = DocumentObjects.ConstructionTypes.木造 Then
                        ' The stored 8-1 grade is read as an integer and treated as a Rank. A
                        ' missing or different grade leaves 音_8_1_木造ロ out.
                        Dim rank As ZALRETRAConstants.Rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_1)
                        If rank = ZALRETRAConstants.Rank.ロ_1 OrElse rank = ZALRETRAConstants.Rank.ロ Then
                            tf = True
                        End If
                    End If
                Else
                    tf = True
                End If
            Else
                ' Outside the design season, each item follows its own 設計_評価事項 alteration flag.
                ' The structural items 1-1 to 1-7 therefore each need their own flag.
                Select Case keysel
                    Case DocumentObjects.EvaluationItemKeys.構造_1_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_1)
                    Case DocumentObjects.EvaluationItemKeys.構造_1_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_2)
                    Case DocumentObjects.EvaluationItemKeys.構造_1_3
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_3)
                    Case DocumentObjects.EvaluationItemKeys.構造_1_4
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_4)
                    Case DocumentObjects.EvaluationItemKeys.構造_1_5
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_5)
                    Case DocumentObjects.EvaluationItemKeys.構造_1_6
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_6)
                    Case DocumentObjects.EvaluationItemKeys.構造_1_7
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項1_7)
                    Case DocumentObjects.EvaluationItemKeys.火災_2_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_1)
                    Case DocumentObjects.EvaluationItemKeys.火災_2_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_2)
                    Case DocumentObjects.EvaluationItemKeys.火災_2_3
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_3)
                    Case DocumentObjects.EvaluationItemKeys.火災_2_4
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_4)
                    Case DocumentObjects.EvaluationItemKeys.火災_2_5
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_5)
                    Case DocumentObjects.EvaluationItemKeys.火災_2_6
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_6)
                    Case DocumentObjects.EvaluationItemKeys.火災_2_7
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項2_7)
                    Case DocumentObjects.EvaluationItemKeys.劣化_3_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項3_1)
                    Case DocumentObjects.EvaluationItemKeys.維持_4_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_1)
                    Case DocumentObjects.EvaluationItemKeys.維持_4_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_2)
                    Case DocumentObjects.EvaluationItemKeys.維持_4_3
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項4_3)
                    Case DocumentObjects.EvaluationItemKeys.温熱_5_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_1)
                    Case DocumentObjects.EvaluationItemKeys.温熱_5_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項5_2)
                    Case DocumentObjects.EvaluationItemKeys.換気_6_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_1)
                    Case DocumentObjects.EvaluationItemKeys.換気_6_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項6_2)
                    Case DocumentObjects.EvaluationItemKeys.光視_7_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_1)
                    Case DocumentObjects.EvaluationItemKeys.光視_7_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項7_2)
                    Case DocumentObjects.EvaluationItemKeys.音_8_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_1)
                    Case DocumentObjects.EvaluationItemKeys.音_8_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_2)
                    Case DocumentObjects.EvaluationItemKeys.音_8_3
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_3)
                    Case DocumentObjects.EvaluationItemKeys.音_8_4
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項8_4)
                    Case DocumentObjects.EvaluationItemKeys.高齢者_9_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項9_1)
                    Case DocumentObjects.EvaluationItemKeys.高齢者_9_2
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項9_2)
                    Case DocumentObjects.EvaluationItemKeys.防犯_10_1
                        tf = _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.設計_評価事項10_1)
                    Case Else
                End Select
            End If
            ' Starts as None. It is the key passed to the overview check, the template lookup and
            ' the name lookup, so a structural item that does not set it is looked up as None.
            Dim wkey As DocumentObjects.EvaluationItemKeys = DocumentObjects.EvaluationItemKeys.None
            Select Case keysel
                Case DocumentObjects.EvaluationItemKeys.構造_1_1, DocumentObjects.EvaluationItemKeys.構造_1_2, _
                        DocumentObjects.EvaluationItemKeys.構造_1_3, DocumentObjects.EvaluationItemKeys.構造_1_4, _
                        DocumentObjects.EvaluationItemKeys.構造_1_5, DocumentObjects.EvaluationItemKeys.構造_1_6, _
                        DocumentObjects.EvaluationItemKeys.構造_1_7
                    ' All seven structural items share one template, so only the first selected
                    ' one in enum order sets wkey. Later structural keys keep wkey as None, which
                    ' GetDesignTemplateKey maps to TemplateKeys.None rather than the structural
                    ' template.
                    If evalexist = False Then
                        If tf Then
                            evalexist = True
                            wkey = keysel
                        End If
                    End If
                Case Else
                    ' Every non-structural item looks itself up directly.
                    wkey = keysel
            End Select

            ' An item must also be selected in the overview to get a page.
            If tf AndAlso _document.Overview.IsSelectedEvaluationItem(wkey) = False Then
                ' Clears tf for items not selected in the overview, so no template is looked up
                ' for them.
                tf = False
            End If
            If tf Then
                ' This can be None, for example for a structural item after the first, or for an
                ' 8-1 or 8-2 grade with no listed form. Whether such an item gets a page then
                ' depends on the ContainsKey test below.
                Dim evmkey2 As TemplateKeys = GetDesignTemplateKey(wkey)
                Dim fp As String = ""
                ' Items whose template key is not registered are skipped, with no page and no
                ' warning.
                If Me.TemplateManager.Templates.ContainsKey(evmkey2) Then
                    ' Style-specific files are expected in the same folder as the registered
                    ' template, so only the file name changes below.
                    Dim fo As String = System.IO.Path.GetDirectoryName(_TemplateManager.Templates(evmkey2).Path)
                    ' Left empty for template keys without style variants. The registered path is
                    ' then used unchanged.
                    Dim bn As String = String.Empty
                    '新基準対応
                    Select Case evmkey2
                        ' For example, 設計内容kh_w_1 with 新基準6 gives kh_w_1_R8_4+201.xml, and fp
                        ' becomes that name in the registered template's folder. 旧基準 and styles
                        ' not listed get kh_w_1+201.xml.
                        Case TemplateKeys.設計内容kh_w_1
                            Select Case _document.Properties.ApplicationDtStyle
                                Case DocumentObjects.ApplicationDtStyle.新基準4
                                    bn = "kh_w_1_R7_4+201.xml"
                                    If bn = "kh_w_1_R7_4+201.xml" Then
                                        ' For 新基準4, the file without the R7_4 suffix is used when
                                        ' HomeWorkPage.UserRejected is set.
                                        If HomeWorkPage.UserRejected Then
                                            bn = "kh_w_1+201.xml"
                                        Else
                                            bn = "kh_w_1_R7_4+201.xml"
                                        End If
                                    End If
                                Case DocumentObjects.ApplicationDtStyle.新基準5
                                    bn = "kh_w_1_R7_4+201.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準6
                                    bn = "kh_w_1_R8_4+201.xml"
                                Case Else
                                    bn = "kh_w_1+201.xml"
                            End Select
                        ' 旧基準 and 新基準1 share the base file, 新基準3 and 新基準4 share R4_10, and every
                        ' other style, including 新基準5 and 新基準6, gets R7_10.
                        Case TemplateKeys.設計内容kh_ws_5_1
                            Select Case _document.Properties.ApplicationDtStyle
                                Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1
                                    bn = "kh_ws_5-1+211.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準2
                                    bn = "kh_ws_5-1_R3_4+211.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準3, DocumentObjects.ApplicationDtStyle.新基準4
                                    bn = "kh_ws_5-1_R4_10+211.xml"
                                Case Else
                                    bn = "kh_ws_5-1_R7_10+211.xml"
                            End Select
                        ' The same style mapping as the ws 5-1 case, with the r 5-1 file names.
                        Case TemplateKeys.設計内容kh_r_5_1
                            Select Case _document.Properties.ApplicationDtStyle
                                Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1
                                    bn = "kh_r_5-1+212.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準2
                                    bn = "kh_r_5-1_R3_4+212.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準3, DocumentObjects.ApplicationDtStyle.新基準4
                                    bn = "kh_r_5-1_R4_10+212.xml"
                                Case Else
                                    bn = "kh_r_5-1_R7_10+212.xml"
                            End Select
                        ' The part template splits on style first. Only styles after 新基準2 go on to
                        ' the construction-method split.
                        Case TemplateKeys.設計内容kh_r_5_1_part

                            Select Case _document.Properties.ApplicationDtStyle
                                Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1
                                    bn = "kh_r_5-1_part+1212.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準2
                                    bn = "kh_r_5-1_part_R3_4+1212.xml"
                                Case Else
                                    ' For the remaining styles, the file also depends on the
                                    ' construction method. Methods other than 戸建 and 併用 leave bn
                                    ' empty, so the registered path is used.
                                    Select Case _document.Properties.ConstructionMethod
                                        Case DocumentObjects.ConstructionMethodKeys.戸建て住宅

                                            ' Compares the style's numeric enum value with 5. This
                                            ' branch follows the enum's numbering, so renumbering
                                            ' ApplicationDtStyle moves the boundary between the
                                            ' R4_10 and R7_10 files.
                                            If _document.Properties.ApplicationDtStyle <= 5 Then
                                                bn = "kh_r_5-1_part_R4_10+1212.xml"
                                            Else
                                                bn = "kh_r_5-1_part_R7_10+1212.xml"
                                            End If
                                        Case DocumentObjects.ConstructionMethodKeys.併用住宅
                                            ' 併用 with a style other than 新基準4, 新基準5 or 新基準6 gets
                                            ' the R3_4 file.
                                            If _document.Properties.ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.新基準4 Then
                                                bn = "kh_r_5-1_part_R4_10+1212.xml"
                                            ElseIf _document.Properties.ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.新基準5 _
                                           Or _document.Properties.ApplicationDtStyle = DocumentObjects.ApplicationDtStyle.新基準6 Then
                                                bn = "kh_r_5-1_part_R7_10+1212.xml"
                                            Else
                                                bn = "kh_r_5-1_part_R3_4+1212.xml"

                                            End If
                                    End Select
                            End Select


                        ' 旧基準 and 新基準1 get the base file, 新基準2 gets R3_4, 新基準5 and 新基準6 get R7_10,
                        ' and any other style, including 新基準3 and 新基準4, falls to R4_10.
                        Case TemplateKeys.設計内容kh_5_2
                            Select Case _document.Properties.ApplicationDtStyle
                                Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1
                                    bn = "kh_5-2+213.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準2
                                    bn = "kh_5-2_R3_4+213.xml"
                                Case DocumentObjects.ApplicationDtStyle.新基準5, DocumentObjects.ApplicationDtStyle.新基準6
                                    bn = "kh_5-2_R7_10+213.xml"
                                Case Else
                                    bn = "kh_5-2_R4_10+213.xml"
                            End Select
                    End Select
                    ' An empty file name means there is no style-specific file, so the registered
                    ' path is used.
                    If bn.Length = 0 Then
                        fp = _TemplateManager.Templates(evmkey2).Path
                    Else
                        ' fo comes from GetDirectoryName, so it has no trailing separator, and one
                        ' backslash is added here.
                        fp = fo & "\" & bn
                    End If
                    ' Stays Nothing when the chosen file does not exist. The item is then skipped
                    ' with no message, and neither wekeys nor any title changes.
                    Dim eal As ExcelElements.ExcelLayoutManager = Nothing
                    ' One extra row held for a group title row. It is set to 1 below whenever a
                    ' title row will be written.
                    Dim prenum As Integer = 0
                    ' Decides two things: whether a new page starts with the common header, and
                    ' whether a group title row is inserted before the layout.
                    Dim isjointable As Boolean = False
                    ' Joinable items (the sound items, and 防犯 for 併用) get neither the common
                    ' header on a new page nor a title row.
                    Select Case keysel
                        Case DocumentObjects.EvaluationItemKeys.音_8_1, DocumentObjects.EvaluationItemKeys.音_8_1_木造ロ, DocumentObjects.EvaluationItemKeys.音_8_2
                            isjointable = True
                        Case DocumentObjects.EvaluationItemKeys.防犯_10_1
                            If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
                                isjointable = True
                            End If
                    End Select
                    ' prenum reserves a title row whenever this item belongs to a different
                    ' assessment group from the last layout placed. wekeys holds that last placed
                    ' item and starts as None.
                    If ZALRETRAConstants.GetAssesItemKey(keysel) <> ZALRETRAConstants.GetAssesItemKey(wekeys) Then
                        ' For example, 火災_2_1 placed after a structural item belongs to a
                        ' different group, so prenum becomes 1 and its layout gets a title row.
                        prenum = 1
                    End If
                    ' The style-specific file replaces the registered one entirely. If that file
                    ' is missing, the registered path is not tried.
                    If System.IO.File.Exists(fp) Then
                        eal = New ExcelElements.ExcelLayoutManager
                        eal.LoadXml(fp)
                    End If
                    If eal IsNot Nothing Then
                        '一定を超える点数の場合改行する必要あり
                        Dim newpage As Boolean = False
                        ' Sound items always begin a new page.
                        Select Case keysel
                            Case DocumentObjects.EvaluationItemKeys.音_8_1, DocumentObjects.EvaluationItemKeys.音_8_1_木造ロ, DocumentObjects.EvaluationItemKeys.音_8_2
                                newpage = True
                        End Select
                        ' The item after 音_8_2 always opens a new page, whatever space is left, so
                        ' 音_8_2 is the last layout on its page.
                        If wekeys = DocumentObjects.EvaluationItemKeys.音_8_2 Then
                            newpage = True
                        End If
                        ' wekeys moves on only when a layout has loaded. An item whose file is
                        ' missing changes neither the grouping nor the 音_8_2 break.
                        wekeys = keysel
                        ' The first layout to load always opens a page, whatever its height.
                        If ptpage Is Nothing Then
                            newpage = True
                        ElseIf ptpage.Rows > 0 AndAlso ptpage.Rows + eal.MaxRows + 1 + prenum > ptpage.MaxRows Then
                            newpage = True
                            prenum = 1
                        End If
                        ' Every new page reserves the title row again, so a group that runs onto a
                        ' further page repeats its heading there. Joinable items are the
                        ' exception.
                        If newpage Then
                            ' Setting prenum here is what makes a title row appear at the top of
                            ' every new page for non-joinable items.
                            prenum = 1
                            ' The page being left gets its title now, because its last item is
                            ' known only when the next page opens.
                            If ptpage IsNot Nothing Then
                                Dim pt As String = ""
                                ' The page title spans the names of the first and last items on
                                ' the page, e.g. "構造1-1～火災2-3". A page that holds one item gets
                                ' just that name.
                                If prevtitle = currenttitle Then
                                    pt = prevtitle
                                Else
                                    pt = prevtitle & "～" & currenttitle
                                End If
                                ptpage.PageTitle = pt
                            End If
                            ' The new page is created before its header, so the header becomes the
                            ' page's first item.
                            ptpage = New TemplatePageInfo
                            ' prevtitle comes from the first item of the page and currenttitle
                            ' from the latest one. A page's title is written only when the next
                            ' page opens or after the loop.
                            prevtitle = GetEvaluationItemName(wkey)
                            ' Only non-joinable items put the common header at the top of a new
                            ' page.
                            If Not isjointable Then
                                ' A fresh header layout is loaded for each new page, so no two
                                ' pages share a header object. The 共通kh key is read with no
                                ' ContainsKey test.
                                Dim eal2 As New ExcelElements.ExcelLayoutManager
                                eal2.LoadXml(_TemplateManager.Templates(TemplateKeys.共通kh).Path)
                                Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)
                                ti.Layout = eal2
                                ' Layouts go in through AddLayout, while title rows below go
                                ' straight into TemplateItems.
                                ptpage.AddLayout(ti)
                            End If
                            ' The page joins Pages at once, before it is filled. Later items reach
                            ' it through ptpage, so the list order matches the order the pages
                            ' were opened.
                            Pages.Add(ptpage)
                        End If

                        ' ptpage is always set by this point, because a Nothing page forces
                        ' newpage and the block above creates it.
                        If ptpage IsNot Nothing Then
                            ' A title row is written when the group changes or a page opens, and
                            ' never for joinable items.
                            If isjointable = False AndAlso prenum > 0 Then
                                Dim pi As New TemplateItem(TemplateItem.ItemType.タイトル行)
                                ' The title row shows the note of the item's assessment group,
                                ' taken from the fixed data.
                                pi.Text = Belsara.FixedDataObjects.FixedDatas.AssessItemTypes(ZALRETRAConstants.GetAssesItemKey(keysel)).Note
                                ptpage.TemplateItems.Add(pi)
                            End If
                            ' The item layout follows its title row, if any, on the same page.
                            Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)
                            ti.Layout = eal
                            ptpage.AddLayout(ti)
                            ' Uses wkey, so a structural section is named after the first
                            ' structural item that qualified.
                            currenttitle = GetEvaluationItemName(wkey)
                        End If
                    End If

                End If
            End If
        Next
        ' Writes the title of the last page. prevtitle is empty only when no content page was
        ' opened.
        If ptpage IsNot Nothing AndAlso prevtitle.Length > 0 Then
            Dim pt As String = ""
            ' The same closing rule as when a page is left mid-loop. If the first and last items
            ' match, the title is the single item name.
            If prevtitle = currenttitle Then
                pt = prevtitle
            Else
                pt = prevtitle & "～" & currenttitle
            End If
            ptpage.PageTitle = pt
        End If
    End Sub

    ''' <summary>
    ''' Builds the 混構造 pages from the sub construction type. 戸建 shares one page, while 併用 gets one
    ''' page per item.
    ''' </summary>
    Private Sub GenerateDesignSubContentsPageInformations()
        ' Holds at most two items, 劣化_3_1 then 温熱_5_1, in that order. That order decides the
        ' layout order on the shared 戸建 page.
        Dim keys As New List(Of DocumentObjects.EvaluationItemKeys)
        Dim otf As Boolean = True
        ' Comparing True with the condition is the same as testing the condition. Construction
        ' methods other than these two give no keys and no pages.
        If otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
            keys.Add(DocumentObjects.EvaluationItemKeys.劣化_3_1)
            ' Both methods add 劣化. 温熱 is added only when the sub construction type is RC造.
            If _document.Overview.GetSubConstructionType = DocumentObjects.ConstructionTypes.RC造 Then
                keys.Add(DocumentObjects.EvaluationItemKeys.温熱_5_1)
            End If
        ElseIf otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
            keys.Add(DocumentObjects.EvaluationItemKeys.劣化_3_1)
            If _document.Overview.GetSubConstructionType = DocumentObjects.ConstructionTypes.RC造 Then
                keys.Add(DocumentObjects.EvaluationItemKeys.温熱_5_1)
            End If
        End If
        ' The number of items expected to produce a layout. It drops below keys.Count only for
        ' items with no template key.
        Dim itemcount As Integer = keys.Count
        ' The single page shared by all 戸建 items. 併用 builds its own pages instead, so this one is
        ' never added for 併用.
        Dim pti As New TemplatePageInfo

        ' idx counts from 1 so that it can be compared directly with itemcount.
        Dim idx As Integer = 1
        ' idx and itemcount together tell the 戸建 branch when it is handling the last item, which
        ' is when the shared page is added.
        For Each k In keys
            Dim tk As TemplateKeys = GetDesignSubTemplateKey(k)
            Dim fp As String = ""
            If tk = TemplateKeys.None Then
                ' Items without a template are taken out of the count and do not advance idx. idx
                ' = itemcount therefore still marks the last item that has a template.
                itemcount -= 1
            Else
                ' A key that is registered but whose file is missing still advances idx below,
                ' even though it adds nothing.
                If _TemplateManager.Templates.ContainsKey(tk) Then
                    Dim fo As String = System.IO.Path.GetDirectoryName(_TemplateManager.Templates(tk).Path)
                    Dim bn As String = String.Empty
                    ' Only the RC 5-1 part template has a style-specific file here. The other sub
                    ' templates use their registered path.
                    If tk = TemplateKeys.設計内容kh_r_5_1_part Then
                        Select Case _document.Properties.ApplicationDtStyle
                            Case DocumentObjects.ApplicationDtStyle.旧基準, DocumentObjects.ApplicationDtStyle.新基準1
                                bn = "kh_r_5-1_part+1212.xml"
                            Case DocumentObjects.ApplicationDtStyle.新基準2
                                bn = "kh_r_5-1_part_R3_4+1212.xml"
                            ' 新基準3 and 新基準4 share R4_10, and any later style gets R7_10. Unlike
                            ' the main generator, this does not look at the construction method.
                            Case DocumentObjects.ApplicationDtStyle.新基準3, DocumentObjects.ApplicationDtStyle.新基準4
                                bn = "kh_r_5-1_part_R4_10+1212.xml"
                            Case Else
                                bn = "kh_r_5-1_part_R7_10+1212.xml"
                        End Select
                    End If
                    If bn.Length = 0 Then
                        fp = _TemplateManager.Templates(tk).Path
                    Else
                        fp = fo & "\" & bn
                    End If
                    Dim eal As ExcelElements.ExcelLayoutManager = Nothing
                    If System.IO.File.Exists(fp) Then
                        eal = New ExcelElements.ExcelLayoutManager
                        eal.LoadXml(fp)
                    End If
                    If eal IsNot Nothing Then
                        ' This item first takes the header. A second item object is made for the
                        ' content.
                        Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)

                        Dim ctf = True
                        If ctf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                            '戸建ては１ページでまとめる
                            If idx <> itemcount OrElse itemcount = 1 Then
                                Dim eal2 As New ExcelElements.ExcelLayoutManager
                                eal2.LoadXml(_TemplateManager.Templates(TemplateKeys.共通kh).Path)
                                ti.Layout = eal2
                                pti.TemplateItems.Add(ti)
                            End If
                            ' ti held the header, so the content layout gets a new TemplateItem
                            ' instead of sharing that one.
                            ti = New TemplateItem(TemplateItem.ItemType.テンプレート)
                            ti.Layout = eal
                            pti.TemplateItems.Add(ti)
                            ' The title is the same for both items. Setting it twice does no harm.
                            If k = DocumentObjects.EvaluationItemKeys.劣化_3_1 OrElse k = DocumentObjects.EvaluationItemKeys.温熱_5_1 Then
                                pti.PageTitle = "混構造（劣化、断熱等）"
                                ' The shared page is added only once, when the last counted item
                                ' is handled.
                                If idx = itemcount Then
                                    Pages.Add(pti)
                                End If
                            End If
                        ElseIf ctf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                            '併用の場合ページを別にする
                            Dim pti2 As New TemplatePageInfo
                            Dim eal2 As New ExcelElements.ExcelLayoutManager
                            eal2.LoadXml(_TemplateManager.Templates(TemplateKeys.共通kh).Path)
                            ti.Layout = eal2
                            pti2.TemplateItems.Add(ti)
                            ti = New TemplateItem(TemplateItem.ItemType.テンプレート)
                            ti.Layout = eal
                            pti2.TemplateItems.Add(ti)
                            ' Pages are added only for 劣化 and 温熱. A page built for any other key
                            ' is dropped.
                            Select Case k
                                Case DocumentObjects.EvaluationItemKeys.劣化_3_1
                                    pti2.PageTitle = "混構造 住棟（劣化）"
                                    Pages.Add(pti2)
                                Case DocumentObjects.EvaluationItemKeys.温熱_5_1
                                    pti2.PageTitle = "混構造 住戸"
                                    Pages.Add(pti2)
                            End Select
                        End If

                    End If
                End If
                ' Advances only for items that have a template key, so idx keeps pace with
                ' itemcount.
                idx += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' 各項目に対応するテンプレートキーを取得する
    ''' </summary>
    Protected Function GetDesignTemplateKey(key As DocumentObjects.EvaluationItemKeys) As TemplateKeys
        ' None is returned for any item, construction type, method or grade not matched below. The
        ' design generator then looks None up in the manager.
        Dim rtn As TemplateKeys = TemplateKeys.None

        Select Case key
            Case DocumentObjects.EvaluationItemKeys.構造_1_1, DocumentObjects.EvaluationItemKeys.構造_1_2, _
                    DocumentObjects.EvaluationItemKeys.構造_1_3, DocumentObjects.EvaluationItemKeys.構造_1_4, _
                    DocumentObjects.EvaluationItemKeys.構造_1_5, DocumentObjects.EvaluationItemKeys.構造_1_6, _
                    DocumentObjects.EvaluationItemKeys.構造_1_7
                ' Structural templates exist only for RC造, S造 and 木造. Other types give None.
                Select Case _document.Overview.GetConstructionType
                    Case DocumentObjects.ConstructionTypes.RC造, DocumentObjects.ConstructionTypes.S造
                        rtn = TemplateKeys.設計内容kh_sr_1
                    Case DocumentObjects.ConstructionTypes.木造
                        rtn = TemplateKeys.設計内容kh_w_1
                End Select
            Case DocumentObjects.EvaluationItemKeys.火災_2_1
                rtn = TemplateKeys.設計内容kh_2_1
            Case DocumentObjects.EvaluationItemKeys.火災_2_2
                rtn = TemplateKeys.設計内容h_2_2
            Case DocumentObjects.EvaluationItemKeys.火災_2_3
                rtn = TemplateKeys.設計内容h_2_3
            Case DocumentObjects.EvaluationItemKeys.火災_2_4
                ' selected is a constant True, so each branch is a plain test of the construction
                ' method. Other methods leave None.
                Dim selected As Boolean = True
                If selected = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                    rtn = TemplateKeys.設計内容k_2_4
                ElseIf selected = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                    rtn = TemplateKeys.設計内容h_2_4
                End If
            Case DocumentObjects.EvaluationItemKeys.火災_2_5
                rtn = TemplateKeys.設計内容kh_2_5
            Case DocumentObjects.EvaluationItemKeys.火災_2_6
                rtn = TemplateKeys.設計内容kh_2_6
            Case DocumentObjects.EvaluationItemKeys.火災_2_7
                rtn = TemplateKeys.設計内容h_2_7
            ' Follows the main construction type. The sub generator has its own version keyed on
            ' the sub type.
            Case DocumentObjects.EvaluationItemKeys.劣化_3_1
                Select Case _document.Overview.GetConstructionType
                    Case DocumentObjects.ConstructionTypes.RC造
                        rtn = TemplateKeys.設計内容kh_r_3_1
                    Case DocumentObjects.ConstructionTypes.S造
                        rtn = TemplateKeys.設計内容kh_s_3_1
                    Case DocumentObjects.ConstructionTypes.木造
                        rtn = TemplateKeys.設計内容kh_w_3_1
                End Select
            Case DocumentObjects.EvaluationItemKeys.維持_4_1
                Dim selected As Boolean = True
                If selected = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                    rtn = TemplateKeys.設計内容k_4_1
                ElseIf selected = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                    rtn = TemplateKeys.設計内容h_4_1
                End If
            Case DocumentObjects.EvaluationItemKeys.維持_4_2
                rtn = TemplateKeys.設計内容h_4_2
            Case DocumentObjects.EvaluationItemKeys.維持_4_3
                rtn = TemplateKeys.設計内容h_4_3
            Case DocumentObjects.EvaluationItemKeys.維持_4_4
                rtn = TemplateKeys.設計内容h_4_4
            ' RC造 gets the r template. Every other type, including an unset one, gets the ws
            ' template, which the main generator may then swap for a style-specific file.
            Case DocumentObjects.EvaluationItemKeys.温熱_5_1
                If _document.Overview.GetConstructionType = DocumentObjects.ConstructionTypes.RC造 Then
                    rtn = TemplateKeys.設計内容kh_r_5_1
                Else
                    rtn = TemplateKeys.設計内容kh_ws_5_1
                End If
            Case DocumentObjects.EvaluationItemKeys.温熱_5_2
                rtn = TemplateKeys.設計内容kh_5_2

            Case DocumentObjects.EvaluationItemKeys.換気_6_1
                rtn = TemplateKeys.設計内容kh_6_1
            Case DocumentObjects.EvaluationItemKeys.換気_6_2
                rtn = TemplateKeys.設計内容kh_6_2
            Case DocumentObjects.EvaluationItemKeys.光視_7_1
                rtn = TemplateKeys.設計内容kh_7_1
            Case DocumentObjects.EvaluationItemKeys.光視_7_2
                rtn = TemplateKeys.設計内容kh_7_2
            Case DocumentObjects.EvaluationItemKeys.音_8_1
                '等級によって使用する様式が異なる
                Dim rank As ZALRETRAConstants.Rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_1)
                ' Ranks not listed leave None, so there is no 8-1 page for them.
                Select Case rank
                    Case ZALRETRAConstants.Rank.イ, ZALRETRAConstants.Rank.イ_1
                        rtn = TemplateKeys.設計内容併用音8_1イ
                    Case ZALRETRAConstants.Rank.イ_2
                        rtn = TemplateKeys.設計内容併用音8_1イ_2 '2010款項追加
                    Case ZALRETRAConstants.Rank.ロ, ZALRETRAConstants.Rank.ロ_1
                        ' 木造 at ロ or ロ_1 uses the upper-floor form here. The lower-floor form
                        ' comes from the separate 音_8_1_木造ロ key.
                        If _document.Overview.GetConstructionType = DocumentObjects.ConstructionTypes.木造 Then
                            '木造で、「ロー１以上」の場合は、「音８－１ 上」を使用する
                            rtn = TemplateKeys.設計内容併用音木造8_1ロ上
                        Else
                            rtn = TemplateKeys.設計内容併用音8_1ロ
                        End If
                End Select
            ' This key is reached in the design season only for 木造 at ロ or ロ_1, so it pairs with
            ' the upper-floor form chosen for 音_8_1.
            Case DocumentObjects.EvaluationItemKeys.音_8_1_木造ロ
                '木造のロで指標を保有している場合は、専用の様式を使用する
                rtn = TemplateKeys.設計内容併用音木造8_1ロ下
            Case DocumentObjects.EvaluationItemKeys.音_8_2
                '等級に応じてテンプレートを選択できるようにする。
                Dim rank As ZALRETRAConstants.Rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_2)
                ' Ranks not listed leave None, so there is no 8-2 page for them.
                Select Case rank
                    Case ZALRETRAConstants.Rank.等級6, ZALRETRAConstants.Rank.等級7
                        rtn = TemplateKeys.設計内容併用音8_2イ
                    Case ZALRETRAConstants.Rank.ロ
                        rtn = TemplateKeys.設計内容併用音8_2ロ
                End Select
            Case DocumentObjects.EvaluationItemKeys.音_8_3
                rtn = TemplateKeys.設計内容h_8_3
            Case DocumentObjects.EvaluationItemKeys.音_8_4
                rtn = TemplateKeys.設計内容k_8_4
            Case DocumentObjects.EvaluationItemKeys.高齢者_9_1
                ' The 9-1 grade is matched against Rank members. Only 等級3 also depends on the
                ' construction method.
                Select Case _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級9_1)
                    Case ZALRETRAConstants.Rank.等級5
                        rtn = TemplateKeys.設計内容kh_5_9_1
                    Case ZALRETRAConstants.Rank.等級4
                        rtn = TemplateKeys.設計内容kh_4_9_1
                    Case ZALRETRAConstants.Rank.等級3
                        If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
                            rtn = TemplateKeys.設計内容k_3_9_1
                        Else
                            rtn = TemplateKeys.設計内容h_3_9_1
                        End If
                    Case ZALRETRAConstants.Rank.等級2
                        rtn = TemplateKeys.設計内容kh_2_9_1
                    Case ZALRETRAConstants.Rank.等級1
                        rtn = TemplateKeys.設計内容kh_1_9_1
                End Select
            Case DocumentObjects.EvaluationItemKeys.高齢者_9_2
                ' The 9-2 grade is matched against plain integers rather than Rank members. Values
                ' not listed leave None.
                Select Case _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級9_2)
                    Case 5
                        rtn = TemplateKeys.設計内容h_5_9_2
                    Case 4
                        rtn = TemplateKeys.設計内容h_4_9_2
                    Case 3
                        rtn = TemplateKeys.設計内容h_3_9_2
                    Case 2
                        rtn = TemplateKeys.設計内容h_2_9_2
                    Case 1
                        rtn = TemplateKeys.設計内容h_1_9_2
                    Case 91
                        rtn = TemplateKeys.設計内容h_9
                End Select
            ' The 10-1 template follows the construction method alone.
            Case DocumentObjects.EvaluationItemKeys.防犯_10_1
                Select Case _document.Properties.ConstructionMethod
                    Case DocumentObjects.ConstructionMethodKeys.戸建て住宅
                        rtn = TemplateKeys.設計内容k_10_1
                    Case DocumentObjects.ConstructionMethodKeys.併用住宅
                        rtn = TemplateKeys.設計内容h_10_1
                End Select
        End Select
        Return rtn
    End Function

    ''' <summary>
    ''' 各項目に対応するテンプレートキーを取得する
    ''' </summary>
    Protected Function GetDesignSubTemplateKey(key As DocumentObjects.EvaluationItemKeys) As TemplateKeys
        ' The sub generator only asks for 劣化_3_1 and 温熱_5_1. The structural case here maps every
        ' structural item to the sr template whatever the type.
        Dim rtn As TemplateKeys = TemplateKeys.None

        Select Case key
            Case DocumentObjects.EvaluationItemKeys.構造_1_1, DocumentObjects.EvaluationItemKeys.構造_1_2, _
                    DocumentObjects.EvaluationItemKeys.構造_1_3, DocumentObjects.EvaluationItemKeys.構造_1_4, _
                    DocumentObjects.EvaluationItemKeys.構造_1_5, DocumentObjects.EvaluationItemKeys.構造_1_6, _
                    DocumentObjects.EvaluationItemKeys.構造_1_7
                rtn = TemplateKeys.設計内容kh_sr_1
            Case DocumentObjects.EvaluationItemKeys.劣化_3_1
                ' The sub template depends on the sub construction type, not the main one.
                Select Case _document.Overview.GetSubConstructionType
                    Case DocumentObjects.ConstructionTypes.木造
                        rtn = TemplateKeys.設計内容kh_w_3_1_part
                    Case DocumentObjects.ConstructionTypes.S造
                        rtn = TemplateKeys.設計内容kh_s_3_1_part
                    Case DocumentObjects.ConstructionTypes.RC造
                        ' An RC sub type uses the full RC 劣化 template, while 木造 and S造 use part
                        ' templates.
                        rtn = TemplateKeys.設計内容kh_r_3_1
                End Select
            Case DocumentObjects.EvaluationItemKeys.温熱_5_1
                ' RC gets the part template, which the sub generator may swap for a style-specific
                ' file. Any other sub type gets the ws template.
                Select Case _document.Overview.GetSubConstructionType
                    Case DocumentObjects.ConstructionTypes.RC造
                        rtn = TemplateKeys.設計内容kh_r_5_1_part
                    Case Else
                        rtn = TemplateKeys.設計内容kh_ws_5_1
                End Select
        End Select
        Return rtn
    End Function
    ''' <summary>
    ''' 項目名称を取得する
    ''' </summary>
    Protected Function GetEvaluationItemName(key As DocumentObjects.EvaluationItemKeys) As String
        ' Stays empty unless one of the special 8-1 names applies. The generic name is then built
        ' from the enum name.
        Dim rtn As String = ""

        Dim kstr As String = key.ToString
        ' Splits the enum name at its first underscore. For example, 換気_6_1 gives main "換気" and
        ' sub "6-1", and the result is "空気6-1". The name must contain an underscore, because
        ' IndexOf then returns -1 and Substring throws.
        Dim main As String = kstr.Substring(0, kstr.IndexOf("_"))
        ' Case-insensitive replacement. It only matters for the 換気 items, whose titles read 空気.
        main = Replace(main, "換気", "空気", , , CompareMethod.Text)
        Dim sub1 As String = kstr.Substring(kstr.IndexOf("_") + 1)
        ' Every underscore after the first becomes a hyphen. For example, 構造_1_1 gives "構造1-1".
        sub1 = sub1.Replace("_", "-")
        Select Case key
            Case DocumentObjects.EvaluationItemKeys.音_8_1
                If _document.Overview.GetConstructionType = DocumentObjects.ConstructionTypes.木造 Then
                    '木造で「ロ-１以上」を取得した場合は音８－１（上）にする
                    Dim rank As ZALRETRAConstants.Rank = _document.Mearsurement.GetIntValue(DocumentObjects.DocumentMeasurementKeys.等級8_1)
                    If rank = ZALRETRAConstants.Rank.ロ_1 OrElse rank = ZALRETRAConstants.Rank.ロ Then
                        ' These two names replace the generic one. For other construction types or
                        ' ranks, 8-1 falls back to "音8-1".
                        rtn = "音8-1上階界床"
                    End If
                End If
            Case DocumentObjects.EvaluationItemKeys.音_8_1_木造ロ
                rtn = "音8-1下階界床"
        End Select
        ' An empty result means no special name applied, so the name is the group part joined to
        ' the number part.
        If rtn.Length = 0 Then rtn = main & sub1
        Return rtn
    End Function

    ''' <summary>
    ''' Builds only the evaluation-method page.
    ''' </summary>
    Private Sub GenerateConstructionContentsPageInformations()
        ' Clears the list and adds at most the evaluation-method page, using the same method-based
        ' key choice as the start of the design generator.
        Pages.Clear()
        '項目によって表計算を分ける
        '評価方法
        Dim evmkey As TemplateKeys = TemplateKeys.None
        Dim evmkeylist As New List(Of TemplateKeys)
        If _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅 Then
            evmkey = TemplateKeys.評価方法_戸建
        ElseIf _document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅 Then
            evmkey = TemplateKeys.評価方法_併用
        End If
        ' Stays Nothing when the key is not registered or the file is missing. No page is added
        ' then.
        Dim eal As ExcelElements.ExcelLayoutManager = Nothing
        If _TemplateManager.Templates.ContainsKey(evmkey) Then
            Dim fp As String = _TemplateManager.Templates(evmkey).Path
            If System.IO.File.Exists(fp) Then
                eal = New ExcelElements.ExcelLayoutManager
                eal.LoadXml(fp)
            End If
            If eal IsNot Nothing Then
                Dim tparticles As TemplatePageInfo = Nothing
                tparticles = New TemplatePageInfo
                tparticles.PageTitle = "評価方法"
                Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)
                ti.Layout = eal
                tparticles.TemplateItems.Add(ti)
                Pages.Add(tparticles)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one page per long-term item key, each made of the common header followed by the item
    ''' layout.
    ''' </summary>
    Private Sub GenerateLongTermContentsPageInformations(key As WorkPageKeys)
        ' Clears the shared list before building, so the long-term pages replace anything already
        ' in it.
        Pages.Clear()
        ' The 活用状況 page leads only the main and FENLANIX long-term explanations, not the 混構造 or
        ' 行政用 ones.
        If key = WorkPageKeys.長期_設計内容説明書 Or key = WorkPageKeys.長期_設計内容説明書_ERI用 Then
            ' 長期活用状況 is the same template used by the 活用状況 application keys.
            Dim tkey As TemplateKeys = TemplateKeys.長期活用状況
            Dim eal As ExcelElements.ExcelLayoutManager = Nothing
            If _TemplateManager.Templates.ContainsKey(tkey) Then
                Dim fp As String = _TemplateManager.Templates(tkey).Path
                If System.IO.File.Exists(fp) Then
                    eal = New ExcelElements.ExcelLayoutManager
                    eal.LoadXml(fp)
                End If
                If eal IsNot Nothing Then
                    Dim tparticles As TemplatePageInfo = Nothing
                    tparticles = New TemplatePageInfo
                    tparticles.PageTitle = "活用状況"
                    Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)
                    ti.Layout = eal
                    tparticles.TemplateItems.Add(ti)
                    Pages.Add(tparticles)
                End If
            End If
        End If
        '項目によって表計算を分ける
        Dim keys As New List(Of DocumentObjects.LongTermItemKeys)
        ' Each explanation key fills keys on its own. The loop below then turns every key into one
        ' header-and-layout page, in the order the keys were added.
        If key = WorkPageKeys.長期_設計内容説明書 Then
            ' The main explanations use the main construction type. The 混構造 ones use the sub
            ' construction type.
            Dim constype As DocumentObjects.ConstructionTypes = _document.Overview.GetConstructionType
            ' Comparing the constant True with each condition just tests it. Methods other than 戸建
            ' and 併用 add no keys.
            Dim otf As Boolean = True
            If otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                ' Each group is included in the 長期優良住宅 season, or otherwise only when its
                ' alteration flag is set.
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項1) Then
                    ' Construction types other than 木造, S造 and RC造 add no key for this group.
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項2) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第三面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第三面)
                    End Select
                    ' Every style except 旧基準 gets a separate その他 page. For 旧基準 that content
                    ' belongs to the third page, as its title shows.
                    Select Case _document.Properties.ApplicationDtStyle
                        ' The empty case leaves 旧基準 out on purpose. Its その他 content is instead
                        ' named in the third-page title.
                        Case DocumentObjects.ApplicationDtStyle.旧基準
                        Case Else
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_その他)
                    End Select
                End If
            ElseIf otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                ' 併用 uses alteration flags 3 to 6, while 戸建 uses flags 1 and 2. Outside the 長期優良住宅
                ' season, the flags decide the pages independently.
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項3) Then
                    ' The 併用 second page uses the 戸建 second-page keys, which map to the same
                    ' templates as the 併用 ones.
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項4) Then
                    ' Each of the three types maps to its own 併用 key. Those keys all resolve to
                    ' the same 併用第三面 template.
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_鉄骨_第三面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第三面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項5) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第四面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_鉄骨_第四面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第四面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項6) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第五面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_鉄骨_第五面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第五面)
                    End Select
                    ' As for 戸建, only styles after 旧基準 get a separate 併用 その他 page, and only when
                    ' the 第五面 group is included.
                    Select Case _document.Properties.ApplicationDtStyle
                        Case DocumentObjects.ApplicationDtStyle.旧基準
                        Case Else
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_その他)
                    End Select
                End If
            End If
        ElseIf key = WorkPageKeys.長期_設計内容説明書_混構造 Then
            ' The 混構造 explanation takes the sub construction type. Its 併用 side covers only the 第二面
            ' and 第五面 groups, without 第三面 or 第四面.
            Dim constype As DocumentObjects.ConstructionTypes = _document.Overview.GetSubConstructionType
            Dim otf As Boolean = True
            If otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項1) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項2) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.S造
                            ' For S造, the 木造 third-page key is added. Both keys resolve to the
                            ' same 戸建第三面 template.
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第三面)
                    End Select
                    Select Case _document.Properties.ApplicationDtStyle
                        Case DocumentObjects.ApplicationDtStyle.旧基準
                        Case Else
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_その他)
                    End Select
                End If
            ElseIf otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項3) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項6) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第五面)
                        Case DocumentObjects.ConstructionTypes.S造
                            ' For S造, the 木造 fifth-page key is added. Both keys resolve to the
                            ' same 併用第五面 template.
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第五面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第五面)
                    End Select
                    Select Case _document.Properties.ApplicationDtStyle
                        Case DocumentObjects.ApplicationDtStyle.旧基準
                        Case Else
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_その他)
                    End Select
                End If
            End If
        ElseIf key = WorkPageKeys.長期_設計内容説明書_混構造_ERI用 Then
            ' Matches the 混構造 selection, including the sub construction type, but adds no その他
            ' pages.
            Dim constype As DocumentObjects.ConstructionTypes = _document.Overview.GetSubConstructionType
            Dim otf As Boolean = True
            If otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項1) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項2) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第三面)
                    End Select
                End If
            ElseIf otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項3) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項6) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第五面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第五面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第五面)
                    End Select
                End If
            End If
        ElseIf key = WorkPageKeys.長期_設計内容説明書_ERI用 Then
            ' Matches the main selection and uses the main construction type, but adds no その他
            ' pages for either method.
            Dim constype As DocumentObjects.ConstructionTypes = _document.Overview.GetConstructionType
            Dim otf As Boolean = True
            If otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項1) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項2) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第三面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第三面)
                    End Select
                End If
            ElseIf otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項3) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_木造_第二面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.戸建_RC_第二面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項4) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第三面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_鉄骨_第三面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第三面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項5) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第四面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_鉄骨_第四面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第四面)
                    End Select
                End If
                If _document.Root.MainWindow.Season = ZALRETRAConstants.Season.長期優良住宅 OrElse _
                    _document.Alteration.GetBoolValue(DocumentObjects.DocumentAlterationKeys.長期_評価事項6) Then
                    Select Case constype
                        Case DocumentObjects.ConstructionTypes.木造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_木造_第五面)
                        Case DocumentObjects.ConstructionTypes.S造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_鉄骨_第五面)
                        Case DocumentObjects.ConstructionTypes.RC造
                            keys.Add(DocumentObjects.LongTermItemKeys.併用_RC_第五面)
                    End Select
                End If
            End If
        ElseIf key = WorkPageKeys.長期_設計内容説明書_行政用 Then
            ' Read but not used, because 行政用 pages depend only on style and construction method.
            Dim constype As DocumentObjects.ConstructionTypes = _document.Overview.GetConstructionType
            Select Case _document.Properties.ApplicationDtStyle
                ' 旧基準 gets no 行政用 pages at all.
                Case DocumentObjects.ApplicationDtStyle.旧基準
                    '旧基準は行政向けの項目なし。
                Case Else
                    ' Every style after 旧基準 gets exactly one その他 page, for 戸建 or for 併用.
                    Dim otf As Boolean = True
                    If otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                        keys.Add(DocumentObjects.LongTermItemKeys.戸建_その他)
                    ElseIf otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                        keys.Add(DocumentObjects.LongTermItemKeys.併用_その他)
                    End If
            End Select
        End If
        ' Keys with no registered template, or with a missing file, are skipped without a warning.
        For Each k In keys
            ' A LongTermItemKeys value with no mapping gives None. It is then skipped unless None
            ' happens to be registered.
            Dim tk As TemplateKeys = GetLongTermTemplateKey(k)
            Dim fp As String = ""
            If _TemplateManager.Templates.ContainsKey(tk) Then
                fp = _TemplateManager.Templates(tk).Path
                Dim eal As ExcelElements.ExcelLayoutManager = Nothing
                If System.IO.File.Exists(fp) Then
                    eal = New ExcelElements.ExcelLayoutManager
                    eal.LoadXml(fp)
                End If
                If eal IsNot Nothing Then
                    Dim tparticles As New TemplatePageInfo
                    Dim ti As New TemplateItem(TemplateItem.ItemType.テンプレート)
                    ' Created for every page whatever the construction method. Only the two
                    ' branches below load it.
                    Dim eal2 As New ExcelElements.ExcelLayoutManager
                    Dim otf = True
                    ' Every content page starts with the common header for its construction
                    ' method. Other methods leave eal2 unloaded.
                    If otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅) Then
                        ' The 共通 keys are read with no ContainsKey test, so they must be
                        ' registered for 戸建 and 併用 documents.
                        eal2.LoadXml(_TemplateManager.Templates(TemplateKeys.設計内容_長期_戸建_共通).Path)
                    ElseIf otf = (_document.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅) Then
                        eal2.LoadXml(_TemplateManager.Templates(TemplateKeys.設計内容_長期_併用_共通).Path)
                    End If
                    ' The header item is added even when eal2 was not loaded, so every long-term
                    ' content page has two items.
                    ti.Layout = eal2
                    tparticles.TemplateItems.Add(ti)
                    ti = New TemplateItem(TemplateItem.ItemType.テンプレート)
                    ti.Layout = eal
                    tparticles.TemplateItems.Add(ti)
                    ' For example, 設計内容_長期_併用第四面 gets "3.可変,4.維持(専用),5.高齢者". A key with no title
                    ' falls back just below.
                    tparticles.PageTitle = GetLongTermPageTitle(tk)
                    ' Falls back to the enum name when no title is defined for the key.
                    If tparticles.PageTitle.Length = 0 Then tparticles.PageTitle = tk.ToString
                    ' Adds through the field. This is the same list that Pages.Clear emptied
                    ' above.
                    _pages.Add(tparticles)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Keys not listed return an empty string. GenerateLongTermContentsPageInformations then uses
    ''' the enum name as the title.
    ''' </summary>
    Protected Function GetLongTermPageTitle(key As TemplateKeys) As String
        Dim rtn As String = ""
        Select Case key
            Case TemplateKeys.設計内容_長期_木造第二面, TemplateKeys.設計内容_長期_鉄骨第二面, TemplateKeys.設計内容_長期_ＲＣ第二面
                rtn = "1.劣化,2.耐震"
            Case TemplateKeys.設計内容_長期_戸建第三面, TemplateKeys.設計内容_長期_戸建ＲＣ第三面
                ' For 旧基準 the title includes その他, because no separate その他 page is built.
                Select Case _document.Properties.ApplicationDtStyle
                    Case DocumentObjects.ApplicationDtStyle.旧基準
                        rtn = "4.維持,6.省エネ,その他"
                    Case Else
                        rtn = "4.維持,6.省エネ"
                End Select
            Case TemplateKeys.設計内容_長期_戸建その他, TemplateKeys.設計内容_長期_併用その他
                rtn = "その他"
            Case TemplateKeys.設計内容_長期_併用第三面
                rtn = "4.維持(共用)"
            Case TemplateKeys.設計内容_長期_併用第四面
                rtn = "3.可変,4.維持(専用),5.高齢者"
            Case TemplateKeys.設計内容_長期_併用第五面, TemplateKeys.設計内容_長期_併用ＲＣ第五面
                ' For 旧基準 the title includes その他, because no separate その他 page is built.
                Select Case _document.Properties.ApplicationDtStyle
                    Case DocumentObjects.ApplicationDtStyle.旧基準
                        rtn = "6.省エネ,7.その他"
                    Case Else
                        rtn = "6.省エネ"
                End Select
        End Select
        Return rtn
    End Function
    ''' <summary>
    ''' Unlisted values return None. Several item keys share a template, so different item keys can
    ''' give identical pages.
    ''' </summary>
    Protected Function GetLongTermTemplateKey(key As DocumentObjects.LongTermItemKeys) As TemplateKeys
        Dim rtn As TemplateKeys = TemplateKeys.None
        Select Case key
            Case DocumentObjects.LongTermItemKeys.戸建_木造_第二面
                rtn = TemplateKeys.設計内容_長期_木造第二面
            ' 木造 and 鉄骨 share the detached third-page template, while RC has its own.
            Case DocumentObjects.LongTermItemKeys.戸建_木造_第三面, DocumentObjects.LongTermItemKeys.戸建_鉄骨_第三面
                rtn = TemplateKeys.設計内容_長期_戸建第三面
            Case DocumentObjects.LongTermItemKeys.戸建_鉄骨_第二面
                rtn = TemplateKeys.設計内容_長期_鉄骨第二面
            Case DocumentObjects.LongTermItemKeys.戸建_RC_第二面
                rtn = TemplateKeys.設計内容_長期_ＲＣ第二面
            Case DocumentObjects.LongTermItemKeys.戸建_RC_第三面
                rtn = TemplateKeys.設計内容_長期_戸建ＲＣ第三面
            ' The 併用 second-page keys resolve to the same templates as the 戸建 ones of the same
            ' structure type.
            Case DocumentObjects.LongTermItemKeys.併用_木造_第二面
                rtn = TemplateKeys.設計内容_長期_木造第二面
            Case DocumentObjects.LongTermItemKeys.併用_木造_第三面
                rtn = TemplateKeys.設計内容_長期_併用第三面
            Case DocumentObjects.LongTermItemKeys.併用_木造_第四面
                rtn = TemplateKeys.設計内容_長期_併用第四面
            ' 木造 and 鉄骨 share the 併用 fifth-page template, while RC has its own.
            Case DocumentObjects.LongTermItemKeys.併用_木造_第五面, DocumentObjects.LongTermItemKeys.併用_鉄骨_第五面
                rtn = TemplateKeys.設計内容_長期_併用第五面
            Case DocumentObjects.LongTermItemKeys.併用_鉄骨_第二面
                rtn = TemplateKeys.設計内容_長期_鉄骨第二面
            Case DocumentObjects.LongTermItemKeys.併用_鉄骨_第三面
                rtn = TemplateKeys.設計内容_長期_併用第三面
            Case DocumentObjects.LongTermItemKeys.併用_鉄骨_第四面
                rtn = TemplateKeys.設計内容_長期_併用第四面
            Case DocumentObjects.LongTermItemKeys.併用_RC_第二面
                rtn = TemplateKeys.設計内容_長期_ＲＣ第二面
            Case DocumentObjects.LongTermItemKeys.併用_RC_第三面
                rtn = TemplateKeys.設計内容_長期_併用第三面
            Case DocumentObjects.LongTermItemKeys.併用_RC_第四面
                rtn = TemplateKeys.設計内容_長期_併用第四面
            Case DocumentObjects.LongTermItemKeys.併用_RC_第五面
                rtn = TemplateKeys.設計内容_長期_併用ＲＣ第五面
            Case DocumentObjects.LongTermItemKeys.戸建_その他
                rtn = TemplateKeys.設計内容_長期_戸建その他
            Case DocumentObjects.LongTermItemKeys.併用_その他
                rtn = TemplateKeys.設計内容_長期_併用その他
        End Select
        Return rtn
    End Function
#Region "IDisposable Support"
    ''' <summary>
    ''' Set at the end of every Dispose(Boolean) call. Any later call finds it True and does
    ''' nothing.
    ''' </summary>
    Private disposedValue As Boolean ' 冗長な呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The pages are released only on the first call, and only when disposing is True.
        If Not Me.disposedValue Then
            If disposing Then
                ' Each page is removed from the list before it is disposed, so the list is empty
                ' afterwards.
                While _pages.Count > 0
                    ' Always takes the first page. Removing it shrinks the list, so the loop ends
                    ' once every page is gone.
                    Dim p = _pages(0)
                    _pages.Remove(p)
                    p.Dispose()
                End While
            End If
        End If
        ' Once set, later calls do nothing.
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' オブジェクトのリソースをすべて解放する
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        ' No finalizer is declared in this class. The call keeps the standard pattern, so a
        ' derived class that adds a finalizer will not have it run after an explicit Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
