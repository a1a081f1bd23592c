Option Compare Text
Option Explicit On
Option Strict On

Imports ZALRETRA.Root
Imports ZALRETRA.Utility
Imports System.Xml
Imports Izumi.Excel.ExcelInterOp

Namespace CommandObjects
    ''' <summary>
    ''' 建築確認申請物件読込コマンドクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ReferenceCommand
        Inherits Command

        ''' <summary>
        ''' 新しいコマンドを生成するコンストラクタ
        ''' </summary>
        ''' <param name="ownerCollection"></param>
        ''' <remarks></remarks>
        Public Sub New(ownerCollection As Commands, image As System.Drawing.Image)
            ' Both arguments go unchanged to the base Command constructor. The class declares no
            ' fields of its own, so every member below reads its context, such as the main window,
            ' the active document and the configuration, through Root at the moment it runs.
            MyBase.New(ownerCollection, image)
        End Sub

        ''' <summary>
        ''' メニュー用のタイトル
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property Text As String
            Get
                ' Caption shown for this command in the menu.
                Return "建築確認申請物件読込"
            End Get
        End Property

        ''' <summary>
        ''' コマンドが使用可能か否か
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property Enabled As Boolean
            Get
                ' Always enabled. Whether the user can reach the command is decided by Visible
                ' alone.
                Return True
            End Get
        End Property


        ''' <summary>
        ''' メニューとして表示するか
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides ReadOnly Property Visible As Boolean
            Get
                ' Shown only while a main window exists and its menu mode is Basic. Every other
                ' mode hides the command.
                Dim rtn As Boolean = False
                ' Without a main window there is no MenuMode to read, so the check stops here and
                ' the command stays hidden.
                If IsNothing(Me.Root.MainWindow) = False Then
                    ' Visible is computed fresh on every read, so a change of MenuMode on the main
                    ' window takes effect the next time the property is queried. Only the Basic
                    ' key matches; the comparison is between enum values, so Option Compare Text
                    ' plays no part here.
                    If ZALRETRA.MainWindow.MenuModeKeys.Basic = Me.Root.MainWindow.MenuMode Then
                        rtn = True
                    End If
                End If
                Return rtn
            End Get
        End Property

        ''' <summary>
        ''' クリック時
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Sub Click()

            ' Cancel leaves everything untouched. OK goes on to pick a file, and a file that
            ' passes canImport replaces much of the document's overview and applicant data.
            If MessageBox.Show("申請物件概要と申請者等の概要を読込んでよろしいですか？", "確認", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                ' Click only gates the import behind the OK/Cancel prompt. File choice, loading,
                ' validation, clearing, transfer and the page refresh all happen inside
                ' importFromErirct, which has no return value, so Click cannot tell whether
                ' anything was imported.
                Me.importFromErirct()
            End If

        End Sub

        ''' <summary>
        ''' Erirctファイルから読込む
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub importFromErirct()

            ' Import flow: pick a file, load it as XML, validate it, clear the target fields,
            ' transfer the values, then refresh the page. An empty fileName means the dialog was
            ' cancelled.
            Dim fileName As String = ""

            ' The Using block disposes the dialog as soon as the chosen path has been copied into
            ' fileName. Only that string survives past End Using, and it is the sole input the
            ' rest of the method needs from the dialog.
            Using ofd As New OpenFileDialog
                ' The dialog opens in the configured current folder. The folder the user ends up
                ' choosing is not written back to AppConfig here.
                ofd.InitialDirectory = Root.AppConfig.CurrentFolderPath
                ' Lists only files with the .erirct extension. Their content is still validated by
                ' canImport after loading.
                ofd.Filter = "erirctファイル (*.erirct)|*.erirct"
                ' Any result other than OK, such as Cancel or closing the dialog with its close
                ' button, leaves fileName at its empty default. The length check below then ends
                ' the method.
                If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' FileName is the full path of the selected file, and xmlDoc.Load receives it
                    ' unchanged. The filter does not force the extension, so a user who types
                    ' another name can still pass a different file here, and that file is then
                    ' judged only by its XML content.
                    fileName = ofd.FileName
                End If
            End Using

            ' Reached when the dialog was cancelled. The method leaves before loading anything, so
            ' the page is not refreshed either.
            If fileName.Length = 0 Then
                Exit Sub
            End If

            ' The document object comes from a shared helper rather than from New XmlDocument.
            ' Whatever settings that helper applies stay in force, except that the resolver is set
            ' to Nothing explicitly on the next step.
            Dim xmlDoc As XmlDocument = Belsara.Utilitys.XmlTools.CreateXmlDocument
            ' With no resolver, external DTDs and entities referenced by the file are not fetched
            ' while loading.
            xmlDoc.XmlResolver = Nothing
            ' A missing or malformed file is reported and ends the import. Nothing in the
            ' document has been cleared at that point.
            Try
                ' Load reads and parses the whole file in one call. Any IO or XML parse exception
                ' is caught just below, so no partly parsed document ever reaches canImport or the
                ' clearing step.
                xmlDoc.Load(fileName)
            Catch ex As Exception
                ' The warning is owned by the main window and titled with the product name, like
                ' every later warning in this class. The exception itself is neither shown nor
                ' kept, so the message is the same for a missing file and for malformed XML.
                MessageBox.Show(Root.MainWindow, "データのロードに失敗しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Leaving here also skips RefreshPage at the end of the method. That costs
                ' nothing, because nothing in the active document has been changed yet.
                Exit Sub
            End Try
            ' Every later search starts from this root element. GetElementsByTagName and the
            ' absolute XPath queries both reach its whole subtree.
            Dim rootNode As XmlElement = xmlDoc.DocumentElement

            '取込可能かチェック
            If Me.canImport(rootNode) = True Then

                ' Runs only after canImport has passed, so a rejected file leaves the document as
                ' it was. It must come before transferValue, because clearing afterwards would
                ' erase the values just imported.
                Me.clearCommon()

                '値を転送する
                Me.transferValue(rootNode)

            End If

            ' Runs whether or not canImport accepted the file. Only a cancelled dialog or a failed
            ' load returns before this line.
            Root.ActiveWorkPage.RefreshPage()

        End Sub

        ''' <summary>
        ''' 取込元の変更によりクリアを実施
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub clearCommon()

            ' Empties the whole Overview except 構造 and 一部, and clears the ApplicationSummary
            ' blocks for each role and for slots 1 to 5 in the 設計, 建設 and 長期 groups. Properties,
            ' TemplateConstruction and TemplateLongTerm are not touched here.
            Dim doc As DocumentObjects.Document = Root.ActiveDocument
            ' 構造 and 一部 must be read before ClearAll empties the Overview, or their values are
            ' lost. They are written back right after it. The file's structure values go to 構造入力
            ' and 一部入力 instead, so these two restored keys come through the import unchanged.
            Dim buff1 As String = doc.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.構造)
            ' Both 構造 and 一部 are read before ClearAll runs. If ClearAll were moved above these two
            ' reads, the saved values would already be empty and the restore lines would write
            ' empty strings back.
            Dim buff2 As String = doc.Overview.GetValue(DocumentObjects.DocumentOverviewKeys.一部)
            ' ClearAll empties every Overview key, including the address, zoning, area, height,
            ' floor and structure input keys that transferValue later fills from 第三面 and 第四面. Any
            ' of those keys the file does not supply therefore stays empty after an import, rather
            ' than keeping its previous value.
            doc.Overview.ClearAll()
            doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.構造, buff1) ' Key削除がないため、データをバックアップして格納しなおす
            doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.一部, buff2)

            '申請書概要クリア
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_電話番号)
            ' Each RangeClear call names the first and last key of one role block. These
            ' single-person blocks are refilled by transferValue from the matching role element of
            ' 第一面 or 第二面.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_電話番号)
            ' The 建築主 block of the 設計 group. transferValue refills it from the first 建築主 under
            ' 第二面, and writes the same values into the 建設 建築主 block and the 長期 依頼者 block, both
            ' cleared further down.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_電話番号)
            ' The 設計者 block starts at 建築士資格, not at 会社名カナ. That is the key transferValue fills
            ' first for this role, from the 資格_種別 tag.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_電話番号)
            ' The 備考 fields are cleared here, and transferValue never writes them, so they stay
            ' empty after an import.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_備考1, DocumentObjects.DocumentApplicationSummaryKeys.設計_備考3)

            ' Same blocks for the 建設 group, plus 工事監理者 and 工事施工者, which among these groups only 建設
            ' has.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_電話番号)
            ' The 建設 group repeats the 設計 order: 代理者, then 建築主, then 設計者, followed by the two
            ' roles only this group has.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_電話番号)
            ' The 工事監理者 block has the same shape as the 設計者 block, running from 建築士資格 to 電話番号.
            ' transferValue fills it from the same tag names it uses for 設計者.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_電話番号)
            ' The 工事施工者 block starts at 会社名, since this role has no 会社名カナ key in the ranges
            ' cleared here. transferValue fills it from 氏名, the 営業所名_ tags and the 所在地_ tags.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_会社名, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_電話番号)
            ' The 建設 備考 fields, like the 設計 ones, are emptied here and are never written by
            ' transferValue, so every import leaves them blank.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_備考1, DocumentObjects.DocumentApplicationSummaryKeys.建設_備考3)

            ' The 長期 group holds only 依頼者 and 代理者. transferValue fills them from the file's 建築主
            ' and 代理者.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_電話番号)
            ' The 長期 代理者 block receives the same 代理者 values as the 設計 and 建設 代理者 blocks when 第二面
            ' is present, and it stays empty when 第二面 is absent.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_電話番号)

            ' Slots 1 to 5 per role match the at most five extra rows that transferValue reads
            ' from each その他の node. The 申請者 slot blocks end at 第一面に表示, while the other roles end at
            ' 電話番号 or 建築士資格.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示)
            ' Slots 2 to 5 repeat slot 1's range with the next number. Example: a file with two
            ' other applicants refills slots 1 and 2, while slots 3, 4 and 5 stay empty from these
            ' calls.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示)
            ' The その他必要な事項等 fields of every role are cleared here and never written by
            ' transferValue, so they stay empty after an import.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3)

            ' 建築主 slot blocks end at 電話番号. transferValue writes ten fields into each slot, from
            ' company kana through telephone, taken by position from one row of その他の建築主.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_電話番号)
            ' The その他必要な事項等 fields for 建築主 are cleared with the slots. No row position in the
            ' その他の建築主 reader maps to them.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3)

            ' 設計者 slot blocks run from 建築士資格 to 電話番号. transferValue writes fourteen fields into
            ' each slot, from row positions 1 to 14 of a その他の設計者 row.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3)

            ' The 建設 申請者 slots receive exactly the same company and person names as the 設計 申請者
            ' slots, because transferValue writes each row to both groups in one step.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_第一面に表示)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_その他必要な事項等3)

            ' The 建設 建築主 slots are written alongside the 設計 建築主 slots and the 長期 依頼者 slots, from
            ' the same row of その他の建築主.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_その他必要な事項等3)

            ' The 建設 設計者 slots mirror the 設計 設計者 slots. Every value is written to both groups from
            ' the same row.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_その他必要な事項等3)

            ' 工事監理者 slots exist only in the 建設 group. They are refilled from その他の工事監理者 rows with
            ' the same fourteen-field layout as the 設計者 slots.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_その他必要な事項等3)

            ' 工事施工者 slots start at 会社名 like the main 工事施工者 block. transferValue writes ten fields
            ' into each slot, from 氏名 through 電話番号.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_会社名, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_会社名, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_会社名, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_会社名, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_会社名, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等1, DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_その他必要な事項等3)

            ' The 長期 依頼者 slots are refilled from the same その他の建築主 rows as the 設計 and 建設 建築主 slots.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_電話番号)
            ' The 長期 依頼者 slots 2 to 5 follow the same pattern as slot 1 and are refilled only when
            ' a その他の建築主 node supplies that many rows.
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_電話番号)
            doc.ApplicationSummary.RangeClear(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ, DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_電話番号)

        End Sub

        ''' <summary>
        ''' Xml要素から一致する要素の値を取得する
        ''' </summary>
        ''' <param name="xmlElement"></param>
        ''' <param name="tagName"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function getXmlContentsByElement(xmlElement As XmlElement, tagName As String) As String

            ' Returns the text of the first element named tagName anywhere below xmlElement, or an
            ' empty string when there is none. xmlElement must not be Nothing.
            Dim rtn As String = ""

            ' The returned list is live and searches every depth below xmlElement. Only its first
            ' item is used, so this function never reports how many matches there were.
            Dim tempNode As XmlNodeList
            ' GetElementsByTagName matches the exact tag name at any depth below xmlElement. A
            ' same-named tag inside a nested child therefore counts too, and the first match in
            ' document order is used. Exact matching keeps 氏名 from matching 氏名のフリガナ, and 会社名 from
            ' matching 会社名のフリガナ.
            tempNode = xmlElement.GetElementsByTagName(tagName)

            ' Count is tested before Item(0) because Item on an empty list returns Nothing, and
            ' reading InnerText from Nothing would throw.
            If tempNode.Count > 0 Then
                ' InnerText joins the text of the element and all its descendants. When no tag
                ' matches, the empty default is returned, so a caller cannot tell an absent tag
                ' from an empty one.
                rtn = tempNode.Item(0).InnerText
            End If

            ' Never returns Nothing. Callers can therefore pass the result straight to SetValue or
            ' call Length on it, as the 建築面積 fallback in transferValue does.
            Return rtn

        End Function

        ''' <summary>
        ''' Xmlファイルから取込可能かチェック
        ''' </summary>
        ''' <param name="rootNode"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function canImport(ByVal rootNode As XmlElement) As Boolean

            ' The checks run in a fixed order, and each one is skipped once ngFlg is set, so the
            ' user sees at most one warning: the one for the first problem found. 第二面 and 第三面 are
            ' optional; only when one is present must its listed children exist. Returns True when
            ' every applicable check passed.
            Dim ngFlg As Boolean = False

            ' ----------------------------------------------------------------------------------------
            '基本情報存在チェック
            ' ----------------------------------------------------------------------------------------
            Dim baseNodes As XmlNodeList = rootNode.GetElementsByTagName("基本情報")
            ' A missing 基本情報 stops every later check. All later lookups use only the first 基本情報
            ' found.
            If baseNodes.Count = 0 Then
                ' This first check shows the same generic no-data text that the later structural
                ' checks use. Only the 区分 check has its own wording, so the user cannot tell which
                ' required element was missing.
                MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Setting ngFlg here also keeps every later block from touching baseNodes.Item(0)
                ' or mainNodes, since each of them is wrapped in If ngFlg = False.
                ngFlg = True
            End If

            ' ----------------------------------------------------------------------------------------
            '区分発見時に「区分1」「申請書種別1（台帳記載事項証明書等の交付申請）」「申請書種別4(工事完了届)」以外はアラート
            ' ----------------------------------------------------------------------------------------
            If ngFlg = False Then
                ' 区分 and 申請書種別 are searched at any depth within the first 基本情報. A missing tag
                ' reads as an empty string.
                Dim kbn As String = getXmlContentsByElement(CType(baseNodes.Item(0), XmlElement), "区分")
                ' Both tags are searched under the same first 基本情報. An empty result for either tag
                ' fails the comparison below and produces the 区分 warning, not the generic no-data
                ' warning.
                Dim sNum As String = getXmlContentsByElement(CType(baseNodes.Item(0), XmlElement), "申請書種別")
                ' Only 区分 "1" together with 申請書種別 "1" or "4" passes. A missing tag reads as an
                ' empty string and is rejected. In the second operand each = binds before the
                ' trailing = False, so sNum = "1" = False means (sNum = "1") = False, which is
                ' true when sNum is not "1". Worked example: sNum "4" gives True And False, which
                ' is False, so the file passes when kbn is "1". Option Compare Text makes these
                ' comparisons ignore case, character width and kana type, so full-width digits
                ' count as the same values.
                If kbn <> "1" OrElse (
                        sNum = "1" = False And _
                        sNum = "4" = False
                        ) Then
                    ' The wording speaks of 区分 even when it is 申請書種別 that fails. Example: 区分 "1"
                    ' with 申請書種別 "2" shows this same message.
                    MessageBox.Show(Root.MainWindow, "このファイルは区分が異なるデータの為、データ読込は出来ません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Once set, every remaining block is skipped, so at most this one warning
                    ' appears for the file.
                    ngFlg = True
                End If
            End If

            ' ----------------------------------------------------------------------------------------
            '確認申請書_建築物存在チェック
            ' ----------------------------------------------------------------------------------------
            Dim mainNodes As XmlNodeList
            ' mainNodes is assigned only inside this block. Every later use is also wrapped in
            ' ngFlg = False, and that flag is False only if this assignment ran and found at least
            ' one match, so an unassigned mainNodes is never read.
            If ngFlg = False Then
                ' Searches every depth below the root. Both canImport and transferValue work only
                ' on the first 確認申請書_建築物 found.
                mainNodes = rootNode.GetElementsByTagName("確認申請書_建築物")
                ' With no 確認申請書_建築物, no check or transfer further on has an element to read from,
                ' so the file is rejected here.
                If mainNodes.Count = 0 Then
                    MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ngFlg = True
                End If
            End If

            ' ----------------------------------------------------------------------------------------
            '確認申請書_建築物/第一面が存在（申請者が存在する場合）申請者の存在チェック
            ' ----------------------------------------------------------------------------------------
            If ngFlg = False Then
                ' The 申請者 check applies only when a 第一面 exists. Its search covers only the first
                ' 第一面 found below the first 確認申請書_建築物 element.
                If CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第一面").Count > 0 Then
                    ' The outer lookup is repeated inside the condition rather than stored. The
                    ' inner search covers every depth below the first 第一面, so an 申請者 nested deeper
                    ' still satisfies it.
                    If CType(CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第一面").Item(0), XmlElement).GetElementsByTagName("申請者").Count = 0 Then
                        MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ngFlg = True
                    End If
                End If
            End If

            ' ----------------------------------------------------------------------------------------
            '確認申請書_建築物/第二面存在チェック
            ' ----------------------------------------------------------------------------------------
            Dim sk As XmlNodeList
            If ngFlg = False Then
                ' sk is reused for every lookup in this method. From here it holds the 第二面 list,
                ' and each role check below overwrites it.
                sk = CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第二面")
                ' A file without 第二面 passes this stage. transferValue skips the section in the
                ' same case.
                If sk.Count > 0 Then
                    ' sk2 stays fixed on the first 第二面 while sk is reassigned, so all five role
                    ' checks search the same section element.
                    Dim sk2 As XmlElement = CType(sk.Item(0), XmlElement)
                    '建築主ノードの存在チェック
                    If ngFlg = False Then
                        ' Each of the five role elements must appear at least once below the first
                        ' 第二面. transferValue reads Item(0) of each role from the same first 第二面
                        ' without its own count check, so these checks keep those reads from
                        ' getting Nothing.
                        sk = sk2.GetElementsByTagName("建築主")
                        ' Example: a 第二面 that has 建築主 but no 代理者 passes this check and fails at
                        ' the next one, showing one warning only.
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '代理者ノードの存在チェック
                    If ngFlg = False Then
                        ' transferValue reads 代理者 for company, name, postal code, address parts
                        ' and telephone, all from Item(0) of this same search.
                        sk = sk2.GetElementsByTagName("代理者")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '設計者ノードの存在チェック
                    If ngFlg = False Then
                        ' transferValue reads the first 設計者 for both 資格_ and 建築士事務所名_ tags, so
                        ' without this check those reads would start from Nothing.
                        sk = sk2.GetElementsByTagName("設計者")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '工事監理者ノードの存在チェック
                    If ngFlg = False Then
                        ' 工事監理者 is required whenever 第二面 exists, even though its values go to the
                        ' 建設 group only.
                        sk = sk2.GetElementsByTagName("工事監理者")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '工事施工者ノードの存在チェック
                    If ngFlg = False Then
                        ' 工事施工者 is the last role checked. If all five are present, control falls
                        ' through to the 第三面 stage with ngFlg still False.
                        sk = sk2.GetElementsByTagName("工事施工者")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                End If
            End If


            ' ----------------------------------------------------------------------------------------
            '確認申請書_建築物/第三面存在チェック
            ' ----------------------------------------------------------------------------------------
            If ngFlg = False Then
                ' Same pattern for 第三面: every tag listed below must exist when 第三面 is present,
                ' because transferValue reads Item(0) of each one.
                sk = CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第三面")
                ' A file without 第三面 passes this stage, and transferValue then skips the
                ' addresses, zoning, areas, heights, structure, dates and 特定工程 rows alike.
                If sk.Count > 0 Then
                    ' All ten checks below search only the first 第三面, the same element
                    ' transferValue reads from.
                    Dim sk2 As XmlElement = CType(sk.Item(0), XmlElement)
                    '地名地番ノードの存在チェック
                    If ngFlg = False Then
                        ' Both 地名地番 and 住居表示 supply four address parts each in transferValue,
                        ' under the same tag names, so each section must exist for its reads to be
                        ' scoped to it.
                        sk = sk2.GetElementsByTagName("地名地番")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '住居表示ノードの存在チェック
                    If ngFlg = False Then
                        sk = sk2.GetElementsByTagName("住居表示")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '都市計画区域の内外の別等ノードの存在チェック
                    If ngFlg = False Then
                        ' Checks for the zoning section whose two inside-or-outside flags
                        ' transferValue copies into the Overview.
                        sk = sk2.GetElementsByTagName("都市計画区域の内外の別等")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '都市計画区域区分ノードの存在チェック
                    If ngFlg = False Then
                        ' 都市計画区域区分 supplies three values in transferValue: 市街化区域, 市街化調整区域 and
                        ' 区域区分非設定.
                        sk = sk2.GetElementsByTagName("都市計画区域区分")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '防火地域ノードの存在チェック
                    If ngFlg = False Then
                        ' This looks for a 防火地域 element anywhere below 第三面. transferValue then
                        ' searches inside that element for a further 防火地域 child, which this check
                        ' does not require.
                        sk = sk2.GetElementsByTagName("防火地域")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If


                    '敷地面積ノードの存在チェック
                    If ngFlg = False Then
                        ' Only the section element is required. A 敷地面積 without 敷地面積の合計1 still
                        ' passes and is imported as an empty area.
                        sk = sk2.GetElementsByTagName("敷地面積")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If


                    '主要用途ノードの存在チェック
                    If ngFlg = False Then
                        ' A 主要用途 with no 区分 inside it passes this check, and transferValue then
                        ' maps it to 併用住宅.
                        sk = sk2.GetElementsByTagName("主要用途")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '建築面積ノードの存在チェック
                    If ngFlg = False Then
                        ' Only the section is checked, not either of the two area tags
                        ' transferValue tries inside it.
                        sk = sk2.GetElementsByTagName("建築面積")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '延べ面積ノードの存在チェック
                    If ngFlg = False Then
                        ' transferValue reads only 延べ面積_合計 from this section.
                        sk = sk2.GetElementsByTagName("延べ面積")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                    '建築物の高さ等ノードの存在チェック
                    If ngFlg = False Then
                        ' transferValue reads five values from the first 建築物の高さ等: the maximum
                        ' height, floors above and below ground, and the two structure texts.
                        sk = sk2.GetElementsByTagName("建築物の高さ等")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If


                End If
            End If


            ' ----------------------------------------------------------------------------------------
            '確認申請書_建築物/第四面存在チェック
            ' ----------------------------------------------------------------------------------------
            If ngFlg = False Then
                ' Like 第二面 and 第三面, a file without 第四面 passes this stage.
                sk = CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第四面")
                If sk.Count > 0 Then
                    Dim sk2 As XmlElement = CType(sk.Item(0), XmlElement)

                    '高さノードの存在チェック
                    If sk2.ChildNodes.Count > 0 Then
                        ' The 高さ requirement applies only when the first 第四面 has at least one
                        ' child node. An empty 第四面 passes, and transferValue skips such an element
                        ' by the same test.
                        sk = sk2.GetElementsByTagName("高さ")
                        If sk.Count = 0 Then
                            MessageBox.Show(Root.MainWindow, "データがありません。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ngFlg = True
                        End If
                    End If

                End If
            End If

            ' True means every applicable check passed and no warning was shown.
            Return Not ngFlg

        End Function

        ''' <summary>
        ''' 値の転送をする
        ''' </summary>
        ''' <param name="rootNode"></param>
        ''' <remarks></remarks>
        Private Sub transferValue(ByVal rootNode As XmlElement)

            ' Copies file values into the active document and assumes canImport has accepted
            ' rootNode. 申請者 goes to the 設計 and 建設 groups. 建築主 and 代理者 go to all three groups, with
            ' 建築主 becoming the 長期 依頼者. 設計者 goes to 設計 and 建設, and 工事監理者 and 工事施工者 go to 建設 only. A
            ' missing tag writes an empty string rather than skipping the key.
            Dim doc As DocumentObjects.Document = Root.ActiveDocument
            ' ngFlg is never set to True in this method, so every If Not ngFlg block below always
            ' runs. A section is skipped only by the Count checks on 第二面, 第三面 and 第四面.
            Dim ngFlg As Boolean = False

            ' sValue is shared by every single-value read below and is overwritten each time.
            ' fpCngYmd also rewrites it in place through ByRef.
            Dim sValue As String = ""

            'Child Node
            Dim baseNodes As XmlNodeList
            ' sk is reused throughout for section lists, role lists and, near the end, the 特定工程
            ' node list.
            Dim sk As XmlNodeList

            '■基本情報処理
            baseNodes = rootNode.GetElementsByTagName("基本情報")
            '----------------------------------
            '物件名 Start


            If Not ngFlg Then
                ' A missing 物件名 sets SubjectName to an empty string, replacing the previous name.
                sValue = getXmlContentsByElement(CType(baseNodes.Item(0), XmlElement), "物件名")
                ' SubjectName lives on Properties, which clearCommon does not touch. This
                ' assignment is how the import replaces the previous name, and it runs whenever
                ' transferValue runs.
                doc.Properties.SubjectName = sValue
            End If

            '物件名 End
            '----------------------------------

            ' ----------------------------------------------------------------------------------------
            '●確認申請書_建築物
            ' ----------------------------------------------------------------------------------------
            Dim mainNodes As XmlNodeList
            ' mainNodes is searched again here instead of being handed over from canImport. Both
            ' searches run on the same root, so Item(0) is the element that was validated.
            If Not ngFlg Then
                ' Same search as in canImport, so Item(0) refers to the element that was
                ' validated.
                mainNodes = rootNode.GetElementsByTagName("確認申請書_建築物")

                ' ----------------------------------------------------------------------------------------
                '●●第一面
                ' ----------------------------------------------------------------------------------------
                If Not ngFlg Then
                    ' Takes the first 第一面 found at any depth below the first 確認申請書_建築物.
                    sk = CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第一面")
                    ' When the file has no 第一面, Item(0) returns Nothing, sk2 is Nothing, and the
                    ' whole 申請者 block below is skipped. Those keys then keep the empty values
                    ' clearCommon gave them.
                    Dim sk2 As XmlElement = CType(sk.Item(0), XmlElement)


                    '■■■■申請者処理
                    '----------------------------------
                    '会社名 Start
                    If Not ngFlg AndAlso IsNothing(sk2) = False Then
                        ' Only the company and person name of the main applicant are copied. Kana
                        ' and address fields of this role are not written by this import.
                        sk = sk2.GetElementsByTagName("申請者")
                        ' canImport confirmed that the first 第一面 contains at least one 申請者, so
                        ' sk.Item(0) is an element here.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "会社名")
                        ' The same value goes to the 設計 and 建設 groups. The 長期 group has no 申請者
                        ' keys and is not written from 第一面.
                        doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_会社名, sValue)
                        doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_会社名, sValue)
                        '会社名 End
                        '----------------------------------

                        '氏名 Start
                        If Not ngFlg Then
                            ' 氏名 is matched exactly, so a 氏名のフリガナ tag inside 申請者 is not picked up
                            ' here.
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "氏名")
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者_氏名, sValue)
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者_氏名, sValue)
                        End If
                        '氏名 End
                        '----------------------------------

                        '申請者1～申請者5 会社名 氏名処理 Start
                        Dim sk3 As XmlNodeList = rootNode.SelectNodes("//確認申請書_建築物/第一面/その他の申請者")
                        ' The absolute XPath searches the whole document, not only the first 第一面.
                        ' Every matching その他の申請者 node is processed in turn, so with two such nodes
                        ' the second overwrites the slots written from the first.
                        For Each selectNode As XmlNode In sk3
                            ' The index runs over row positions within one その他の申請者 node, and the
                            ' Select Case below maps index 0 to slot 1 up to index 4 to slot 5.
                            ' Example: three rows fill slots 1 to 3, and slots 4 and 5 keep the
                            ' values clearCommon left.
                            For i As Integer = 0 To 4
                                ' ChildNodes(i) returns Nothing once i passes the last child. A
                                ' node with fewer than five rows therefore fills only that many
                                ' slots, and the remaining slots are not written. A sixth or later
                                ' row is never read.
                                Dim detailNode As XmlNode = selectNode.ChildNodes(i)
                                If IsNothing(detailNode) = False Then
                                    ' Company name and person name come from the second and third
                                    ' child of each row, by position. Child 0 is never read. A row
                                    ' with fewer than three child nodes makes ChildNodes return
                                    ' Nothing, and InnerText throws.
                                    Dim csubjectNames As String = detailNode.ChildNodes(1).InnerText
                                    ' Each row's values are read into locals first and then
                                    ' written to both groups, so the 設計 and 建設 slots always
                                    ' receive the same text.
                                    Dim csubjectPersonNames As String = detailNode.ChildNodes(2).InnerText
                                    Select Case i
                                        Case 0
                                            ' Slot 1 in both groups. The 会社名 and 氏名 slot keys are
                                            ' the only ones written for その他の申請者. The kana, address
                                            ' and 第一面に表示 keys that clearCommon empties stay empty.
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者1_氏名, csubjectPersonNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者1_氏名, csubjectPersonNames)
                                        Case 1
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者2_氏名, csubjectPersonNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者2_氏名, csubjectPersonNames)
                                        Case 2
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者3_氏名, csubjectPersonNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者3_氏名, csubjectPersonNames)
                                        Case 3
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者4_氏名, csubjectPersonNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者4_氏名, csubjectPersonNames)
                                        Case 4
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_会社名, csubjectNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_申請者5_氏名, csubjectPersonNames)
                                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_申請者5_氏名, csubjectPersonNames)
                                    End Select
                                End If
                            Next i
                        Next

                    End If
                    '申請者処理■■■■


                End If


                ' ----------------------------------------------------------------------------------------
                '●●第二面
                ' ----------------------------------------------------------------------------------------
                If Not ngFlg Then
                    ' When 第二面 is absent this whole block is skipped. The role fields in
                    ' ApplicationSummary then keep what clearCommon left. canImport checked the
                    ' same five role tags under this same first 第二面, so each sk.Item(0) read below
                    ' has at least one match.
                    sk = CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第二面")
                    If sk.Count > 0 Then
                        ' sk2 holds the first 第二面 for all five role sections below, and each role
                        ' lookup is scoped to it. The その他の XPath queries below do not use sk2 and
                        ' search from the document root instead.
                        Dim sk2 As XmlElement = CType(sk.Item(0), XmlElement)


                        '■■■■建築主処理
                        '----------------------------------
                        '会社名のフリガナ Start
                        If Not ngFlg Then
                            ' The main 建築主 is written to the 設計 and 建設 keys and also to the 長期 依頼者
                            ' keys, with the same value in all three.
                            sk = sk2.GetElementsByTagName("建築主")
                            ' Each 建築主 value is read once and then written to three keys, so the
                            ' 設計, 建設 and 長期 copies can never differ after an import.
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "会社名のフリガナ")
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_会社名カナ, sValue)
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_会社名カナ, sValue)
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ, sValue)

                            '氏名のフリガナ Start
                            If Not ngFlg Then
                                ' Kana and plain fields are separate tags. Exact tag matching
                                ' keeps 氏名のフリガナ and 氏名 apart.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "氏名のフリガナ")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_氏名カナ, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_氏名カナ, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_氏名カナ, sValue)
                            End If
                            '氏名のフリガナ End


                            '会社名 Start
                            If Not ngFlg Then
                                ' Exact tag matching keeps 会社名 apart from the 会社名のフリガナ read just
                                ' above, even though both sit under the same 建築主.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "会社名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_会社名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_会社名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_会社名, sValue)
                            End If
                            '会社名 End

                            '氏名 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "氏名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_氏名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_氏名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_氏名, sValue)
                            End If
                            '氏名 End

                            '郵便番号 Start
                            If Not ngFlg Then
                                ' A missing 郵便番号 writes an empty string to all three groups, the
                                ' same as a present but empty tag.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "郵便番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_郵便番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_郵便番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_郵便番号, sValue)
                            End If
                            '郵便番号 End

                            '都道府県 Start
                            If Not ngFlg Then
                                ' The 建築主 address comes from tags prefixed 住所_. 代理者, 設計者, 工事監理者
                                ' and 工事施工者 use tags prefixed 所在地_ instead, so a file that swaps
                                ' the prefixes leaves these fields empty.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "住所_都道府県")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_都道府県, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_都道府県, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_都道府県, sValue)
                            End If
                            '都道府県 End

                            '市区郡 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "住所_市区郡")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_市区郡, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_市区郡, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_市区郡, sValue)
                            End If
                            '市区郡 End

                            '区町村 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "住所_区町村")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_区町村, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_区町村, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_区町村, sValue)
                            End If
                            '区町村 End

                            '番地 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "住所_番地")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_番地, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_番地, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_番地, sValue)
                            End If
                            '番地 End

                            '電話番号 Start
                            If Not ngFlg Then
                                ' 電話番号 is searched at any depth under the first 建築主, so a nested
                                ' 電話番号 that comes first in document order would be used.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "電話番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主_電話番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主_電話番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者_電話番号, sValue)
                            End If
                            '電話番号 End


                            '建築主1～建築主5まで対応
                            Dim sk3 As XmlNodeList = rootNode.SelectNodes("//確認申請書_建築物/第二面/その他の建築主")
                            ' The absolute XPath searches the whole document. Each matching
                            ' その他の建築主 node is processed, and a later node overwrites the slots
                            ' written from an earlier one.
                            For Each selectNode As XmlNode In sk3
                                For i As Integer = 0 To 4
                                    ' Each child of the その他の建築主 node is treated as one row,
                                    ' whatever its name. ChildNodes counts every node type the
                                    ' loaded document keeps, so a comment node among the rows
                                    ' occupies a row index.
                                    Dim detailNode As XmlNode = selectNode.ChildNodes(i)
                                    If IsNothing(detailNode) = False Then
                                        ' Fields are taken by position: child 1 company kana, 2
                                        ' person kana, 3 company, 4 person, 5 postal code, 6 to 9
                                        ' the address parts, 10 telephone. A row with fewer than
                                        ' eleven child nodes throws at the first missing index.
                                        Dim csubjectNamesKana As String = detailNode.ChildNodes(1).InnerText
                                        Dim csubjectPersonNamesKana As String = detailNode.ChildNodes(2).InnerText
                                        Dim csubjectNames As String = detailNode.ChildNodes(3).InnerText
                                        Dim csubjectPersonNames As String = detailNode.ChildNodes(4).InnerText
                                        Dim c郵便番号 As String = detailNode.ChildNodes(5).InnerText
                                        Dim c都道府県 As String = detailNode.ChildNodes(6).InnerText
                                        Dim c市区郡 As String = detailNode.ChildNodes(7).InnerText
                                        Dim c区町村 As String = detailNode.ChildNodes(8).InnerText
                                        Dim c番地 As String = detailNode.ChildNodes(9).InnerText
                                        Dim c電話番号 As String = detailNode.ChildNodes(10).InnerText
                                        Select Case i
                                            ' The case index plus one gives the slot number. For
                                            ' example, index 0 fills slot 1 in the 設計 and 建設 建築主
                                            ' keys and the 長期 依頼者 keys.
                                            Case 0
                                                ' Slot 1 of the 設計 group. The ten values written
                                                ' here are written again, unchanged, to 建設 slot 1
                                                ' and 長期 依頼者 slot 1 below.
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主1_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主1_電話番号, c電話番号)
                                                ' The 長期 依頼者 keys receive the same ten fields as the
                                                ' 建築主 slots. The 第一面に表示 flag for this slot is not
                                                ' among them.
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_電話番号, c電話番号)
                                            Case 1
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主2_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主2_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_電話番号, c電話番号)
                                            Case 2
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主3_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主3_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_電話番号, c電話番号)
                                            Case 3
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主4_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主4_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_電話番号, c電話番号)
                                            Case 4
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_建築主5_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_建築主5_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ, csubjectNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_会社名, csubjectNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_氏名カナ, csubjectPersonNamesKana)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_氏名, csubjectPersonNames)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_電話番号, c電話番号)
                                        End Select
                                    End If
                                Next i
                            Next
                        End If
                        '建築主処理■■■■


                        '■■■■代理者処理
                        '----------------------------------
                        '会社名 Start
                        If Not ngFlg Then
                            ' The 代理者 company comes from 建築士事務所名_事務所名, not from a 会社名 tag. Each
                            ' value goes to the 設計, 建設 and 長期 groups alike.
                            sk = sk2.GetElementsByTagName("代理者")
                            ' The 代理者 company name comes from 建築士事務所名_事務所名, the same tag the 設計者
                            ' and 工事監理者 blocks use for their own company keys.
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_事務所名")
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_会社名, sValue)
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_会社名, sValue)
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_会社名, sValue)

                            '氏名 Start
                            If Not ngFlg Then
                                ' The 代理者 name is read from the first 代理者 under the first 第二面,
                                ' which canImport required to exist.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "氏名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_氏名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_氏名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_氏名, sValue)
                            End If
                            '氏名 End

                            '郵便番号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "郵便番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_郵便番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_郵便番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_郵便番号, sValue)
                            End If
                            '郵便番号 End

                            '都道府県 Start
                            If Not ngFlg Then
                                ' 代理者 uses 所在地_ address tags, unlike 建築主, which uses 住所_ tags.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_都道府県")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_都道府県, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_都道府県, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_都道府県, sValue)
                            End If
                            '都道府県 End


                            '市区郡 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_市区郡")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_市区郡, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_市区郡, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_市区郡, sValue)
                            End If
                            '市区郡 End

                            '区町村 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_区町村")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_区町村, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_区町村, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_区町村, sValue)
                            End If
                            '区町村 End

                            '番地 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_番地")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_番地, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_番地, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_番地, sValue)
                            End If
                            '番地 End

                            '電話番号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "電話番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_代理者_電話番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_代理者_電話番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_代理者_電話番号, sValue)
                            End If
                            '電話番号 End
                        End If
                        '代理者処理■■■■


                        '■■■■設計者処理
                        '----------------------------------
                        '区分 Start
                        If Not ngFlg Then
                            ' The 設計者 values go to the 設計 and 建設 groups only. The 資格_ tags fill
                            ' the 建築士 keys, and the 建築士事務所名_ tags fill the 事務所 and 会社名 keys.
                            sk = sk2.GetElementsByTagName("設計者")
                            ' 資格_種別 fills the 建築士資格 keys of both groups. It is searched only
                            ' inside the first 設計者, so the 工事監理者's tag with the same name is not
                            ' picked up.
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "資格_種別")
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_建築士資格, sValue)
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_建築士資格, sValue)
                            '区分 End


                            '都道府県知事 Start
                            If Not ngFlg Then
                                ' 資格_建設業許可 fills the 建築士登録 keys, and 資格_登録番号 on the next step
                                ' fills the 建築士登録番号 keys.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "資格_建設業許可")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_建築士登録, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_建築士登録, sValue)
                            End If
                            '都道府県知事 End


                            '第号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "資格_登録番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_建築士登録番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_建築士登録番号, sValue)
                            End If
                            '第号 End


                            '氏名 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "氏名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_氏名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_氏名, sValue)
                            End If
                            '氏名 End


                            '区分 Start
                            If Not ngFlg Then
                                ' The office-side values start here. 建築士事務所名_種別, _建設業許可 and _登録番号
                                ' fill 事務所資格, 事務所登録 and 事務所登録番号.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_種別")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_事務所資格, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_事務所資格, sValue)
                            End If
                            '区分 End


                            '都道府県知事 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_建設業許可")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_事務所登録, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_事務所登録, sValue)
                            End If
                            '都道府県知事 End


                            '第号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_登録番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_事務所登録番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_事務所登録番号, sValue)
                            End If
                            '第号 End


                            '会社名 Start
                            If Not ngFlg Then
                                ' The 設計者 company key takes the office name, not a 会社名 tag. This
                                ' matches the slot rows, where row position 8 fills 会社名.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_事務所名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_会社名, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_会社名, sValue)
                            End If
                            '会社名 End


                            '郵便番号 Start
                            If Not ngFlg Then
                                ' Postal code and the 所在地_ address parts complete the main 設計者
                                ' block, in the same order as positions 9 to 13 of a slot row.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "郵便番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_郵便番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_郵便番号, sValue)
                            End If
                            '郵便番号 End


                            '都道府県 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_都道府県")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_都道府県, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_都道府県, sValue)
                            End If
                            '都道府県 End


                            '市区郡 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_市区郡")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_市区郡, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_市区郡, sValue)
                            End If
                            '市区郡 End


                            '区町村 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_区町村")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_区町村, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_区町村, sValue)
                            End If
                            '区町村 End


                            '番地 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_番地")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_番地, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_番地, sValue)
                            End If
                            '番地 End


                            '電話番号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "電話番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者_電話番号, sValue)
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者_電話番号, sValue)
                            End If
                            '電話番号 End

                            '設計者1～設計者5まで対応
                            Dim sk3 As XmlNodeList = rootNode.SelectNodes("//確認申請書_建築物/第二面/その他の設計者")
                            ' The absolute XPath searches the whole document. Each matching
                            ' その他の設計者 node is processed, and later ones overwrite earlier slots.
                            For Each selectNode As XmlNode In sk3
                                ' Up to five rows per その他の設計者 node fill 設計者 slots 1 to 5 in both
                                ' groups. A sixth row is never read.
                                For i As Integer = 0 To 4
                                    Dim detailNode As XmlNode = selectNode.ChildNodes(i)
                                    If IsNothing(detailNode) = False Then
                                        ' Fields are taken by position 1 to 14: qualification,
                                        ' registration, number and name; then office
                                        ' qualification, registration and number; then office
                                        ' name, postal code, address parts and telephone. A row
                                        ' needs fifteen child nodes.
                                        Dim c區分 As String = detailNode.ChildNodes(1).InnerText
                                        Dim c都道府県知事 As String = detailNode.ChildNodes(2).InnerText
                                        Dim c第号 As String = detailNode.ChildNodes(3).InnerText
                                        Dim c氏名 As String = detailNode.ChildNodes(4).InnerText
                                        Dim c区分_事務所 As String = detailNode.ChildNodes(5).InnerText
                                        Dim c都道府県知事_事務所 As String = detailNode.ChildNodes(6).InnerText
                                        Dim c第号_事務所 As String = detailNode.ChildNodes(7).InnerText

                                        Dim c事務所名 As String = detailNode.ChildNodes(8).InnerText
                                        Dim c郵便番号 As String = detailNode.ChildNodes(9).InnerText
                                        Dim c都道府県 As String = detailNode.ChildNodes(10).InnerText
                                        Dim c市区郡 As String = detailNode.ChildNodes(11).InnerText
                                        Dim c区町村 As String = detailNode.ChildNodes(12).InnerText
                                        Dim c番地 As String = detailNode.ChildNodes(13).InnerText
                                        Dim c電話番号 As String = detailNode.ChildNodes(14).InnerText
                                        Select Case i
                                            ' The case index plus one gives the slot number. Each
                                            ' slot is written identically into the 設計 and 建設
                                            ' groups.
                                            Case 0
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_建築士登録番号, c第号)
                                                ' Position 8, the office name, goes to the 会社名 key,
                                                ' while position 4 goes to 氏名. The write order here
                                                ' differs from the read order but puts each value in
                                                ' its own key.
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者1_電話番号, c電話番号)
                                                ' The 建設 group receives the same fourteen values for
                                                ' the same slot.
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者1_電話番号, c電話番号)
                                            Case 1
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者2_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者2_電話番号, c電話番号)
                                            Case 2
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者3_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者3_電話番号, c電話番号)
                                            Case 3
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者4_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者4_電話番号, c電話番号)
                                            Case 4
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.設計_設計者5_電話番号, c電話番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_設計者5_電話番号, c電話番号)
                                        End Select
                                    End If
                                Next
                            Next
                        End If
                        '設計者処理■■■■


                        '■■■■工事監理者処理
                        '----------------------------------
                        '建築士資格 Start
                        If Not ngFlg Then
                            ' 工事監理者 uses the same tag names as 設計者, but its values go to the 建設
                            ' keys only.
                            sk = sk2.GetElementsByTagName("工事監理者")

                            ' Values are read from the first 工事監理者 under the first 第二面. The tag
                            ' names are the same as for 設計者, but because each search is scoped to
                            ' its own role element, the two roles do not mix.
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "資格_種別")
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_建築士資格, sValue)

                            '建築士登録 Start
                            If Not ngFlg Then
                                ' 資格_建設業許可 fills 建築士登録 for 工事監理者, the same mapping as for 設計者.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "資格_建設業許可")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録, sValue)

                            End If
                            '建築士登録 End

                            '第号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "資格_登録番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_建築士登録番号, sValue)

                            End If
                            '第号 End

                            '氏名
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "氏名")
                            ' This read sits outside an If Not ngFlg wrapper, unlike its
                            ' neighbours. It still always runs, because ngFlg stays False
                            ' throughout the method.
                            doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_氏名, sValue)

                            '区分 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_種別")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_事務所資格, sValue)

                            End If
                            '区分 End

                            '都道府県知事 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_建設業許可")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録, sValue)

                            End If
                            '都道府県知事 End

                            '第号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_登録番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_事務所登録番号, sValue)

                            End If
                            '第号 End

                            '会社名 Start
                            If Not ngFlg Then
                                ' The office name again fills the company key, as it does for 設計者.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築士事務所名_事務所名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_会社名, sValue)

                            End If
                            '会社名 End

                            '郵便番号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "郵便番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_郵便番号, sValue)

                            End If
                            '郵便番号 End

                            '都道府県 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_都道府県")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_都道府県, sValue)

                            End If
                            '都道府県 End

                            '市区郡 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_市区郡")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_市区郡, sValue)

                            End If
                            '市区郡 End

                            '区町村 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_区町村")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_区町村, sValue)

                            End If
                            '区町村 End

                            '番地 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_番地")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_番地, sValue)

                            End If
                            '番地 End

                            '電話番号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "電話番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者_電話番号, sValue)

                            End If
                            '電話番号 End

                            '工事監理者1～を取り込み
                            Dim sk3 As XmlNodeList = rootNode.SelectNodes("//確認申請書_建築物/第二面/その他の工事監理者")
                            ' Rows use the same fifteen-position layout as the その他の設計者 rows and
                            ' need the same number of child nodes.
                            For Each selectNode As XmlNode In sk3
                                ' その他の工事監理者 rows fill 建設 slots 1 to 5 only. No 設計 key is written
                                ' from them.
                                For i As Integer = 0 To 4
                                    Dim detailNode As XmlNode = selectNode.ChildNodes(i)
                                    If IsNothing(detailNode) = False Then
                                        ' Positions 1 to 14 carry the same meaning as in a その他の設計者
                                        ' row, so the same locals and key names are used.
                                        Dim c區分 As String = detailNode.ChildNodes(1).InnerText
                                        Dim c都道府県知事 As String = detailNode.ChildNodes(2).InnerText
                                        Dim c第号 As String = detailNode.ChildNodes(3).InnerText
                                        Dim c氏名 As String = detailNode.ChildNodes(4).InnerText
                                        Dim c区分_事務所 As String = detailNode.ChildNodes(5).InnerText
                                        Dim c都道府県知事_事務所 As String = detailNode.ChildNodes(6).InnerText
                                        Dim c第号_事務所 As String = detailNode.ChildNodes(7).InnerText

                                        Dim c事務所名 As String = detailNode.ChildNodes(8).InnerText
                                        Dim c郵便番号 As String = detailNode.ChildNodes(9).InnerText
                                        Dim c都道府県 As String = detailNode.ChildNodes(10).InnerText
                                        Dim c市区郡 As String = detailNode.ChildNodes(11).InnerText
                                        Dim c区町村 As String = detailNode.ChildNodes(12).InnerText
                                        Dim c番地 As String = detailNode.ChildNodes(13).InnerText
                                        Dim c電話番号 As String = detailNode.ChildNodes(14).InnerText
                                        Select Case i
                                            Case 0
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_建築士登録番号, c第号)
                                                ' Position 8, the office name, goes to 会社名, as in
                                                ' the 設計者 slots.
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者1_電話番号, c電話番号)
                                            Case 1
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者2_電話番号, c電話番号)
                                            Case 2
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者3_電話番号, c電話番号)
                                            Case 3
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者4_電話番号, c電話番号)
                                            Case 4
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_建築士資格, c區分)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_建築士登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_会社名, c事務所名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_事務所資格, c区分_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録, c都道府県知事_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_事務所登録番号, c第号_事務所)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事監理者5_電話番号, c電話番号)
                                        End Select
                                    End If
                                Next
                            Next
                        End If
                        '工事監理者処理■■■■


                        '■■■■工事施工者処理
                        '----------------------------------

                        'List Start
                        If Not ngFlg Then
                            ' 工事施工者 reads 営業所名_ tags for permit, number and company, and has no
                            ' kana or qualification fields.
                            sk = sk2.GetElementsByTagName("工事施工者")

                            '氏名 Start
                            If Not ngFlg Then
                                ' The main 工事施工者 block has no kana or qualification reads. It
                                ' starts with 氏名 and then takes the 営業所名_ tags.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "氏名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_氏名, sValue)

                            End If
                            '氏名 End

                            '都道府県知事 Start
                            If Not ngFlg Then
                                ' 営業所名_建設業許可 and 営業所名_登録番号 fill the 許可登録 and 許可登録番号 keys, which
                                ' only this role has.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "営業所名_建設業許可")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_許可登録, sValue)

                            End If
                            '都道府県知事 End


                            '第号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "営業所名_登録番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_許可登録番号, sValue)

                            End If
                            '第号 End

                            '会社名 Start
                            If Not ngFlg Then
                                ' The company key takes the office name from 営業所名_営業所名.
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "営業所名_営業所名")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_会社名, sValue)

                            End If
                            '会社名 End

                            '郵便番号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "郵便番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_郵便番号, sValue)

                            End If
                            '郵便番号 End

                            '都道府県 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_都道府県")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_都道府県, sValue)

                            End If
                            '都道府県 End

                            '市区郡 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_市区郡")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_市区郡, sValue)

                            End If
                            '市区郡 End

                            '区町村 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_区町村")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_区町村, sValue)

                            End If
                            '区町村 End

                            '番地 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "所在地_番地")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_番地, sValue)

                            End If
                            '番地 End


                            '電話番号 Start
                            If Not ngFlg Then
                                sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "電話番号")
                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者_電話番号, sValue)

                            End If
                            '電話番号 End

                            '工事施工者1～を取り込み
                            Dim sk3 As XmlNodeList = rootNode.SelectNodes("//確認申請書_建築物/第二面/その他の工事施工者")
                            ' Each matching その他の工事施工者 node anywhere in the document is processed,
                            ' and later nodes overwrite earlier slots.
                            For Each selectNode As XmlNode In sk3
                                ' Up to five rows of その他の工事施工者 fill 建設 工事施工者 slots 1 to 5. As in
                                ' the other slot loops, a node with fewer rows leaves the higher
                                ' slots as clearCommon left them.
                                For i As Integer = 0 To 4
                                    Dim detailNode As XmlNode = selectNode.ChildNodes(i)
                                    If IsNothing(detailNode) = False Then
                                        ' Positions 1 to 10: name, permit, number, company, postal
                                        ' code, four address parts, telephone. A row needs eleven
                                        ' child nodes.
                                        Dim c氏名 As String = detailNode.ChildNodes(1).InnerText
                                        Dim c都道府県知事 As String = detailNode.ChildNodes(2).InnerText
                                        Dim c第号 As String = detailNode.ChildNodes(3).InnerText
                                        Dim c会社名 As String = detailNode.ChildNodes(4).InnerText
                                        Dim c郵便番号 As String = detailNode.ChildNodes(5).InnerText
                                        Dim c都道府県 As String = detailNode.ChildNodes(6).InnerText
                                        Dim c市区郡 As String = detailNode.ChildNodes(7).InnerText
                                        Dim c区町村 As String = detailNode.ChildNodes(8).InnerText
                                        Dim c番地 As String = detailNode.ChildNodes(9).InnerText
                                        Dim c電話番号 As String = detailNode.ChildNodes(10).InnerText
                                        Select Case i
                                            Case 0
                                                ' Slot 1 of 工事施工者. Unlike the 設計者 slots, 氏名 here
                                                ' comes from position 1 and 会社名 from position 4.
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_許可登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_会社名, c会社名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者1_電話番号, c電話番号)
                                            Case 1
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_許可登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_会社名, c会社名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者2_電話番号, c電話番号)
                                            Case 2
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_許可登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_会社名, c会社名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者3_電話番号, c電話番号)
                                            Case 3
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_許可登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_会社名, c会社名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者4_電話番号, c電話番号)
                                            Case 4
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_氏名, c氏名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録, c都道府県知事)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_許可登録番号, c第号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_会社名, c会社名)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_郵便番号, c郵便番号)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_都道府県, c都道府県)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_市区郡, c市区郡)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_区町村, c区町村)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_番地, c番地)
                                                doc.ApplicationSummary.SetValue(DocumentObjects.DocumentApplicationSummaryKeys.建設_工事施工者5_電話番号, c電話番号)
                                        End Select
                                    End If
                                Next
                            Next
                        End If
                        '工事施工者処理■■■■

                    End If
                End If


                ' ----------------------------------------------------------------------------------------
                '●● 第三面
                ' ----------------------------------------------------------------------------------------
                If Not ngFlg Then
                    ' Without 第三面, this block is skipped, including the dates and the 特定工程 rows.
                    ' The Overview keys stay as ClearAll left them. TemplateConstruction and
                    ' TemplateLongTerm keys keep their earlier values, because clearCommon does
                    ' not touch those templates.
                    sk = CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第三面")
                    If sk.Count > 0 Then
                        ' Whenever 第三面 exists, canImport has confirmed that each section read
                        ' here, from 地名地番 through 建築物の高さ等, appears at least once at some depth
                        ' below the first 第三面. Each sk.Item(0) in this block therefore has a
                        ' match.
                        Dim sk2 As XmlElement = CType(sk.Item(0), XmlElement)
                        '■■■■地名地番
                        ' ----------------------------------------------------------------------------------------
                        sk = sk2.GetElementsByTagName("地名地番")
                        '都道府県 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "都道府県")
                        ' The 地名 keys are written only here. Because ClearAll emptied them
                        ' beforehand, a file with 第三面 but without these tags leaves them empty.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名都道府県, sValue)

                        '都道府県 End
                        '----------------------------------

                        '市区郡 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "市区郡")
                        ' Each address part is searched inside the first 地名地番 only, so the 住居表示
                        ' parts with the same tag names are not picked up.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名市区郡, sValue)

                        '市区郡 End
                        '----------------------------------

                        '区町村 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "区町村")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名区町村, sValue)

                        '区町村 End
                        '----------------------------------

                        '番地 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "番地")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地名番地, sValue)

                        '番地 End
                        '----------------------------------




                        '■■■■住居表示
                        ' ----------------------------------------------------------------------------------------
                        '都道府県 Start
                        sk = sk2.GetElementsByTagName("住居表示")
                        ' 住居表示 uses the same four tag names as 地名地番. Each search is scoped to its
                        ' own section element, so the 表示 keys and the 地名 keys do not mix.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "都道府県")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示都道府県, sValue)

                        '都道府県 End
                        '----------------------------------

                        '市区郡 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "市区郡")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示市区郡, sValue)

                        '市区郡 End
                        '----------------------------------

                        '区町村 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "区町村")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示区町村, sValue)

                        '区町村 End
                        '----------------------------------

                        '番地 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "番地")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.表示番地, sValue)

                        '番地 End
                        '----------------------------------

                        '■■■■都市計画区域の内外の別等
                        ' ----------------------------------------------------------------------------------------
                        '準都市計画区域内 Start
                        sk = sk2.GetElementsByTagName("都市計画区域の内外の別等")
                        ' The flag values are copied as text. This method does not interpret them
                        ' or check them against one another.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "準都市計画区域内")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.準都市計画区域内, sValue)

                        '準都市計画区域内 End
                        '----------------------------------

                        '都市計画区域及び準都市計画区域外 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "都市計画区域及び準都市計画区域外")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.都市計画区域及び準都市計画区域外, sValue)

                        '都市計画区域及び準都市計画区域外 End
                        '----------------------------------

                        '■■■■都市計画区域区分
                        ' ----------------------------------------------------------------------------------------
                        '市街化区域 Start
                        sk = sk2.GetElementsByTagName("都市計画区域区分")
                        ' Each of the three 区域区分 values is stored in its own key, with no check
                        ' that exactly one of them is set.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "市街化区域")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.市街化区域, sValue)

                        '市街化区域 End
                        '----------------------------------

                        '市街化調整区域 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "市街化調整区域")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.市街化調整区域, sValue)

                        '市街化調整区域 End
                        '----------------------------------
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "区域区分非設定")
                        ' The file tag 区域区分非設定 is stored under the key 区域区分未設定. The two names
                        ' differ, so searching for one will not find the other.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.区域区分未設定, sValue)

                        '■■■■防火地域
                        ' ----------------------------------------------------------------------------------------
                        '防火地域 Start
                        sk = sk2.GetElementsByTagName("防火地域")
                        ' GetElementsByTagName on an element returns descendants only, not the
                        ' element itself. This therefore finds a 防火地域 child nested inside the 防火地域
                        ' section, and an empty string if there is none.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "防火地域")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.防火地域, sValue)

                        '防火地域 End
                        '----------------------------------

                        '準防火地域 Start
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "準防火地域")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.準防火地域, sValue)

                        '準防火地域 End
                        '----------------------------------

                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "指定なし")
                        ' 指定なし is searched inside the same first 防火地域 section as the two fire-zone
                        ' values above.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.指定なし, sValue)

                        '----------------------------------


                        '■■■■敷地面積の合計
                        ' ----------------------------------------------------------------------------------------
                        sk = sk2.GetElementsByTagName("敷地面積")
                        ' Only the 敷地面積の合計1 total is imported. Other entries inside 敷地面積 are not
                        ' read.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "敷地面積の合計1")
                        ' The text is stored as read, with no numeric parsing or unit change.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.敷地面積, sValue)

                        '■■■■主要用途
                        ' ----------------------------------------------------------------------------------------
                        sk = sk2.GetElementsByTagName("主要用途")
                        ' This 区分 is searched only inside the first 主要用途 element. It is separate
                        ' from the 区分 that canImport reads from 基本情報.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "区分")
                        '戸建住宅・併用住宅
                        If sValue = "08010" Then
                            ' Only the exact code 08010 maps to 戸建て住宅. Any other code, an empty 区分
                            ' or a missing 区分 tag all map to 併用住宅, so ConstructionMethod is always
                            ' overwritten when 第三面 exists.
                            doc.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.戸建て住宅
                        Else
                            ' Example: a 主要用途 区分 of "08020" or an empty 区分 both reach this branch.
                            ' Under Option Compare Text the comparison above ignores width, so
                            ' full-width digits spelling 08010 also count as 戸建て住宅.
                            doc.Properties.ConstructionMethod = DocumentObjects.ConstructionMethodKeys.併用住宅
                        End If

                        '■■■■建築面積
                        ' ----------------------------------------------------------------------------------------
                        sk = sk2.GetElementsByTagName("建築面積")
                        ' An empty 建築物全体_申請部分 is treated the same as a missing one, and both fall
                        ' back to 建築面積_申請部分. If both are absent, the area is written as an empty
                        ' string.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築物全体_申請部分")
                        '建築物全体_申請部分が存在しない場合、既存データ
                        If sValue.Length = 0 Then
                            ' Example: an empty 建築物全体_申請部分 and a 建築面積_申請部分 holding a value give
                            ' that value. When the first tag has text, the second is never read.
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "建築面積_申請部分")
                        End If

                        ' Written after the fallback, so whichever of the two tags supplied text
                        ' is what the document receives.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.建築面積, sValue)

                        '■■■■延べ面積
                        ' ----------------------------------------------------------------------------------------
                        sk = sk2.GetElementsByTagName("延べ面積")
                        ' Only the total is imported, as text. No per-floor areas come from this
                        ' section.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "延べ面積_合計")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.延べ面積, sValue)
                        '■■■■建築物の高さ等
                        ' ----------------------------------------------------------------------------------------
                        sk = sk2.GetElementsByTagName("建築物の高さ等")
                        ' Heights and floor counts are stored as the text read, without any
                        ' numeric parsing.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "最高の高さ_申請に係る建築物")
                        ' The maximum height comes from the 申請に係る建築物 column. The floor counts on
                        ' the next two steps come from the same column.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.最高の高さ, sValue)

                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "階数_地上_申請に係る建築物")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地上, sValue)

                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "階数_地下_申請に係る建築物")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.地下, sValue)

                        ' The file's structure texts go to 構造入力 and 一部入力. 構造 and 一部, which
                        ' clearCommon restored, are left as they were.
                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "構造_主要")
                        ' The main structure text goes to 構造入力, and the 一部 text on the next step
                        ' goes to 一部入力.
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.構造入力, sValue)

                        sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "構造_一部")
                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.一部入力, sValue)

                        '長期優良認定等に係る住宅の建築等及び維持保全の状況報告書の第四面の工事着手予定年月日を記録
                        Dim order As Integer = -1
                        ' These 長期_依頼者N_第一面に表示 flags are read from the document, not from the
                        ' file. No SetValue in this method writes them, so they hold whatever
                        ' value they have after clearCommon. Slots are tried from 1 to 5 and the
                        ' first set flag wins. Only whether order stays -1 matters below. Example:
                        ' if only slot 3 is set, order is 3 and the two-person keys are used.
                        If True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者1_第一面に表示) Then
                            ' order is 1 when slot 1's flag is set, whatever the other slots hold,
                            ' because the ElseIf chain stops at the first True.
                            order = 1
                        ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者2_第一面に表示) Then
                            order = 2
                        ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者3_第一面に表示) Then
                            order = 3
                        ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者4_第一面に表示) Then
                            order = 4
                        ElseIf True = doc.ApplicationSummary.GetBoolValue(DocumentObjects.DocumentApplicationSummaryKeys.長期_依頼者5_第一面に表示) Then
                            order = 5
                        End If
                        ' The start date is looked up at any depth under the first 確認申請書_建築物
                        ' element, not only inside 第三面, and the first match in document order
                        ' wins. A missing tag reads as an empty string, and TemplateConstruction
                        ' stores that empty string as is.
                        sValue = getXmlContentsByElement(CType(mainNodes.Item(0), XmlElement), "工事着手予定年月日")
                        ' The raw text goes to TemplateConstruction before fpCngYmd runs. An empty
                        ' or malformed date is stored here even though the long-term keys below
                        ' are then skipped.
                        doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_工事着手予定年月日, sValue)

                        ' fpCngYmd takes sValue ByRef and, on success, replaces it with the
                        ' current culture's short date text. The raw yyyyMMdd value has therefore
                        ' already been stored in TemplateConstruction on the line above, while the
                        ' long-term template keys below receive the reformatted text. Swapping
                        ' these two steps would put the reformatted text in both places. When the
                        ' value is not eight characters long or does not parse, no long-term key
                        ' is written and the earlier values stay.
                        If fpCngYmd(sValue) Then
                            ' order -1 means no 長期_依頼者 slot flag was set, and this selects the
                            ' one-person (一名用) keys; any set flag selects the two-person (二名用)
                            ' keys. In both branches IsModifiedLontTerm chooses the 変更依頼書 key over
                            ' the plain 依頼書 key.
                            If order = -1 Then
                                '単数
                                If doc.Properties.IsModifiedLontTerm Then
                                    ' One-person key, used when no 長期 依頼者 slot flag is set and the
                                    ' document is marked as modified.
                                    doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.変更依頼書_一名用_h28_4建築工事着手予定年月日, sValue)
                                Else
                                    ' One-person key for the plain 依頼書, used when
                                    ' IsModifiedLontTerm is False.
                                    doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.依頼書_一名用_h28_4建築工事着手予定年月日, sValue)
                                End If
                            Else
                                '複数
                                If doc.Properties.IsModifiedLontTerm Then
                                    ' Two-person key for the 変更依頼書, used when any slot flag is
                                    ' set.
                                    doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.変更依頼書_二名用_h28_4建築工事着手予定年月日, sValue)
                                Else
                                    doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.依頼書_二名用_h28_4建築工事着手予定年月日, sValue)
                                End If
                            End If
                            '第四面
                            If doc.Properties.LongTermAuthorizationReportStyle = DocumentObjects.LongTermAuthorizationReportStyleKeys.第3項 Then
                                ' Style 第3項 writes the 3項 key. Every other style, not only 第1項 and
                                ' 第2項, writes the 1_2項 key.
                                doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_3項申請用_4_建築工事着手予定年月日, sValue)
                            Else '第1項、第2項
                                ' Every style other than 第3項 lands here, including a style value
                                ' this class does not name.
                                doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事着手予定年月日, sValue)
                            End If
                        End If
                        ' Found the same way as the start date: the first match at any depth under
                        ' the first 確認申請書_建築物.
                        sValue = getXmlContentsByElement(CType(mainNodes.Item(0), XmlElement), "工事完了予定年月日")
                        ' Stored raw before fpCngYmd rewrites sValue, the same order as for the
                        ' start date, so the construction template keeps the file's own text.
                        doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_工事完了予定年月日, sValue)

                        ' The completion date does not depend on order. Only
                        ' LongTermAuthorizationReportStyle selects which 第四面 key receives it.
                        If fpCngYmd(sValue) Then
                            '第四面
                            If doc.Properties.LongTermAuthorizationReportStyle = DocumentObjects.LongTermAuthorizationReportStyleKeys.第3項 Then
                                ' The completion date feeds only the 第四面 keys. Unlike the start
                                ' date, it is not copied into any 依頼書 key.
                                doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_3項申請用_4_建築工事完了予定年月日, sValue)
                            Else '第1項、第2項
                                ' Same style rule as for the start date: 第3項 writes the 3項 key,
                                ' and every other style writes the 1_2項 key.
                                doc.TemplateLongTerm.SetValue(DocumentObjects.DocumentLongTermKeys.第四面_1_2項申請用_5_建築工事完了予定年月日, sValue)
                            End If
                        End If

                        '特定工程工事終了予定年月日
                        sk = rootNode.SelectNodes("//確認申請書_建築物/第三面/特定工程工事終了予定年月日")
                        ' Every matching 特定工程工事終了予定年月日 node anywhere in the document is processed,
                        ' and a later node overwrites the slots written from an earlier one. At
                        ' most seven rows are read, filling 予定年月日1 to 7.
                        For Each selectNode As XmlNode In sk
                            ' The index maps 0 to 予定年月日1 up to 6 to 予定年月日7. Example: a node with
                            ' two rows fills 1 and 2 and leaves 3 to 7 as they were, since
                            ' clearCommon does not touch TemplateConstruction.
                            For i As Integer = 0 To 6
                                Dim detailNode As XmlNode = selectNode.ChildNodes(i)
                                If IsNothing(detailNode) = False Then
                                    ' 回, 年月日 and 検査時期 come from children 1 to 3 by position, so
                                    ' each row needs four child nodes. These dates are stored as
                                    ' read, without fpCngYmd reformatting.
                                    Dim csubjectNames As String = detailNode.ChildNodes(1).InnerText
                                    ' Position 2 holds the date and is stored as text, without
                                    ' passing through fpCngYmd.
                                    Dim csubjectPersonNames As String = detailNode.ChildNodes(2).InnerText
                                    Dim csubjectPersonCodeNames As String = detailNode.ChildNodes(3).InnerText
                                    Select Case i
                                        Case 0
                                            ' Each slot takes three values, 回, 年月日 and 検査時期, from
                                            ' positions 1, 2 and 3 of the same row.
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日1_回, csubjectNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日1_年月日, csubjectPersonNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日1_検査時期, csubjectPersonCodeNames)
                                        Case 1
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日2_回, csubjectNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日2_年月日, csubjectPersonNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日2_検査時期, csubjectPersonCodeNames)
                                        Case 2
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日3_回, csubjectNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日3_年月日, csubjectPersonNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日3_検査時期, csubjectPersonCodeNames)
                                        Case 3
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日4_回, csubjectNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日4_年月日, csubjectPersonNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日4_検査時期, csubjectPersonCodeNames)
                                        Case 4
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日5_回, csubjectNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日5_年月日, csubjectPersonNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日5_検査時期, csubjectPersonCodeNames)
                                        Case 5
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日6_回, csubjectNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日6_年月日, csubjectPersonNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日6_検査時期, csubjectPersonCodeNames)
                                        Case 6
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日7_回, csubjectNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日7_年月日, csubjectPersonNames)
                                            doc.TemplateConstruction.SetValue(DocumentObjects.DocumentConstructionKeys.第三面_予定年月日7_検査時期, csubjectPersonCodeNames)
                                    End Select
                                End If
                            Next i
                        Next
                    End If
                End If

                ' ----------------------------------------------------------------------------------------
                '●●第四面
                ' ----------------------------------------------------------------------------------------
                If Not ngFlg Then
                    ' Without 第四面, 最高の軒の高さ and the floor keys stay as ClearAll left them.
                    sk = CType(mainNodes.Item(0), XmlElement).GetElementsByTagName("第四面")
                    ' The first 第四面 below the first 確認申請書_建築物 is used, the same element canImport
                    ' tested.
                    If sk.Count > 0 Then
                        Dim sk2 As XmlElement = CType(sk.Item(0), XmlElement)

                        ' An empty 第四面 element is skipped in the same way as a missing one.
                        If sk2.ChildNodes.Count > 0 Then


                            '■■■■高さ
                            ' ----------------------------------------------------------------------------------------

                            sk = sk2.GetElementsByTagName("高さ")
                            ' Read from the first 高さ element found at any depth below the first
                            ' 第四面.
                            sValue = getXmlContentsByElement(CType(sk.Item(0), XmlElement), "最高の軒の高さ")
                            ' canImport required a 高さ whenever this 第四面 has children, so
                            ' sk.Item(0) is an element here. Only 最高の軒の高さ is read from it.
                            doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.最高の軒の高さ, sValue)

                            '旧様式は「別紙(3)階数・面積表」以外は「記入欄」を取り込む
                            If doc.Properties.ApplicationDtStyle.Equals(DocumentObjects.ApplicationDtStyle.旧基準) Then

                                '■■■■確認申請書_建築物/第四面/建築物別概要/5 建築物別 概要書の欄）
                                ' ----------------------------------------------------------------------------------------
                                sk = rootNode.SelectNodes("//確認申請書_建築物/第四面/建築物別概要/床面積/階別")
                                ' Floor rows are imported only when ApplicationDtStyle is 旧基準. For
                                ' other styles, 階1 to 階5 and 面積1 to 面積5 stay as ClearAll left
                                ' them.
                                For Each selectNode As XmlNode In sk
                                    ' cnt starts as the number of rows and is turned into the last
                                    ' index just below.
                                    Dim cnt As Integer = selectNode.ChildNodes.Count
                                    ' begMCnt stays -1 when the node has no children. In that case
                                    ' the loop is never entered, because the If below guards it.
                                    Dim begMCnt As Integer = -1
                                    Dim no As Integer = 0
                                    If cnt > 0 Then
                                        ' cnt becomes the index of the last row. begMCnt sits
                                        ' three below it so the window holds four rows, and the
                                        ' clamp that follows keeps a short list from starting
                                        ' below index zero.
                                        cnt -= 1
                                        begMCnt = cnt - 3
                                        If begMCnt < 0 Then
                                            begMCnt = 0
                                        End If

                                        ' Walks at most the last four child rows, from the end
                                        ' backwards. Worked numbers: six rows give cnt 5 and
                                        ' begMCnt 2, so rows 5, 4, 3 and 2 are read and rows 0 and
                                        ' 1 never are. Three rows give cnt 2 and begMCnt -1,
                                        ' clamped to 0, so rows 2, 1 and 0 are read. Because the
                                        ' walk runs backwards, when two rows carry the same floor
                                        ' number the row with the lower index is written last and
                                        ' its area wins.
                                        For i As Integer = cnt To begMCnt Step -1
                                            ' i counts down, so when two rows carry the same floor
                                            ' number, the row nearer the start is written last.
                                            Dim detailNode As XmlNode = selectNode.ChildNodes(i)
                                            If IsNothing(detailNode) = False Then
                                                ' Floor and area come from the fourth and fifth
                                                ' child of the row, by position. Children 0 to 2 are
                                                ' not read. A row with fewer than five child nodes
                                                ' makes ChildNodes return Nothing, and InnerText
                                                ' then throws. Positions count every child node the
                                                ' loaded document keeps, so an extra element inside
                                                ' a row shifts them.
                                                Dim c階 As String = detailNode.ChildNodes(3).InnerText
                                                Dim c床面積 As String = detailNode.ChildNodes(4).InnerText

                                                ' Only floor values "1" to "5" are mapped, each to
                                                ' its own 階 and 面積 pair. Any other value, including
                                                ' an empty string, is read and then dropped. Under
                                                ' Option Compare Text this Select Case also ignores
                                                ' width, so a full-width one matches Case "1".
                                                Select Case c階
                                                    ' Example: rows with floors 1, 2 and 3 each fill
                                                    ' their own pair, while a row whose floor is "6" is
                                                    ' read and then left unused.
                                                    Case "1"
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階1, c階)
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積1, c床面積)
                                                    Case "2"
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階2, c階)
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積2, c床面積)
                                                    Case "3"
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階3, c階)
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積3, c床面積)
                                                    Case "4"
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階4, c階)
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積4, c床面積)
                                                    Case "5"
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.階5, c階)
                                                        doc.Overview.SetValue(DocumentObjects.DocumentOverviewKeys.面積5, c床面積)
                                                End Select

                                                no += 1
                                            End If
                                        Next

                                    End If
                                    ' Leaves after the first 階別 node. When the absolute XPath
                                    ' matches several 階別 nodes anywhere in the document, only the
                                    ' first in document order supplies floor data.
                                    Exit For
                                Next

                            End If
                        End If
                    End If
                End If

            End If

        End Sub

        ''' <summary>
        '''   フォーマット変更（YYYYMMDD形式）
        ''' </summary>
        ''' <param name="sData"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function fpCngYmd(ByRef sData As String) As Boolean
            ' Returns True only when sData held a valid yyyyMMdd value and has been replaced with
            ' its short date form. On False, the string is exactly as it came in.
            fpCngYmd = False

            ' Only a value of exactly eight characters is parsed. Any other length, including an
            ' empty string from a missing tag, returns False at once and leaves sData untouched.
            If sData.Length = 8 Then
                ' The pattern requires four year digits, then two for the month and two for the
                ' day, with no separators. That is why only an eight-character input is tried.
                Dim sFrom As String = "yyyyMMdd"
                ' stoday holds the parsed value only inside the Try. It is not used when parsing
                ' fails.
                Dim stoday As Date
                Try
                    ' With a Nothing provider, the yyyyMMdd pattern is parsed under the current
                    ' culture. An impossible value such as month 13 throws. The empty Catch
                    ' swallows it, and the function returns False with sData unchanged.
                    stoday = DateTime.ParseExact(sData, sFrom, Nothing)
                    ' Writes back through ByRef into the caller's variable, using the current
                    ' culture's short date pattern. The stored text therefore depends on the
                    ' regional settings of the machine that runs the import.
                    sData = stoday.ToShortDateString
                    ' Set only after the ByRef write succeeded. A caller that sees True can
                    ' therefore rely on sData holding the reformatted text.
                    fpCngYmd = True
                Catch ex As Exception
                End Try


            End If
        End Function

    End Class
End Namespace
