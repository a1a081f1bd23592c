Option Compare Text

Imports DocumentObjects

Namespace CommandObjects

    ''' <summary>
    ''' Menu command that reads an .eriene XML file into the active document after confirmation,
    ''' validation and a partial clear.
    ''' </summary>
    Public Class ERIENECommand
        Inherits Command

        Protected _document As DocumentObjects.Document = Nothing

        ''' <summary>
        ''' Passes the owning command collection and the menu image straight to the Command base.
        ''' The class keeps no other construction state, so the document, file path and XML tree are
        ''' all obtained fresh on each Click.
        ''' </summary>
        Public Sub New(ByVal ownerCollection As Commands, ByVal image As System.Drawing.Image)
            MyBase.New(ownerCollection, image)
        End Sub

        ''' <summary>
        ''' Caption for the menu entry. It is a constant, so it does not change with the operation
        ''' mode that Visible tests, and the same text shows in both modes where the command
        ''' appears.
        ''' </summary>
        Public Overrides ReadOnly Property Text() As String
            Get
                Return "省エネ計画書物件読込"
            End Get
        End Property

        Public Overrides ReadOnly Property Enabled() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The command shows only when MainWindow exists, the menu mode is Basic, and the operation
        ''' mode is 設計評価 or 長期優良. Enabled is always True, so this property is the only gate.
        ''' </summary>
        Public Overrides ReadOnly Property Visible() As Boolean
            Get
                ' result starts False, so each path that does not reach the assignment below hides
                ' the command: a missing MainWindow, a menu mode other than Basic, or any
                ' operation mode not listed in the Select Case.
                Dim result = False
                ' MainWindow is tested before any of its members are read. Without this test,
                ' reading MenuMode while no main window exists would throw inside a property
                ' getter that the menu may query at any time.
                If IsNothing(Root.MainWindow) = False Then
                    If Root.MainWindow.MenuMode = ZALRETRA.MainWindow.MenuModeKeys.Basic Then
                        ' Only the two listed operation modes allow the import. Adding a mode to
                        ' this Case line makes the command appear in that mode as well, with the
                        ' same import behavior and no other change.
                        Select Case Root.MainWindow.OperationMode
                            Case ZALRETRA.MainWindow.OperationModeKeys.設計評価,
                                 ZALRETRA.MainWindow.OperationModeKeys.長期優良
                                result = True
                        End Select
                    End If
                End If
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Entry point from the menu. The confirmation box is shown without an owner window, while
        ''' the failure messages later in the import pass Root.MainWindow as their owner.
        ''' </summary>
        Public Overrides Sub Click()
            ' Nothing is read unless the user answers OK.
            If MessageBox.Show("転用可能なデータを読み込んでよろしいですか？", "確認", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                ' importFromEriene handles the file choice, the checks, the clear, the fill and
                ' the refresh by itself, so Click does nothing more after it returns and has no
                ' result to inspect.
                Me.importFromEriene()
            End If
        End Sub

        ''' <summary>
        ''' The order is: pick a file, load it, validate it, and only then clear and refill. A
        ''' cancelled dialog, a file that fails a check, or a file that cannot be loaded leaves the
        ''' document unchanged, because each ends the import before clearCommon is reached. The
        ''' page is refreshed after a failed check as well.
        ''' </summary>
        Private Sub importFromEriene()
            ' filePath also serves as the cancel signal tested after the dialog is disposed. It
            ' changes only when ShowDialog returns OK, so any other dialog result leaves it empty.
            Dim filePath As String = ""
            Dim ofd As New System.Windows.Forms.OpenFileDialog()
            ' The dialog opens in the folder held by Root.AppConfig.CurrentFolderPath. This method
            ' reads that setting but does not write the chosen folder back to it.
            ofd.InitialDirectory = Root.AppConfig.CurrentFolderPath
            ' The filter lists only names ending in .eriene. Whether the chosen file is usable is
            ' decided later by Load and canImport, not by its extension.
            ofd.Filter = "erieneファイル (*.eriene)|*.eriene"
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                filePath = ofd.FileName
            End If
            ' The dialog is disposed before loading, and only the chosen path is kept.
            ofd.Dispose()
            ofd = Nothing
            ' filePath stays "" unless the dialog returned OK, so an empty path means the user
            ' cancelled.
            If filePath.Length = 0 Then
                Exit Sub
            End If

            ' The XmlDocument comes from Belsara.Utilitys.XmlTools.CreateXmlDocument rather than
            ' from New. The resolver setting that follows is applied to that returned object
            ' before anything is loaded.
            Dim xmlDocument As Xml.XmlDocument = Belsara.Utilitys.XmlTools.CreateXmlDocument
            ' With no resolver, external DTDs and entities referenced by the file are not fetched
            ' while loading.
            xmlDocument.XmlResolver = Nothing
            ' Any exception from Load ends up in the single Catch: a missing file, a read failure
            ' or malformed XML. Each gives the same message and exits before the page refresh, so
            ' nothing in the document is touched.
            Try
                Call xmlDocument.Load(filePath)
            Catch ex As Exception
                MessageBox.Show(Root.MainWindow, "データのロードに失敗しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
            ' DocumentElement is the root element of the loaded file. canImport and transferValue
            ' both search below it with GetElementsByTagName or SelectNodes, so the name of the
            ' root element itself is never checked.
            Dim rootNode As Xml.XmlElement = xmlDocument.DocumentElement

            '' チェック
            If Me.canImport(rootNode) Then
                ' clearCommon must run before transferValue. Clearing first removes earlier people
                ' in slots 1 to 5 and other stale fields that the file does not supply. Running it
                ' afterwards would wipe the imported values.
                Call Me.clearCommon()
                ' If transferValue throws, for example on an その他 entry with too few child nodes,
                ' the exception leaves this method with clearCommon already done and the fill only
                ' partly applied. RefreshPage below is then not reached.
                Call Me.transferValue(rootNode)
            End If

            ' The redraw comes after both clearCommon and transferValue, so the page shows the
            ' finished state of the document rather than the cleared state in between.
            Root.ActiveWorkPage.RefreshPage()
        End Sub

        ''' <summary>
        ''' The whole Overview is wiped except 構造 and 一部. In ApplicationSummary, only the blocks
        ''' named below are cleared. Fields cleared here that transferValue never writes, such as
        ''' 工事監理者, 工事施工者, 建設_備考 and the kana of 申請者 and 代理者, are empty after an import.
        ''' </summary>
        Private Sub clearCommon()
            ' doc is read once from Root.ActiveDocument. Every clear below acts on the document
            ' that was active when the import started, and transferValue reads the same property
            ' again for its writes.
            Dim doc As Document = Root.ActiveDocument

            '' 構造
            Dim strStructure As String = doc.Overview.GetValue(DocumentOverviewKeys.構造)
            '' 一部
            Dim strHasOptionStructure As String = doc.Overview.GetValue(DocumentOverviewKeys.一部)

            ' ClearAll would drop 構造 and 一部 as well. Their values are captured above and written
            ' back right after, so the two reads must stay above this call.
            Call doc.Overview.ClearAll()

            ' 構造 and 一部 are the only Overview keys carried across the import. Any other Overview
            ' key that must survive would have to be read before ClearAll and written back here in
            ' the same way.
            Call doc.Overview.SetValue(DocumentOverviewKeys.構造, strStructure)
            Call doc.Overview.SetValue(DocumentOverviewKeys.一部, strHasOptionStructure)

            ' Each call names the first and last key of one block. The single-person blocks come
            ' first, for 設計_, 建設_ and 長期_.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_申請者_会社名カナ, DocumentApplicationSummaryKeys.設計_申請者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_代理者_会社名カナ, DocumentApplicationSummaryKeys.設計_代理者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_建築主_会社名カナ, DocumentApplicationSummaryKeys.設計_建築主_電話番号)
            ' transferValue fills this 設計者 block, from 建築士資格 through 電話番号, from the first 設計者
            ' element under the first 第二面, when 第二面 is present.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_設計者_建築士資格, DocumentApplicationSummaryKeys.設計_設計者_電話番号)
            ' The remarks are cleared because transferValue writes only as many remark lines as
            ' the file text yields. Without this clear, a third line left from an earlier document
            ' would survive the import of a two-line remark.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_備考1, DocumentApplicationSummaryKeys.設計_備考3)
            ' The 建設_ blocks mirror the 設計_ ones. transferValue writes each value to both prefixes
            ' with the same text, so clearing both keeps them in step.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_申請者_会社名カナ, DocumentApplicationSummaryKeys.建設_申請者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_代理者_会社名カナ, DocumentApplicationSummaryKeys.建設_代理者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_建築主_会社名カナ, DocumentApplicationSummaryKeys.建設_建築主_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_設計者_建築士資格, DocumentApplicationSummaryKeys.建設_設計者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格, DocumentApplicationSummaryKeys.建設_工事監理者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事施工者_会社名, DocumentApplicationSummaryKeys.建設_工事施工者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_備考1, DocumentApplicationSummaryKeys.建設_備考3)
            ' Only 依頼者 and 代理者 have single 長期_ blocks. transferValue never writes 設計者 values to a
            ' 長期_ key, so no 長期_ 設計者 range is cleared here.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ, DocumentApplicationSummaryKeys.長期_依頼者_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.長期_代理者_会社名カナ, DocumentApplicationSummaryKeys.長期_代理者_電話番号)

            ' The 申請者 slots 1 to 5 end at 第一面に表示. The 建築主 and 設計者 slots below end at 電話番号.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ, DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ, DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ, DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ, DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ, DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示)
            ' The その他必要な事項等 lines are cleared here but never written by transferValue, so they are
            ' always empty after an import.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1, DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3)

            ' 建築主 slots 1 to 5 receive the children of the その他の建築主 elements in transferValue. A
            ' slot with no matching child keeps the empty value set here.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ, DocumentApplicationSummaryKeys.設計_建築主1_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ, DocumentApplicationSummaryKeys.設計_建築主2_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ, DocumentApplicationSummaryKeys.設計_建築主3_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ, DocumentApplicationSummaryKeys.設計_建築主4_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ, DocumentApplicationSummaryKeys.設計_建築主5_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1, DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3)

            ' Each 設計者 slot starts at 建築士資格, like the single 設計者 block. transferValue writes
            ' fourteen fields per slot, from qualification to telephone number.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_設計者1_建築士資格, DocumentApplicationSummaryKeys.設計_設計者1_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_設計者2_建築士資格, DocumentApplicationSummaryKeys.設計_設計者2_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_設計者3_建築士資格, DocumentApplicationSummaryKeys.設計_設計者3_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_設計者4_建築士資格, DocumentApplicationSummaryKeys.設計_設計者4_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_設計者5_建築士資格, DocumentApplicationSummaryKeys.設計_設計者5_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1, DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3)

            ' The 建設_ slot blocks repeat the 設計_ ones key for key, because each slot value
            ' transferValue writes goes to both prefixes.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ, DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ, DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ, DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ, DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ, DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1, DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3)

            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ, DocumentApplicationSummaryKeys.建設_建築主1_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ, DocumentApplicationSummaryKeys.建設_建築主2_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ, DocumentApplicationSummaryKeys.建設_建築主3_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ, DocumentApplicationSummaryKeys.建設_建築主4_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ, DocumentApplicationSummaryKeys.建設_建築主5_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1, DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3)

            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_設計者1_建築士資格, DocumentApplicationSummaryKeys.建設_設計者1_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_設計者2_建築士資格, DocumentApplicationSummaryKeys.建設_設計者2_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_設計者3_建築士資格, DocumentApplicationSummaryKeys.建設_設計者3_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_設計者4_建築士資格, DocumentApplicationSummaryKeys.建設_設計者4_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_設計者5_建築士資格, DocumentApplicationSummaryKeys.建設_設計者5_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1, DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3)

            ' The 建設_工事監理者 slots have no source in the imported file. transferValue writes none of
            ' them, so they stay empty after the import.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格, DocumentApplicationSummaryKeys.建設_工事監理者1_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格, DocumentApplicationSummaryKeys.建設_工事監理者2_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格, DocumentApplicationSummaryKeys.建設_工事監理者3_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格, DocumentApplicationSummaryKeys.建設_工事監理者4_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格, DocumentApplicationSummaryKeys.建設_工事監理者5_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1, DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3)

            ' The 工事施工者 slots start at 会社名, like the single 工事施工者 block. transferValue writes none
            ' of these slots either.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事施工者1_会社名, DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事施工者2_会社名, DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事施工者3_会社名, DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事施工者4_会社名, DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事施工者5_会社名, DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1, DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3)

            ' The 長期_依頼者 slots are refilled from その他の建築主 in transferValue.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ, DocumentApplicationSummaryKeys.長期_依頼者1_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ, DocumentApplicationSummaryKeys.長期_依頼者2_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ, DocumentApplicationSummaryKeys.長期_依頼者3_電話番号)
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ, DocumentApplicationSummaryKeys.長期_依頼者4_電話番号)
            ' These ranges end at 電話番号, whereas the 申請者 slots end at 第一面に表示. The 長期_依頼者 第一面に表示
            ' flags, which transferValue reads to choose between the 一名用 and 二名用 keys, are not an
            ' end point of any call here.
            Call doc.ApplicationSummary.RangeClear(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ, DocumentApplicationSummaryKeys.長期_依頼者5_電話番号)

        End Sub

        ''' <summary>
        ''' Returns True only when every check passes. Inside, result means "a check failed", the
        ''' reverse of the return value. Each later check runs only while result is still False, so
        ''' the user sees at most one message. Only the first 基本情報 and the first 計画書 are examined.
        ''' GetElementsByTagName matches at any depth, so a required tag anywhere below its section
        ''' satisfies the check. Only presence is tested, never content.
        ''' </summary>
        Private Function canImport(ByVal rootNode As Xml.XmlElement) As Boolean
            Dim result As Boolean = False

            ''== チェック開始
            Dim nodeList As Xml.XmlNodeList = rootNode.GetElementsByTagName("基本情報")
            ' GetElementsByTagName searches only the descendants of rootNode. A file whose root
            ' element is itself named 基本情報, with no 基本情報 below it, therefore fails this first
            ' check.
            If nodeList.Count = 0 Then
                ' The same text is used for every missing-element failure in this method. Only a
                ' wrong 申請書種別 gets its own wording, so the message alone does not tell the user
                ' which element was absent.
                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                result = True
            End If

            If result = False Then
                ' nodeList.Item(0) is the first 基本情報 in document order. It is typed XmlNode but
                ' passed where XmlElement is expected; the conversion holds because
                ' GetElementsByTagName returns only elements.
                Dim strHousingStatus As String = Me.getXmlContentsByElement(nodeList.Item(0), "申請書種別")
                ' 申請書種別 must be exactly "1" or "4" as text. An absent element reads as "" and,
                ' like any other value, including one with surrounding spaces, rejects the file
                ' with the 区分 message.
                Select Case True
                    Case strHousingStatus = "1",
                         strHousingStatus = "4"
                    Case Else
                        MessageBox.Show(Root.MainWindow, "このファイルは区分が異なるデータの為、データ読込は出来ません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        result = True
                End Select
            End If

            If result = False Then
                ' 計画書 is searched from the root, not from 基本情報. It may therefore sit anywhere
                ' below the root element, including inside 基本情報.
                Dim planNodeList As Xml.XmlNodeList = rootNode.GetElementsByTagName("計画書")
                If planNodeList.Count = 0 Then
                    MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    result = True
                End If

                If result = False Then
                    ' Only the first 計画書 is examined here and read in transferValue. The
                    ' SelectNodes paths in transferValue start with //, so その他 elements under a
                    ' later 計画書 are still read.
                    Dim element As Xml.XmlElement = planNodeList.Item(0)
                    ' 第一面 may be absent. When present, it must hold a 申請者 somewhere beneath it.
                    If element.GetElementsByTagName("第一面").Count > 0 Then
                        ' GetElementsByTagName runs twice on the same 計画書. The first call only
                        ' tests that 第一面 is present. The second takes the first 第一面 and looks for
                        ' 申請者 anywhere inside it.
                        If CType(element.GetElementsByTagName("第一面").Item(0), Xml.XmlElement).GetElementsByTagName("申請者").Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            result = True
                        End If
                    End If
                End If

                If result = False Then
                    ' Only the first 計画書 is examined for each section.
                    nodeList = CType(planNodeList.Item(0), Xml.XmlElement).GetElementsByTagName("第二面")
                    ' 第二面 may be absent. When present, it must hold 建築主, 代理者 and 設計者, checked in
                    ' that order.
                    If nodeList.Count > 0 Then
                        ' element is the first 第二面. Each of the three lookups below searches all
                        ' of its descendants, so a 建築主, 代理者 or 設計者 nested deeper still satisfies
                        ' its check.
                        Dim element As Xml.XmlElement = nodeList.Item(0)
                        If result = False Then
                            '' 「建築主」 チェック
                            nodeList = element.GetElementsByTagName("建築主")
                            If nodeList.Count = 0 Then
                                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = True
                            End If
                        End If

                        If result = False Then
                            '' 「代理者」 チェック
                            nodeList = element.GetElementsByTagName("代理者")
                            If nodeList.Count = 0 Then
                                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = True
                            End If
                        End If

                        If result = False Then
                            '' 「設計者」 チェック
                            nodeList = element.GetElementsByTagName("設計者")
                            If nodeList.Count = 0 Then
                                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = True
                            End If
                        End If

                    End If
                End If

                If result = False Then
                    ' 第三面 is sought in the first 計画書, the same element from which transferValue
                    ' later reads the site address, floor counts, structure, region and remarks.
                    nodeList = CType(planNodeList.Item(0), Xml.XmlElement).GetElementsByTagName("第三面")
                    ' 第三面 may be absent. When present, it must hold 地名地番, 敷地面積, 建築面積 and 延べ面積.
                    If nodeList.Count > 0 Then
                        Dim element As Xml.XmlElement = nodeList.Item(0)
                        If result = False Then
                            nodeList = element.GetElementsByTagName("地名地番")
                            If nodeList.Count = 0 Then
                                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = True
                            End If
                        End If
                        If result = False Then
                            ' Of the four elements required here, transferValue reads only 地名地番.
                            ' 敷地面積, 建築面積 and 延べ面積 must exist, but their values are not copied.
                            nodeList = element.GetElementsByTagName("敷地面積")
                            If nodeList.Count = 0 Then
                                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = True
                            End If
                        End If
                        If result = False Then
                            nodeList = element.GetElementsByTagName("建築面積")
                            If nodeList.Count = 0 Then
                                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = True
                            End If
                        End If
                        If result = False Then
                            nodeList = element.GetElementsByTagName("延べ面積")
                            If nodeList.Count = 0 Then
                                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                result = True
                            End If
                        End If

                    End If
                End If

                If result = False Then
                    nodeList = CType(planNodeList.Item(0), Xml.XmlElement).GetElementsByTagName("第四面")
                    If nodeList.Count > 0 Then
                        Dim element As Xml.XmlElement = nodeList.Item(0)
                    End If
                End If
            End If

            ' result is True when a check has failed, so its negation is returned. True tells
            ' importFromEriene that it may clear and then refill the document.
            Return result = False
        End Function

        ''' <summary>
        ''' Assumes canImport has accepted rootNode. hasError starts False and nothing here changes
        ''' it, so every guarded block runs. A value whose tag is absent is written as "". Values go
        ''' to the 設計_ and 建設_ keys, and for 建築主 and 代理者 to the 長期_ keys as well.
        ''' </summary>
        Private Sub transferValue(ByVal rootNode As Xml.XmlElement)

            ' doc is the same Root.ActiveDocument that clearCommon has just cleared. Every
            ' SetValue below therefore lands on a document whose target fields are already empty.
            Dim doc As Document = Root.ActiveDocument
            Dim hasError = False

            ' strContents is reused for each single field. Each read overwrites it before its
            ' SetValue calls, and the helper always returns a string, so no value from one field
            ' carries into the next.
            Dim strContents As String = ""

            ''  < 基本情報 >
            Dim nodeList As Xml.XmlNodeList = rootNode.GetElementsByTagName("基本情報")

            If hasError = False Then
                ''「物件名」
                strContents = Me.getXmlContentsByElement(nodeList.Item(0), "物件名")
                ' An absent 物件名 sets SubjectName to "".
                doc.Properties.SubjectName = strContents
            End If

            ''========= < 計画書 >
            If hasError = False Then

                ' canImport has confirmed at least one 計画書, so planNodeList.Item(0) is not Nothing
                ' when this method runs after a passed check.
                Dim planNodeList As Xml.XmlNodeList = rootNode.GetElementsByTagName("計画書")

                ''============ < 第一面 >
                If hasError = False Then
                    '' < 第一面 >
                    '' 申請者
                    Dim element As Xml.XmlElement = CType(planNodeList.Item(0), Xml.XmlElement).GetElementsByTagName("第一面").Item(0)

                    ' element is Nothing when the first 計画書 has no 第一面, because XmlNodeList.Item
                    ' returns Nothing for an index past the end. The whole 申請者 part, including the
                    ' その他の申請者 loop, is then skipped.
                    If hasError = False AndAlso element IsNot Nothing Then
                        ' Only the first 申請者 under 第一面 fills the single-person 申請者 keys.
                        nodeList = element.GetElementsByTagName("申請者")
                        ''「住所」一旦全てクリア
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "住所")

                        ''「住所の都道府県」
                        Dim strContents_pref As String = String.Empty
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者_都道府県, strContents_pref)
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_都道府県, strContents_pref)
                        ''「市区郡」
                        strContents = strContents.Substring(strContents.IndexOf(strContents_pref) + strContents_pref.Length)
                        Dim strContents_city As String = String.Empty
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者_市区郡, strContents_city)
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_市区郡, strContents_city)

                        ''「区町村」
                        strContents = ""
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者_区町村, strContents)
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_区町村, strContents)

                        ''「会社名」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "会社名")
                        ' 会社名 and 氏名 come from the first 申請者 under 第一面. canImport required that
                        ' 申請者 to exist whenever 第一面 does, so nodeList.Item(0) is set here.
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者_会社名, strContents)
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_会社名, strContents)

                        ''「氏名」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "氏名")
                        ' The 申請者 values go to the 設計_ and 建設_ keys only. No 長期_ key receives any
                        ' 申請者 data in this method.
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者_氏名, strContents)
                        Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者_氏名, strContents)

                        ''当該拡張済みファイルの「申請者」＝２つ以上  の場合、項目(申請者1...)転記
                        Dim nodeListKuri As Xml.XmlNodeList = rootNode.SelectNodes("//計画書/第一面/その他の申請者")
                        ' The "//" path searches the whole document, not only the first 計画書 that
                        ' canImport checked. Every matching その他の申請者 element is walked, and each
                        ' one writes slots 1 to 5 again, so with several matches the last one wins
                        ' for each slot. Only child positions 0 to 4 are used. A missing position
                        ' comes back as Nothing and is skipped, so a file with fewer than five
                        ' entries leaves the remaining slots as clearCommon left them.
                        For Each xmlNodeKuri As Xml.XmlNode In nodeListKuri
                            ' i runs from 0 to 4, and the slot number is i plus 1. A sixth or
                            ' later child of an その他の申請者 element is never read.
                            For i As Integer = 0 To 4
                                Dim xmlNode1 As Xml.XmlNode = xmlNodeKuri.ChildNodes(i)
                                If IsNothing(xmlNode1) = False Then
                                    ' Fields are taken by child position, not by element name.
                                    ' Positions 1, 2 and 3 are read and position 0 is not. An
                                    ' entry with fewer children gets Nothing from ChildNodes, and
                                    ' reading InnerText on it throws. Any extra child node shifts
                                    ' every field after it.
                                    Dim strAdr As String = xmlNode1.ChildNodes(1).InnerText
                                    Dim strPSpref As String = String.Empty
                                    strAdr = strAdr.Substring(strAdr.IndexOf(strPSpref) + strPSpref.Length)
                                    Dim strPScity As String = String.Empty
                                    strAdr = ""
                                    ' strCompany and strName are InnerText values, which join all
                                    ' the text below each child. A child holding nested elements
                                    ' therefore yields their texts run together with no separator.
                                    Dim strCompany As String = xmlNode1.ChildNodes(2).InnerText
                                    Dim strName As String = xmlNode1.ChildNodes(3).InnerText
                                    ' Select Case i maps child position to slot. For example, the
                                    ' third child of an その他の申請者 element, i = 2, fills the 申請者3
                                    ' keys, and i = 4 fills 申請者5.
                                    Select Case i
                                        Case 0
                                            ' Each pair writes the 設計_ key first and the 建設_ key
                                            ' second with the same variable, so the two prefixes
                                            ' hold equal values for the slot after the import.
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者1_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者1_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者1_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者1_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者1_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者1_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者1_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者1_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者1_氏名, strName)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者1_氏名, strName)
                                        Case 1
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者2_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者2_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者2_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者2_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者2_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者2_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者2_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者2_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者2_氏名, strName)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者2_氏名, strName)
                                        Case 2
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者3_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者3_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者3_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者3_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者3_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者3_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者3_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者3_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者3_氏名, strName)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者3_氏名, strName)
                                        Case 3
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者4_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者4_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者4_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者4_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者4_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者4_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者4_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者4_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者4_氏名, strName)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者4_氏名, strName)
                                        ' Case 4 is the last slot. The loop bound of 4 and the
                                        ' five Case branches must change together; otherwise a
                                        ' slot is never written, or a child is read with no case
                                        ' to store it.
                                        Case 4
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者5_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者5_都道府県, strPSpref)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者5_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者5_市区郡, strPScity)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者5_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者5_区町村, strAdr)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者5_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者5_会社名, strCompany)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_申請者5_氏名, strName)
                                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_申請者5_氏名, strName)
                                    End Select
                                End If
                            Next
                        Next
                    End If
                End If

                ''============ < 第二面 >
                If hasError = False Then
                    ' 第二面 is looked up again here rather than reused from canImport. When the
                    ' first 計画書 has no 第二面, every 建築主, 代理者, 設計者 and 第二面 remark write below is
                    ' skipped, and those keys stay as clearCommon left them.
                    Dim nodeList2nd As Xml.XmlNodeList = CType(planNodeList.Item(0), Xml.XmlElement).GetElementsByTagName("第二面")
                    If nodeList2nd.Count > 0 Then
                        ' element is the first 第二面. canImport required 建築主, 代理者 and 設計者 below it,
                        ' so the nodeList.Item(0) reads for those three are not Nothing.
                        Dim element As Xml.XmlElement = nodeList2nd.Item(0)
                        '' < 第二面 >

                        If hasError = False Then
                            ''「建築主」
                            nodeList = element.GetElementsByTagName("建築主")

                            '' 「建築主」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "会社名のフリガナ")
                            ' The 建築主 values go to three prefixes. The 長期_依頼者 keys take the same
                            ' text, so after an import the long-term requester matches the 第二面
                            ' building owner field by field.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名カナ, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名カナ, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ, strContents)

                            ''「氏名」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "氏名のフリガナ")
                            ' 氏名のフリガナ and 氏名 are different tag names, and the helper matches whole
                            ' tag names. The kana lookup therefore never returns the plain name,
                            ' and the reverse also holds.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名カナ, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名カナ, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名カナ, strContents)

                            ''「会社名」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "会社名")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_会社名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_会社名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_会社名, strContents)

                            ''「氏名」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "氏名")
                            ' 氏名 is read after 氏名のフリガナ, but the order of these reads has no
                            ' effect, because each call searches the first 建築主 element from its
                            ' start.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_氏名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_氏名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_氏名, strContents)

                            ''「郵便番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "郵便番号")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_郵便番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_郵便番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_郵便番号, strContents)

                            ''「住所」「都道府県」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "住所_都道府県")
                            ' The 建築主 address arrives split into 住所_都道府県, 住所_市区郡, 住所_区町村 and 住所_番地
                            ' elements. Each part is copied as it stands, with no parsing of a
                            ' combined address.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_都道府県, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_都道府県, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_都道府県, strContents)

                            ''「住所」「市区郡」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "住所_市区郡")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_市区郡, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_市区郡, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_市区郡, strContents)

                            ''「住所」「区町村」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "住所_区町村")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_区町村, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_区町村, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_区町村, strContents)

                            ''「住所」「番地」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "住所_番地")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_番地, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_番地, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_番地, strContents)

                            ''「電話番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "電話番号")
                            ' 電話番号 is the last single 建築主 field. The その他の建築主 loop below writes the
                            ' same ten fields, under all three prefixes, for up to five more
                            ' owners per element.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主_電話番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主_電話番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者_電話番号, strContents)

                            ''当該拡張済みファイルの「その他の建築主」＝一つ以上  の場合、項目(建築主1...)転記
                            Dim nodeListKuri As Xml.XmlNodeList = rootNode.SelectNodes("//計画書/第二面/その他の建築主")
                            ' The XPath starts with //, so it matches その他の建築主 under every 第二面 of
                            ' every 計画書 in the file, while the single 建築主 above came from the
                            ' first 計画書 only. Each match rewrites the slots in turn.
                            For Each xmlNodeKuri As Xml.XmlNode In nodeListKuri
                                For i As Integer = 0 To 4
                                    Dim xmlNode1 As Xml.XmlNode = xmlNodeKuri.ChildNodes(i)
                                    If IsNothing(xmlNode1) = False Then
                                        ' Each entry needs at least eleven child nodes, read by
                                        ' position 1 to 10 in the order the trailing comments on
                                        ' the Case lines give. Position 0 is not read. A shorter
                                        ' entry throws when InnerText is read from Nothing.
                                        Dim strPPkana As String = xmlNode1.ChildNodes(1).InnerText
                                        ' Positions 1 to 10 follow the same sequence in which the
                                        ' single 建築主 fields are read above: company kana, name
                                        ' kana, company, name, postcode, the four address parts,
                                        ' and then the telephone number.
                                        Dim strPSkana As String = xmlNode1.ChildNodes(2).InnerText
                                        Dim strPPcomp As String = xmlNode1.ChildNodes(3).InnerText
                                        Dim strPSname As String = xmlNode1.ChildNodes(4).InnerText
                                        Dim strPPzip As String = xmlNode1.ChildNodes(5).InnerText
                                        Dim strPSpref As String = xmlNode1.ChildNodes(6).InnerText
                                        Dim strPScity As String = xmlNode1.ChildNodes(7).InnerText
                                        Dim strPSaddre As String = xmlNode1.ChildNodes(8).InnerText
                                        Dim strPSbanncd As String = xmlNode1.ChildNodes(9).InnerText
                                        Dim strPStel As String = xmlNode1.ChildNodes(10).InnerText
                                        Select Case i
                                            ' Every 建築主 slot is written three times: to the 設計_
                                            ' and 建設_ keys and to the 長期_依頼者 key with the same
                                            ' number.
                                            Case 0
                                                ' Within each slot the keys are written as company
                                                ' kana, company, name kana and name, which is not
                                                ' the read order above. The variable names, not the
                                                ' line order, tie each value to its key.
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主1_電話番号, strPStel)             ''電話番号

                                                ' The 建設_ copy repeats the 設計_ copy with identical
                                                ' variables. Editing one list without the other
                                                ' makes the two prefixes disagree for that slot.
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主1_電話番号, strPStel)             ''電話番号

                                                ' The 長期_依頼者 slot keys take the same ten text
                                                ' fields. No 第一面に表示 flag is written for them,
                                                ' although the check later in this method reads
                                                ' those flags to choose the 一名用 or 二名用 keys.
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者1_電話番号, strPStel)             ''電話番号
                                            ' Case 1 is the second child, i = 1, and fills slot 2
                                            ' under all three prefixes. Cases 2 to 4 continue the
                                            ' same pattern up to slot 5.
                                            Case 1
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主2_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主2_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者2_電話番号, strPStel)             ''電話番号
                                            Case 2
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主3_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主3_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者3_電話番号, strPStel)             ''電話番号
                                            Case 3
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主4_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主4_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者4_電話番号, strPStel)             ''電話番号
                                            ' Case 4 handles the fifth child and fills slot 5.
                                            ' With the 0 To 4 loop there is no slot 6, so a sixth
                                            ' child of an その他の建築主 element is ignored.
                                            Case 4
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_建築主5_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_建築主5_電話番号, strPStel)             ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ, strPPkana)            ''会社名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_会社名, strPPcomp)             ''会社名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名カナ, strPSkana)             ''氏名のフリガナ
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_氏名, strPSname)                ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_郵便番号, strPPzip)             ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_都道府県, strPSpref)             ''住所_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_市区郡, strPScity)              ''住所_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_区町村, strPSaddre)             ''住所_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_番地, strPSbanncd)              ''住所_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_依頼者5_電話番号, strPStel)             ''電話番号
                                        End Select
                                    End If
                                Next
                            Next
                        End If
                        '<< < 代理者 >
                        If hasError = False Then
                            ''「代理者」
                            nodeList = element.GetElementsByTagName("代理者")

                            ''「建築士事務所名」「事務所名」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "建築士事務所名_事務所名")
                            ' The 代理者 company field is filled from 建築士事務所名_事務所名 under the 代理者
                            ' element. The 設計者 block reads the same tag name under its own
                            ' element, so the two values are independent.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_会社名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_会社名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_会社名, strContents)

                            ''「氏名」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "氏名")
                            ' 代理者 values go to the 設計_, 建設_ and 長期_ keys, like 建築主. There is no
                            ' その他の代理者 loop, so only one 代理者 is ever copied.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_氏名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_氏名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_氏名, strContents)

                            ''「郵便番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "郵便番号")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_郵便番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_郵便番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_郵便番号, strContents)

                            ''「所在地」「都道府県」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_都道府県")
                            ' The 代理者 address uses 所在地_ tags, not the 住所_ tags used for 建築主. A
                            ' file that puts the 代理者 address under 住所_ names leaves these keys
                            ' empty.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_都道府県, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_都道府県, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_都道府県, strContents)

                            ''「所在地」「市区郡」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_市区郡")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_市区郡, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_市区郡, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_市区郡, strContents)

                            ''「所在地」「区町村」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_区町村")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_区町村, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_区町村, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_区町村, strContents)

                            ''「所在地」「番地」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_番地")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_番地, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_番地, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_番地, strContents)

                            ''「電話番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "電話番号")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_代理者_電話番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_代理者_電話番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.長期_代理者_電話番号, strContents)

                        End If
                        '<< < 設計者 >
                        If hasError = False Then
                            ''「設計者」
                            nodeList = element.GetElementsByTagName("設計者")

                            ''「資格」「種別」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "資格_種別")
                            ' 設計者 values are written under 設計_ and 建設_ only. No 長期_ key receives
                            ' them, and clearCommon has no 長期_ 設計者 range either.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士資格, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士資格, strContents)

                            ''「資格」「登録先」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "資格_登録先")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録, strContents)

                            ''「資格」「登録番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "資格_登録番号")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_建築士登録番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_建築士登録番号, strContents)

                            ''「氏名」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "氏名")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_氏名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_氏名, strContents)

                            ''「建築士事務所名」「種別」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "建築士事務所名_種別")
                            ' The 建築士事務所名_ tags fill the 事務所 keys: 種別 goes to 事務所資格, 登録先 to 事務所登録
                            ' and 登録番号 to 事務所登録番号. The 資格_ tags above fill the 建築士 keys in the
                            ' same pattern.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所資格, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所資格, strContents)

                            ''「建築士事務所名」「登録先」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "建築士事務所名_登録先")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録, strContents)

                            ''「建築士事務所名」「登録番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "建築士事務所名_登録番号")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_事務所登録番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_事務所登録番号, strContents)

                            ''「建築士事務所名」「事務所名」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "建築士事務所名_事務所名")
                            ' The 設計者 会社名 key is filled from the office name. The 設計者 element is
                            ' never searched for a tag called 会社名.
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_会社名, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_会社名, strContents)

                            ''「郵便番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "郵便番号")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_郵便番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_郵便番号, strContents)

                            ''「所在地」「都道府県」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_都道府県")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_都道府県, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_都道府県, strContents)

                            ''「所在地」「市区郡」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_市区郡")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_市区郡, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_市区郡, strContents)

                            ''「所在地」「区町村」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_区町村")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_区町村, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_区町村, strContents)

                            ''「所在地」「番地」（JIS X 0401）
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "所在地_番地")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_番地, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_番地, strContents)

                            ''「電話番号」
                            strContents = Me.getXmlContentsByElement(nodeList.Item(0), "電話番号")
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者_電話番号, strContents)
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者_電話番号, strContents)

                            ''当該拡張済みファイルの「その他の設計者」＝一つ以上  の場合、項目(設計者1...)転記
                            Dim nodeListKuri As Xml.XmlNodeList = rootNode.SelectNodes("//計画書/第二面/その他の設計者")
                            ' This loop traverses like the その他の建築主 loop: every その他の設計者 in the
                            ' file, up to five children each, with a later match overwriting the
                            ' earlier values of a slot.
                            For Each xmlNodeKuri As Xml.XmlNode In nodeListKuri
                                For i As Integer = 0 To 4
                                    Dim xmlNode1 As Xml.XmlNode = xmlNodeKuri.ChildNodes(i)
                                    If IsNothing(xmlNode1) = False Then
                                        ' Each entry needs at least fifteen child nodes, read by
                                        ' position 1 to 14, and position 0 is not read. A shorter
                                        ' entry throws when InnerText is read from Nothing. The
                                        ' positional order is not the order of the keys below; the
                                        ' trailing comments give the field each variable lands in.
                                        Dim strCarS As String = xmlNode1.ChildNodes(1).InnerText
                                        Dim strCarRe1 As String = xmlNode1.ChildNodes(2).InnerText
                                        Dim strCarRe2 As String = xmlNode1.ChildNodes(3).InnerText
                                        Dim strPSname As String = xmlNode1.ChildNodes(4).InnerText
                                        Dim strArch1 As String = xmlNode1.ChildNodes(5).InnerText
                                        Dim strArch2 As String = xmlNode1.ChildNodes(6).InnerText
                                        Dim strArchRe As String = xmlNode1.ChildNodes(7).InnerText
                                        ' strPScompany, at position 8, is the office name. It is
                                        ' written to the 会社名 key, just as the single 設計者 takes
                                        ' 建築士事務所名_事務所名 for that key.
                                        Dim strPScompany As String = xmlNode1.ChildNodes(8).InnerText
                                        Dim strPPzip As String = xmlNode1.ChildNodes(9).InnerText
                                        Dim strPSpref As String = xmlNode1.ChildNodes(10).InnerText
                                        Dim strPScity As String = xmlNode1.ChildNodes(11).InnerText
                                        Dim strPSaddre As String = xmlNode1.ChildNodes(12).InnerText
                                        Dim strPSbanncd As String = xmlNode1.ChildNodes(13).InnerText
                                        Dim strPStel As String = xmlNode1.ChildNodes(14).InnerText
                                        Select Case i
                                            Case 0
                                                ' Each 設計者 slot writes fourteen keys under 設計_ and
                                                ' the same fourteen under 建設_, so each child read
                                                ' here costs twenty-eight SetValue calls.
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_氏名, strPSname)                    ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者1_電話番号, strPStel)                 ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_氏名, strPSname)                    ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者1_電話番号, strPStel)                 ''電話番号
                                            Case 1
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_氏名, strPSname)                    ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者2_電話番号, strPStel)                 ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_氏名, strPSname)                    ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者2_電話番号, strPStel)                 ''電話番号
                                            Case 2
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_氏名, strPSname)                    ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者3_電話番号, strPStel)                 ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_氏名, strPSname)                    ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者3_電話番号, strPStel)                 ''電話番号
                                            Case 3
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_氏名, strPSname)                     ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者4_電話番号, strPStel)                 ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_氏名, strPSname)                     ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者4_電話番号, strPStel)                 ''電話番号

                                            ' Case 4 fills 設計者 slot 5 under both prefixes. As in
                                            ' the other cases, no 長期_ copy is made for 設計者 slots.
                                            Case 4
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_氏名, strPSname)                     ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_設計者5_電話番号, strPStel)                 ''電話番号

                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士資格, strCarS)                 ''資格_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録, strCarRe1)                ''資格_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_建築士登録番号, strCarRe2)           ''資格_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_会社名, strPScompany)                ''建築士事務所名_事務所名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_氏名, strPSname)                     ''氏名
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所資格, strArch1)               ''建築士事務所名_種別
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録, strArch2)               ''建築士事務所名_登録先
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_事務所登録番号, strArchRe)           ''建築士事務所名_登録番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_郵便番号, strPPzip)                 ''郵便番号
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_都道府県, strPSpref)                 ''所在地_都道府県
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_市区郡, strPScity)                  ''所在地_市区郡
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_区町村, strPSaddre)                 ''所在地_区町村
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_番地, strPSbanncd)                  ''所在地_番地
                                                Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.建設_設計者5_電話番号, strPStel)                 ''電話番号
                                        End Select
                                    End If
                                Next
                            Next
                        End If

                        ''「備考」
                        nodeList = element.GetElementsByTagName("備考")

                        ''「備考」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "備考")

                        ' String.Split always returns at least one element, so ss(0) exists even
                        ' for empty text and 設計_備考1 is always written. Only CR splits lines, and
                        ' text after a third CR is dropped. For example, "a", CR, "b", CR, "c",
                        ' CR, "d" gives a, b and c, and d is lost. Only the 設計_ remarks are filled
                        ' here.
                        Dim ss() As String = strContents.Split(New Char() {Chr(13)})

                        ' When no 備考 exists below 第二面, nodeList.Item(0) is Nothing, the helper
                        ' returns an empty string, and 設計_備考1 is written as empty.
                        If ss.Count > 0 Then
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_備考1, ss(0))
                        End If
                        ' 設計_備考2 and 設計_備考3 are written only when the text has that many
                        ' CR-separated parts. Otherwise they keep the empty value set by
                        ' clearCommon.
                        If ss.Count > 1 Then
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_備考2, ss(1))
                        End If
                        If ss.Count > 2 Then
                            Call doc.ApplicationSummary.SetValue(DocumentApplicationSummaryKeys.設計_備考3, ss(2))
                        End If
                    End If
                End If


                ''============ < 第三面 >
                If hasError = False Then
                    ' element is the first 計画書 again. Both 第三面 and the two construction dates are
                    ' looked up from it.
                    Dim element As Xml.XmlElement = CType(planNodeList.Item(0), Xml.XmlElement)
                    '' < 第三面 >

                    ' 地名地番
                    nodeList = element.GetElementsByTagName("第三面")
                    ' Each step from here to the completion date runs only when 第三面 exists: site
                    ' address, floors, structure, region, remarks, the 第一面 choice and both dates.
                    ' Without 第三面 the dates are not copied, even if they appear elsewhere in the
                    ' 計画書.
                    If nodeList.Count > 0 Then
                        Dim element3rd As Xml.XmlElement = nodeList.Item(0)

                        ' Only the first 地名地番 under 第三面 is read.
                        nodeList = element3rd.GetElementsByTagName("地名地番")

                        ''「都道府県」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "都道府県")
                        ' canImport required 地名地番 whenever 第三面 is present. Its 都道府県 to 番地 parts go
                        ' to the Overview 地名 keys, which ClearAll has emptied.
                        Call doc.Overview.SetValue(DocumentOverviewKeys.地名都道府県, strContents)

                        ''「市区郡」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "市区郡")
                        Call doc.Overview.SetValue(DocumentOverviewKeys.地名市区郡, strContents)

                        ''「区町村」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "区町村")
                        Call doc.Overview.SetValue(DocumentOverviewKeys.地名区町村, strContents)

                        ''「番地」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "番地")
                        Call doc.Overview.SetValue(DocumentOverviewKeys.地名番地, strContents)


                        '' 建築物の階数
                        nodeList = element.GetElementsByTagName("第三面")
                        ' The floor counts come from the first 建築物の階数 under the first 第三面 of the
                        ' 計画書.
                        nodeList = CType(nodeList.Item(0), Xml.XmlElement).GetElementsByTagName("建築物の階数")

                        ' canImport does not require 建築物の階数. When it is absent, nodeList.Item(0)
                        ' is Nothing and both 地上 and 地下 are set to empty strings.
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "地上")
                        Call doc.Overview.SetValue(DocumentOverviewKeys.地上, strContents)

                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "地下")
                        Call doc.Overview.SetValue(DocumentOverviewKeys.地下, strContents)

                        ' 構造 is not required by canImport either. A missing 構造 gives empty 構造入力
                        ' and 一部入力 values.
                        nodeList = element3rd.GetElementsByTagName("構造")

                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "主要")
                        ' 主要 and 一部 go to 構造入力 and 一部入力. These are separate keys from 構造 and 一部,
                        ' which survive clearCommon.
                        Call doc.Overview.SetValue(DocumentOverviewKeys.構造入力, strContents)

                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "一部")
                        Call doc.Overview.SetValue(DocumentOverviewKeys.一部入力, strContents)

                        ' 「該当する地域の区分」「備考」
                        ''「該当する地域の区分」

                        nodeList = element.GetElementsByTagName("第三面")
                        ' These lookups take the first match anywhere under the first 第三面, so this
                        ' 備考 is separate from the one read under 第二面.
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "該当する地域の区分")
                        ' "地域" is always appended. A value of "5" is stored as "5地域", and an
                        ' absent element stores only "地域".
                        Call doc.Overview.SetValue(DocumentOverviewKeys.温熱環境地域区分, strContents + "地域")


                        ''「備考」
                        strContents = Me.getXmlContentsByElement(nodeList.Item(0), "備考")

                        ' Same splitting rule as the 第二面 remarks: at least one element, split only
                        ' at CR, and at most three lines kept.
                        Dim s() As String = strContents.Split(New Char() {Chr(13)})

                        ' These remarks go to the Overview 備考 keys, not to ApplicationSummary. For
                        ' example, two CR-separated lines write 備考1 and 備考2 and leave 備考3 as
                        ' ClearAll left it.
                        If s.Count > 0 Then
                            Call doc.Overview.SetValue(DocumentOverviewKeys.備考1, s(0))
                            If s.Count > 1 Then
                                Call doc.Overview.SetValue(DocumentOverviewKeys.備考2, s(1))
                                If s.Count > 2 Then
                                    Call doc.Overview.SetValue(DocumentOverviewKeys.備考3, s(2))
                                End If

                            End If

                        End If

                        ''第一面表示区分
                        Dim no1stPage As Integer = -1
                        Dim flgWk As Boolean = True
                        ' flgWk is True, so each comparison holds only when that flag is set. The
                        ' first of 依頼者1 to 依頼者5 with 第一面に表示 set fixes no1stPage. When none is set,
                        ' no1stPage stays -1 and the 一名用 keys are chosen below. This method never
                        ' writes these flags, so they are read as the document holds them.
                        If (flgWk = doc.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示)) Then
                            ' The ElseIf chain stops at the first set flag, so with flags set on
                            ' slots 3 and 5, no1stPage becomes 3. The number itself is used only
                            ' to tell -1 apart from any slot.
                            no1stPage = 1
                        ElseIf (flgWk = doc.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示)) Then
                            no1stPage = 2
                        ElseIf (flgWk = doc.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示)) Then
                            no1stPage = 3
                        ElseIf (flgWk = doc.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示)) Then
                            no1stPage = 4
                        ElseIf (flgWk = doc.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示)) Then
                            no1stPage = 5
                        End If

                        ''「工事着手予定年月日」
                        strContents = Me.getXmlContentsByElement(planNodeList.Item(0), "工事着手予定年月日")
                        ' The helper searches the whole first 計画書, not just 第三面, for 工事着手予定年月日 and
                        ' takes the first match in document order. An absent element stores an
                        ' empty string here, and fpCngYmd then returns False.
                        Call doc.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_工事着手予定年月日, strContents)
                        ' fpCngYmd takes strContents ByRef and rewrites it, so this test has to
                        ' stay after the SetValue above. The construction template keeps the raw
                        ' text from the file. The long-term keys below receive the converted short
                        ' date. When conversion fails, none of the long-term keys are written
                        ' here, and clearCommon makes no TemplateLongTerm call, so they keep the
                        ' values they held before the import.
                        If (Me.fpCngYmd(strContents)) Then
                            If no1stPage = -1 Then
                                ' IsModifiedLontTerm chooses the 変更依頼書 keys over the 依頼書 keys.
                                ' no1stPage chooses between the 一名用 and 二名用 keys.
                                If doc.Properties.IsModifiedLontTerm Then
                                    ' When the conversion succeeds, one of the four 依頼書 start-date
                                    ' keys is written. The other three keep whatever they held
                                    ' before the import.
                                    Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_一名用_h28_4建築工事着手予定年月日, strContents)
                                Else
                                    Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_一名用_h28_4建築工事着手予定年月日, strContents)
                                End If
                            Else
                                If doc.Properties.IsModifiedLontTerm Then
                                    Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.変更依頼書_二名用_h28_4建築工事着手予定年月日, strContents)
                                Else
                                    Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.依頼書_二名用_h28_4建築工事着手予定年月日, strContents)
                                End If
                            End If
                            '' 「第４面」 ： 「３項申請用」の「建築工事予定年月日」
                            If doc.Properties.LongTermAuthorizationReportStyle = LongTermAuthorizationReportStyleKeys.第3項 Then
                                ' The 第四面 key depends only on LongTermAuthorizationReportStyle:
                                ' 第3項 writes the 3項申請用 key, and any other style writes the 1_2項申請用
                                ' key. Together with the 依頼書 key above, each successful conversion
                                ' writes two long-term keys.
                                Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.第四面_3項申請用_4_建築工事着手予定年月日, strContents)
                            Else
                                Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事着手予定年月日, strContents)
                            End If
                        End If


                        ''「工事完了予定年月日」
                        strContents = Me.getXmlContentsByElement(planNodeList.Item(0), "工事完了予定年月日")
                        Call doc.TemplateConstruction.SetValue(DocumentConstructionKeys.第三面_工事完了予定年月日, strContents)
                        ' Same ByRef rule as for the start date. The construction key above gets
                        ' the raw text, and only the 第四面 keys below get the converted date. A
                        ' value that does not convert leaves those keys as they were.
                        If (Me.fpCngYmd(strContents)) Then
                            ''依頼書　変更は飛ばす
                            '' 「第４面」 ： 「３項申請用」の「建築工事予定年月日」
                            If doc.Properties.LongTermAuthorizationReportStyle = LongTermAuthorizationReportStyleKeys.第3項 Then
                                ' The completion date has no 依頼書 key. A successful conversion
                                ' therefore writes one long-term key here, where the start date
                                ' writes two.
                                Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.第四面_3項申請用_4_建築工事完了予定年月日, strContents)
                            Else
                                Call doc.TemplateLongTerm.SetValue(DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事完了予定年月日, strContents)
                            End If
                        End If
                    End If

                End If


                ''============ < 第四面> ： 「部位毎誤チェック」
                If hasError = False Then
                    ''[<部位毎>]条項への適否の選択(建築物の部位毎)の転記はしない。
                    Dim element As Xml.XmlElement = CType(planNodeList.Item(0), Xml.XmlElement)
                    nodeList = element.GetElementsByTagName("第四面")
                    Dim nodeItem As Integer = nodeList.Count

                End If
            End If

        End Sub

        ''' <summary>
        ''' Converts an eight-character yyyyMMdd string in place to the current culture's short date
        ''' and returns True. Any other length, including surrounding spaces, returns False without
        ''' parsing.
        ''' </summary>
        Private Function fpCngYmd(ByRef sData As String) As Boolean
            ' bol is the only result flag. The ByRef sData carries the converted text back to
            ' transferValue, which then writes it to the long-term keys.
            Dim bol As Boolean = False

            ' The length test runs first, so an empty string from a missing element returns False
            ' without reaching ParseExact. An eight-character value that is not all digits does
            ' reach it, throws, and ends in the empty Catch.
            If sData.Length = 8 Then    '' 画面入力と同じ並びに
                ' yyyyMMdd needs four year digits, two month digits and two day digits with no
                ' separators. A value written with slashes between the parts is ten characters
                ' long and is rejected by the length test before parsing.
                Dim sFormat As String = "yyyyMMdd"
                Try
                    ' Nothing as the provider means the current culture. An impossible month or
                    ' day makes ParseExact throw. The Catch then returns False, and sData stays
                    ' unchanged because it is assigned only after a successful parse.
                    Dim dt As DateTime = DateTime.ParseExact(sData, sFormat, Nothing)
                    ' The stored text follows the machine's regional settings, so the same file
                    ' can give different strings on different machines.
                    sData = dt.ToShortDateString()
                    bol = True
                Catch ex As Exception

                End Try
            End If


            Return bol
        End Function

        ''' <summary>
        ''' Returns the text of the first element named tagName anywhere below xmlElement, in
        ''' document order. It returns an empty string when xmlElement is Nothing or no match
        ''' exists, and never Nothing. xmlElement itself is not matched, and InnerText joins the
        ''' text of all descendants of the match.
        ''' </summary>
        Private Function getXmlContentsByElement(ByVal xmlElement As Xml.XmlElement, ByVal tagName As String) As String
            Dim result As String = ""
            ' The Nothing test lets callers pass nodeList.Item(0) from a possibly empty list
            ' directly, as the 建築物の階数 and 構造 reads in transferValue do.
            If xmlElement Is Nothing Then
                Return result
            End If

            Dim nodeList As Xml.XmlNodeList = xmlElement.GetElementsByTagName(tagName)
            If nodeList.Count > 0 Then
                ' Only the first match is used. A later element with the same tag, at any depth,
                ' is ignored, and a matched element with no text yields an empty string.
                result = nodeList.Item(0).InnerText
            End If

            Return result
        End Function

        ''' <summary>
        ''' Takes a prefecture name off the front of an address string, or returns an empty string.
        ''' 東京都 is matched anywhere in the text. Otherwise 県, 府 and 道 are tried in that order, and
        ''' each counts only at index 0 to 3, so the result is at most four characters.
        ''' </summary>
        Private Function GetPref(ByVal pAddress As String) As String
            Dim res As String = String.Empty
            ' IndexOf here is a culture-sensitive search using the current culture. Option Compare
            ' Text does not affect it. A Nothing address throws, since this function has no Catch.
            If pAddress.IndexOf("東京都") > -1 Then
                res = "東京都"
            Else
                If pAddress.IndexOf("県") > -1 Then
                    ' The index of 県 decides the result. For example, a 県 at index 2 returns the
                    ' first three characters, one at index 3 returns four, and one at index 4 or
                    ' later returns an empty string.
                    If pAddress.IndexOf("県") >= 4 Then
                        res = ""
                    Else
                        res = pAddress.Substring(0, pAddress.IndexOf("県") + 1)  '** 20170721修正
                    End If
                End If

                ' res is tested for an empty string so that 府 is tried only when 県 gave nothing. A
                ' 県 rejected for its position still lets 府 be tried. And evaluates both sides,
                ' which has no effect here because neither side changes anything.
                If res = "" And pAddress.IndexOf("府") > -1 Then
                    If pAddress.IndexOf("府") >= 4 Then
                        res = ""
                    Else
                        res = pAddress.Substring(0, pAddress.IndexOf("府") + 1)  '** 20170721修正
                    End If
                End If

                ' 道 is the last suffix tried. A 県 or 府 found within the first four characters wins
                ' over a 道, wherever the 道 appears.
                If res = "" And pAddress.IndexOf("道") > -1 Then
                    If pAddress.IndexOf("道") >= 4 Then
                        res = ""
                    Else
                        res = pAddress.Substring(0, pAddress.IndexOf("道") + 1)  '** 20170721修正
                    End If
                End If
            End If
            Return res
        End Function

        ''' <summary>
        ''' Returns the text up to and including the first suffix found, trying 郡, 区, 市, 町 and 村 in
        ''' that order of priority rather than by position. For example, in "A市B区C" the 区 branch
        ''' runs first and returns "A市B区".
        ''' </summary>
        Private Function GetCountyCity(ByVal pAddress As String) As String
            Dim res As String = ""
            Try
                ' A 郡 anywhere in the text takes priority, so a string holding both 郡 and 町 is cut
                ' just after the 郡.
                If pAddress.IndexOf("郡") > -1 Then
                    res = pAddress.Substring(0, pAddress.IndexOf("郡") + 1) 'ＪＩＳに準拠20170720
                ElseIf pAddress.IndexOf("区") > -1 Then
                    res = pAddress.Substring(0, pAddress.IndexOf("区") + 1)
                ElseIf pAddress.IndexOf("市") > -1 Then
                    ' ChkCity_ICHI is consulted only on the 市 branch, so an address that also
                    ' contains 区 or 郡 is cut by those branches before this lookup is reached.
                    res = ChkCity_ICHI(pAddress)
                    If res.Length = 0 Then
                        ' This fallback applies when no listed name matches, and the cut falls
                        ' just after the first 市. For 四日市市 it would give only the first three
                        ' characters; the lookup above returns the full four-character name
                        ' instead.
                        res = pAddress.Substring(0, pAddress.IndexOf("市") + 1)   '20170720
                    End If
                ElseIf pAddress.IndexOf("町") > -1 Then
                    ' 町 and then 村 are tried only when none of 郡, 区 or 市 appears. With none of the
                    ' five suffixes present, res stays an empty string.
                    res = pAddress.Substring(0, pAddress.IndexOf("町") + 1)    '20170720
                ElseIf pAddress.IndexOf("村") > -1 Then
                    res = pAddress.Substring(0, pAddress.IndexOf("村") + 1)    '20170720
                End If
            Catch ex As Exception
                ' Each Substring above uses an index just confirmed by IndexOf. This Catch
                ' therefore turns an exception such as one from a Nothing address into an empty
                ' result.
                res = ""
            End Try

            Return res
        End Function

        ''' <summary>
        ''' Looks for five whole city names that contain 市 before their final 市, and returns the
        ''' first one found in the order listed, or an empty string. A name counts wherever it
        ''' appears in pCity, not only at the start.
        ''' </summary>
        Private Function ChkCity_ICHI(ByVal pCity As String) As String
            Dim res As String = String.Empty

            Try
                If pCity.IndexOf("市川市") > -1 Then
                    res = "市川市"
                    ' Exit Try leaves the Try block at once. The later names are not checked, and
                    ' res keeps the name just found.
                    Exit Try
                End If

                If pCity.IndexOf("市原市") > -1 Then
                    res = "市原市"
                    Exit Try
                End If

                If pCity.IndexOf("野々市市") > -1 Then
                    res = "野々市市"
                    Exit Try
                End If

                If pCity.IndexOf("四日市市") > -1 Then
                    res = "四日市市"
                    Exit Try
                End If

                If pCity.IndexOf("廿日市市") > -1 Then
                    res = "廿日市市"
                    Exit Try
                End If

            Catch ex As Exception
                ' IndexOf with a literal does not fail on a non-null string. This Catch covers a
                ' Nothing pCity, which then yields an empty string, and GetCountyCity falls back
                ' to cutting at the first 市.
                res = ""
            End Try

            Return res

        End Function

    End Class

End Namespace
