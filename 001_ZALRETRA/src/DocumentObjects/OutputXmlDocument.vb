' Builds an application XML file from the active document and writes it to a given path. It picks
' one of four builders based on the main window's operation mode and the document's construction
' method. OutputXmlFile clears _saveFailed and may set _isMultipurpose before calling a builder;
' the builders and basicInformation read that flag, and a builder sets _saveFailed when Save
' throws, which becomes OutputXmlFile's Boolean result. Each builder creates a root element whose
' name depends on mode, multipurpose and modified flags, then appends sections through shared
' helpers such as basicInformation and applicantInfoDesign. It then calls ReplaceExternalStr,
' saves, sets the file's attributes to Normal and reports completion in a message box.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml
Imports Belsara.Utilitys
Imports ZALRETRA

Namespace DocumentObjects
    Partial Public Class OutputXmlDocument

#Region "定数"

        ''' <summary>該当なし文字列の設定</summary>
        Protected Const _notApplicable As String = "該当" & vbCrLf & "なし"
        ''' <summary>チェックあり文字列の設定</summary>
        Protected Const _checkedValue As String = "○"
        ''' <summary>チェックなし文字列の設定</summary>
        Protected Const _unCheckedValue As String = "－"

        ''' <summary>外部文字置換文字</summary>
        Protected Const ExternalStrReplaceStr As String = "$#"

#End Region

        ''' <summary>システム情報</summary>
        Protected _root As Root = Nothing

        ''' <summary>ドキュメント情報</summary>
        Protected _document As Document = Nothing

        ''' <summary>複数用途フラグ</summary>
        Private _isMultipurpose As Boolean = False

        ''' <summary>保存失敗フラグ</summary>
        Private _saveFailed As Boolean = False

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="root"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal root As Root)
            ' Keeps the Root so later steps can reach MainWindow for the operation mode and as the
            ' owner of message boxes.
            _root = root
            ' The active document is captured once here, and every builder reads _document.
            ' OutputXmlFile's branch on ConstructionMethod reads _root.ActiveDocument live
            ' instead, so both must refer to the same document when a file is written.
            _document = _root.ActiveDocument
        End Sub

        ''' <summary>
        ''' ファイル出力処理
        ''' </summary>
        ''' <param name="saveFileName">保存するファイル名(フルパス)</param>
        ''' <returns>処理結果</returns>
        ''' <remarks></remarks>
        Public Function OutputXmlFile(ByVal saveFileName As String) As Boolean

            ' Assigning the function name sets the return value without leaving, so every path
            ' that does not reach the final assignment returns False.
            OutputXmlFile = False
            ' Cleared on each call because a builder only ever sets it to True; without this, one
            ' failed save would make every later call on this instance report failure.
            _saveFailed = False

            ' Errors while saving are shown inside the Save methods and do not reach this Catch,
            ' but they leave the result False. Exceptions thrown while building
            ' the document end up here and leave the result False. An operation mode with no
            ' matching Case writes nothing and still returns True.
            Try
                '待機カーソル
                BeginWaitCursor()

                '各運用ごとに処理の振り分け
                Select Case _root.MainWindow.OperationMode
                    ' Design mode is the only mode with two separate builders: detached houses go
                    ' to SaveDocumentIndependent, and every other construction method goes to
                    ' SaveDocumentMultipurpose.
                    Case MainWindow.OperationModeKeys.設計評価
                        ' The comparison uses _root.ActiveDocument, while the builder it chooses
                        ' reads the captured _document.
                        If _root.ActiveDocument.Properties.ConstructionMethod = ConstructionMethodKeys.戸建て住宅 Then
                            SaveDocumentIndependent(saveFileName)
                        Else
                            ' Set before the builder runs because basicInformation, called inside
                            ' it, reads this flag to choose the ken code.
                            _isMultipurpose = True
                            SaveDocumentMultipurpose(saveFileName)
                        End If

                    ' Construction mode uses one builder for both cases; the flag only changes the
                    ' root element name in SaveDocumentBuild and the ken code in basicInformation.
                    Case MainWindow.OperationModeKeys.建設評価
                        '戸建て以外は複数用途と判断する
                        If _root.ActiveDocument.Properties.ConstructionMethod <> ConstructionMethodKeys.戸建て住宅 Then
                            ' In the shown code the flag is only ever assigned True, so a False
                            ' branch here leaves whatever value an earlier call on this instance
                            ' set.
                            _isMultipurpose = True
                        End If

                        ' Must follow the flag assignment above, since SaveDocumentBuild picks its
                        ' root name from _isMultipurpose.
                        SaveDocumentBuild(saveFileName)

                    ' Long-term mode follows the same rule as construction mode, but the flag only
                    ' affects the ken code, because SaveDocumentLongTerm's root name depends only
                    ' on IsModifiedLontTerm.
                    Case MainWindow.OperationModeKeys.長期優良
                        '戸建て以外は複数用途と判断する
                        If _root.ActiveDocument.Properties.ConstructionMethod <> ConstructionMethodKeys.戸建て住宅 Then
                            ' Same rule as in construction mode: only non-detached construction
                            ' methods set the flag.
                            _isMultipurpose = True
                        End If
                        ' Called after the flag is set so basicInformation sees it when it writes
                        ' ken.
                        SaveDocumentLongTerm(saveFileName)
                End Select

                '終了フラグ設定
                OutputXmlFile = Not _saveFailed

            Catch ex As Exception
                ' Shows only the exception message, captioned with the product name; the function
                ' keeps the False set at its start.
                MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Finally
                ' Runs whether the build succeeded, failed inside a builder, or threw, so the wait
                ' cursor started at the top of the Try is always ended.
                EndWaitCursor()
            End Try

        End Function

#Region "保存処理 "

        ''' <summary>
        ''' Xmlファイル生成(木造住宅)
        ''' </summary>
        ''' <param name="filePath">ファイルパス</param>
        ''' <remarks></remarks>
        Protected Sub SaveDocumentIndependent(ByVal filePath As String)

            'ドキュメントを作成
            Dim xmlDocument As XmlDocument = XmlTools.CreateXmlDocument()

            'ルート要素
            Dim rootNode As XmlElement = Nothing

            ' Plain design output uses seino_hyoka_sekkei; when IsModifiedDesign is True the root
            ' becomes seino_hyoka_henkousekkei.
            If _document.Properties.IsModifiedDesign = False Then
                ' The root element must be created before any section helper runs, since every
                ' section is appended beneath it.
                rootNode = xmlDocument.CreateElement("seino_hyoka_sekkei")
            Else
                rootNode = xmlDocument.CreateElement("seino_hyoka_henkousekkei")
            End If
            ' Attaching the root to the document makes it the single document element that the
            ' later Save writes out.
            xmlDocument.AppendChild(rootNode)

            '－－申請情報－－　とする
            Dim sinseiNode As XmlElement = XmlTools.AppendElement(rootNode, "shinsei")

            '基本情報
            basicInformation(sinseiNode)

            '申請者等の概要（設計住宅評価書）
            applicantInfoDesign(sinseiNode)

            '建物概要
            buildingInformation(sinseiNode)

            '住戸等の概要
            unitInformation(sinseiNode, False)

            '情報提供書（設計）
            liquefactionInformationDesign(sinseiNode, False)

            '－－自己評価－－　とする
            Dim jikohyoukaNode = XmlTools.AppendElement(rootNode, "jikohyouka")

            '評価方法基準
            Dim hyoukahouhouNode = XmlTools.AppendElement(jikohyoukaNode, "hyoukahouhou")

            ' Detached houses use the single selfMeasurement, whereas SaveDocumentMultipurpose
            ' calls selfMeasurementBuild and selfMeasurementUnit into the same hyoukahouhou
            ' element.
            selfMeasurement(hyoukahouhouNode)
            '木造住宅の場合、自己評価シートは１シートのみなので、全てのカテゴリを出力
            '構造の安定（耐震）
            selfStruct(jikohyoukaNode)
            '火災時の安全
            selfFire(jikohyoukaNode)
            '劣化の軽減（劣化対策）
            selfDeterioration(jikohyoukaNode)
            '維持管理・更新への配慮（維持管理対策等）
            selfMentenance(jikohyoukaNode, "")
            '温熱環境（温熱環境、エネルギー消費量）
            selfHeat(jikohyoukaNode)
            '空気環境
            selfAir(jikohyoukaNode)
            '光・視環境
            selfLight(jikohyoukaNode)
            '音環境
            selfNoise(jikohyoukaNode)
            '高齢者等配慮対策
            selfElderlyPersons(jikohyoukaNode)
            '防犯に関すること
            selfSecurity(jikohyoukaNode)

            ' Called only after every section has been appended and before Save. The returned
            ' count is used only to extend the completion message.
            Dim replaceStrCount As Integer = ReplaceExternalStr(xmlDocument)     '外部文字の置換

            'ドキュメントを保存
            Dim saveError As System.Exception = Nothing
            ' Save and attribute changes share one Try, so a failure in either one sets
            ' _saveFailed and skips the completion message.
            Try
                ' XmlDocument.Save overwrites an existing file at this path.
                xmlDocument.Save(filePath)

                '読み取り専用属性を解除する
                File.GetAttributes(filePath)
                ' Setting FileAttributes.Normal clears read-only and any other attribute on the
                ' saved file.
                File.SetAttributes(filePath, FileAttributes.Normal)

            Catch ex As System.Exception
                '保存エラー
                MessageBox.Show(_root.MainWindow, ex.ToString(), 0, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' This flag is how a save error reaches OutputXmlFile, because the exception is
                ' handled here and never propagates.
                _saveFailed = True
                ' Leaving here skips the success message, so the user sees only the error dialog.
                Exit Sub
            End Try

            ' saveError is only declared and initialised in this method, so this check passes
            ' whenever the Save block did not exit early.
            If saveError Is Nothing Then
                ' For example, if ReplaceExternalStr returned 3, the message becomes the
                ' completion text followed by 3 and the replacement string quoted with single
                ' quotes.
                Dim msg As String = "XML出力が完了しました。"
                ' With a count of 0 the message is only the completion sentence.
                If replaceStrCount > 0 Then
                    msg = msg & replaceStrCount.ToString() & "文字の外字を'" & ExternalStrReplaceStr & "'に置き換えました。"
                End If

                ' Owned by the main window so the dialog stays in front of it.
                MessageBox.Show(_root.MainWindow, msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        ''' <summary>
        ''' Xmlファイル生成(共同住宅等)
        ''' </summary>
        ''' <param name="filePath">ファイルパス</param>
        ''' <remarks></remarks>
        Protected Sub SaveDocumentMultipurpose(ByVal filePath As String)

            ' Holds the text for each rank element built below; reassigned before every use.
            Dim value As String = ""    'ウラ取り用
            ' Starts at -1, the value this method treats as "not selected" when converting ranks
            ' below.
            Dim intValue As Integer = -1    '数値

            'ドキュメントを作成
            Dim xmlDocument As XmlDocument = XmlTools.CreateXmlDocument()

            'ルート要素
            Dim rootNode As XmlElement = Nothing
            ' Multipurpose roots add heiyou to the name: seino_hyoka_heiyou_sekkei normally, or
            ' seino_hyoka_heiyou_henkousekkei when IsModifiedDesign is True.
            If _document.Properties.IsModifiedDesign = False Then
                rootNode = xmlDocument.CreateElement("seino_hyoka_heiyou_sekkei")
            Else
                rootNode = xmlDocument.CreateElement("seino_hyoka_heiyou_henkousekkei")
            End If
            ' The root must be in the document before the shinsei and jikohyouka sections are
            ' appended under it.
            xmlDocument.AppendChild(rootNode)

            '－－申請情報－－　とする
            Dim sinseiNode As XmlElement = XmlTools.AppendElement(rootNode, "shinsei")

            '基本情報
            basicInformation(sinseiNode)

            '申請者等の概要（設計住宅評価書）
            applicantInfoDesign(sinseiNode)

            '建物概要
            buildingInformation(sinseiNode)

            '住戸等の概要
            unitInformation(sinseiNode, False)

            '情報提供書（設計）
            liquefactionInformationDesign(sinseiNode, False)

            '－－自己評価－－　とする
            Dim jikohyoukaNode = XmlTools.AppendElement(rootNode, "jikohyouka")

            '評価方法基準
            Dim hyoukahouhouNode = XmlTools.AppendElement(jikohyoukaNode, "hyoukahouhou")
            ' Building-level and unit-level measurement are both written into the same
            ' hyoukahouhou element, building first.
            selfMeasurementBuild(hyoukahouhouNode)
            ' Runs after the building-level call, so unit measurement children follow the building
            ' ones in the output.
            selfMeasurementUnit(hyoukahouhouNode)

            '--2014.06.13 自己評価の項目（構造、防犯、高齢）を並び替える-- ここから
            '共同（構造の安定、維持管理・更新への配慮、劣化の軽減、火災時の安全）
            Dim jyuutouNode = XmlTools.AppendElement(jikohyoukaNode, "jyuutou")
            '構造の安定（耐震）
            selfStruct(jyuutouNode)
            '火災時の安全
            selfFire(jyuutouNode)
            '劣化の軽減（劣化対策）
            selfDeterioration(jyuutouNode)
            '維持管理・更新への配慮（維持管理対策等）
            selfMentenance(jyuutouNode, "jyuutou")

            '--2014.06.13 自己評価の項目（構造、防犯、高齢）を並び替える-- ここまで

            '住宅部分（高齢者等配慮対策等（共用部分））
            jyuutouNode = XmlTools.AppendElement(jikohyoukaNode, "jyuko")
            ' From here on jyuutouNode refers to the newly added jyuko element, so every following
            ' append goes under jyuko rather than jyuutou.
            XmlTools.AppendElement(jyuutouNode, "jk_type", "", True)
            ' GetIntValue yields -1 when no rank is set, which the next line turns into empty
            ' text.
            intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_1)
            ' For example, a rank of 3 gives "3" and -1 gives an empty kanchi2-1 element.
            value = If(intValue = -1, "", intValue.ToString()) : XmlTools.AppendElement(jyuutouNode, "kanchi2-1", value, True)

            ' RANK2_2 has an extra mapping that kanchi2-1 does not have: 91 becomes "0".
            intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_2)
            ' Worked cases: 91 gives "0", -1 gives "", and 2 gives "2". The -1 test runs second,
            ' but 91 and -1 cannot both match, so their order does not change the result.
            value = If(intValue = 91, "0", intValue.ToString()) : value = If(intValue = -1, "", value) : XmlTools.AppendElement(jyuutouNode, "RANK2_2", value, True)
            ' Written as a constant, independent of any document value.
            XmlTools.AppendElement(jyuutouNode, "RANK2_3SEL", "1", True)      '複数用途時「1：全居室の開口部」固定
            ' FR_HAIEN and the next element are always written empty in this builder.
            XmlTools.AppendElement(jyuutouNode, "FR_HAIEN", "", True)
            XmlTools.AppendElement(jyuutouNode, "FR_HEIMEN", "", True)
            ' Constant "0", whatever the document holds for this rank.
            XmlTools.AppendElement(jyuutouNode, "RANK2_3", "0", True)         '複数用途時固定に変更（地震後の避難基準）

            '住宅部分（高齢者等配慮対策等）
            selfFireEscape(jyuutouNode)     'その他特例住宅（火災時の安全）
            '---2014.10.16
            '現状ロジックは等級2-7できません。のとき"1"と出力、等級２-6の設定はできません。 が選択されたときに"0"出力のロジックになっているが、
            '複数用途でモジュールの確認によると、２－７について現状ロジックは上記に加えて、「3」をセットしたときには出力しないのだが、
            '共同住宅の場合、最高ランクは「３」なので、このロジックだと評価１がセットされない仕様になってしまう。
            '複数用途の場合はロジックを変更して、2-7についてできません。がセットされた時に評価「0」を出力するよう仕様変更をお願いします。

            intValue = _document.Mearsurement.GetIntValue(DocumentMeasurementKeys.等級2_7)
            ' The same 91-to-"0" mapping as RANK2_2; for example, a stored 3 is written as "3".
            value = If(intValue = 91, "0", intValue.ToString())
            ' Runs after the 91 mapping; -1 can never equal 91, so an unset rank always ends as
            ' empty text.
            value = If(intValue = -1, "", value)    '未選択の場合
            ' Appended after selfFireEscape's output so RANK2_7 follows the fire-escape elements
            ' inside jyuko.
            XmlTools.AppendElement(jyuutouNode, "RANK2_7", value, True)


            '2014.06.13 自己評価の項目（構造、防犯、高齢）を並び替える
            '高齢者等配慮対策等（共同）
            selfMentenance(jyuutouNode, "jyuko")        'その他特例住宅（維持管理・更新への配慮共用部分）
            ' The heat, air and light sections reuse the same helpers as the detached-house
            ' builder, but they are written under jyuko here.
            selfHeat(jyuutouNode)
            selfAir(jyuutouNode)
            selfLight(jyuutouNode)
            ' Sound, elderly and security use unit-specific helpers rather than selfNoise,
            ' selfElderlyPersons and selfSecurity, which SaveDocumentIndependent calls.
            selfUnitSound(jyuutouNode)
            selfUnitOld(jyuutouNode)
            selfUnitSecurity(jyuutouNode)

            ' Runs only after every section is built and before Save; the count feeds the
            ' completion message.
            Dim replaceStrCount As Integer = ReplaceExternalStr(xmlDocument)     '外部文字の置換

            'ドキュメントを保存
            Dim saveError As System.Exception = Nothing
            ' A failure in either the save or the attribute change is handled the same way.
            Try
                xmlDocument.Save(filePath)

                '読み取り専用属性を解除する
                File.GetAttributes(filePath)
                ' Clears read-only and any other attribute on the newly written file.
                File.SetAttributes(filePath, FileAttributes.Normal)
            Catch ex As System.Exception
                '保存エラー
                MessageBox.Show(_root.MainWindow, ex.ToString(), 0, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Lets OutputXmlFile return False even though the exception is handled here.
                _saveFailed = True
                ' Skips the completion message after a failed save.
                Exit Sub
            End Try

            ' saveError stays Nothing in this method, so reaching this line means the save block
            ' completed.
            If saveError Is Nothing Then
                Dim msg As String = "XML出力が完了しました。"
                ' Only a positive count adds the replacement note to the message.
                If replaceStrCount > 0 Then
                    msg = msg & replaceStrCount.ToString() & "文字の外字を'" & ExternalStrReplaceStr & "'に置き換えました。"
                End If

                ' Shown with the main window as owner and the product name as caption.
                MessageBox.Show(_root.MainWindow, msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        ''' <summary>
        ''' Xmlファイル生成(建設 性能向上計画認定用資料作成支援ソフト)
        ''' </summary>
        ''' <param name="filePath">ファイルパス</param>
        ''' <remarks></remarks>
        Protected Sub SaveDocumentBuild(ByVal filePath As String)

            'ドキュメントを作成
            Dim xmlDocument As XmlDocument = XmlTools.CreateXmlDocument()

            'ルート要素
            Dim rootNode As XmlElement = Nothing
            ' Two flags give four roots. For example, multipurpose with IsModifiedConstruction
            ' True gives seino_hyoka_heiyou_henkoukensetsu, and non-multipurpose with it False
            ' gives seino_hyoka_kensetsu.
            If _isMultipurpose = False Then
                ' Construction mode checks IsModifiedConstruction, not IsModifiedDesign, to choose
                ' the henkou prefix.
                If _document.Properties.IsModifiedConstruction = False Then
                    rootNode = xmlDocument.CreateElement("seino_hyoka_kensetsu")
                Else
                    rootNode = xmlDocument.CreateElement("seino_hyoka_henkoukensetsu")
                End If
            Else
                ' The multipurpose branch uses the same modified test, adding heiyou to the name.
                If _document.Properties.IsModifiedConstruction = False Then
                    rootNode = xmlDocument.CreateElement("seino_hyoka_heiyou_kensetsu")
                Else
                    rootNode = xmlDocument.CreateElement("seino_hyoka_heiyou_henkoukensetsu")
                End If
            End If
            ' Appended before the shinsei section so all sections sit under this root.
            xmlDocument.AppendChild(rootNode)

            '－－申請情報－－　とする
            Dim sinseiNode As XmlElement = XmlTools.AppendElement(rootNode, "shinsei")

            '基本情報
            basicInformation(sinseiNode)

            '申請者等の概要（建設住宅性能評価書）
            applicantInfoConstruction(sinseiNode, False)

            '建物概要（建設住宅性能評価書）
            constructionInformation(sinseiNode, False)

            '住戸等の概要（建設住宅評価書）
            unitInformation(sinseiNode, False)

            '情報提供書（設計住宅性能評価書）
            If _document.IndicationConstruction.GetValue(DocumentIndicationKeys.情報提供_設計評価と同じ) = "1" Then
                ' Chosen when the 設計評価と同じ value is exactly "1"; any other value, including empty,
                ' uses the construction version below.
                liquefactionInformationDesign(sinseiNode, False)
            Else
                ' The construction-specific information section is used whenever the document does
                ' not mark it as identical to the design version.
                liquefactionInformationConstruction(sinseiNode, False)
            End If

            ' Construction output has no jikohyouka section; replacement runs on the shinsei
            ' content only, just before Save.
            Dim replaceStrCount As Integer = ReplaceExternalStr(xmlDocument)     '外部文字の置換

            'ドキュメントを保存
            Dim saveError As System.Exception = Nothing
            ' The same save and error handling as the other builders.
            Try
                xmlDocument.Save(filePath)

                '読み取り専用属性を解除する
                File.GetAttributes(filePath)
                ' Clears read-only and any other attribute so the file can be overwritten or
                ' edited later.
                File.SetAttributes(filePath, FileAttributes.Normal)
            Catch ex As System.Exception
                '保存エラー
                MessageBox.Show(_root.MainWindow, ex.ToString(), 0, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Reported back to OutputXmlFile through the shared flag.
                _saveFailed = True
                ' Leaves without the completion message.
                Exit Sub
            End Try

            ' Always true when reached, since saveError is never assigned in this method.
            If saveError Is Nothing Then
                ' The completion text is extended only when characters were replaced.
                Dim msg As String = "XML出力が完了しました。"
                If replaceStrCount > 0 Then
                    msg = msg & replaceStrCount.ToString() & "文字の外字を'" & ExternalStrReplaceStr & "'に置き換えました。"
                End If

                ' Final user notification for a successful construction export.
                MessageBox.Show(_root.MainWindow, msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        ''' <summary>
        ''' Xmlファイル生成(長期優良部用)
        ''' </summary>
        ''' <param name="filePath">ファイルパス</param>
        ''' <remarks></remarks>
        Protected Sub SaveDocumentLongTerm(ByVal filePath As String)

            'ドキュメントを作成
            Dim xmlDocument As XmlDocument = XmlTools.CreateXmlDocument()

            'ルート要素
            Dim rootNode As XmlElement = Nothing
            ' Long-term roots depend only on IsModifiedLontTerm: gijyutu_shinsa normally,
            ' henkou_gijyutu_shinsa when it is True; _isMultipurpose does not affect the name.
            If _document.Properties.IsModifiedLontTerm = False Then
                ' Unlike the other builders, there is no shinsei wrapper, and the sections are
                ' added directly under this root.
                rootNode = xmlDocument.CreateElement("gijyutu_shinsa")
            Else
                rootNode = xmlDocument.CreateElement("henkou_gijyutu_shinsa")
            End If
            ' basicInformation is therefore given the root itself, so basic_info becomes a direct
            ' child of the root in long-term output.
            xmlDocument.AppendChild(rootNode)

            '基本情報
            basicInformation(rootNode)

            '審査依頼書情報
            '2016,4,1変更
            If _document.Properties.IsOnAndAfterH28_0401 = True Then

                'h28,4,1対応
                writtenRequestInformation_h28_4(rootNode)

            Else
                '２０１６，４，１以前適用分
                writtenRequestInformation(rootNode)

            End If
            '審査申請者情報
            certificationApplicantInformation(rootNode)

            ' Runs after the request and applicant sections are complete and before Save.
            Dim replaceStrCount As Integer = ReplaceExternalStr(xmlDocument)     '外部文字の置換

            'ドキュメントを保存
            Dim saveError As System.Exception = Nothing
            ' The same save and error handling as the other builders.
            Try
                ' Overwrites any existing file at filePath.
                xmlDocument.Save(filePath)

                '読み取り専用属性を解除する
                File.GetAttributes(filePath)
                ' Sets the saved file's attributes to Normal.
                File.SetAttributes(filePath, FileAttributes.Normal)
            Catch ex As System.Exception
                '保存エラー
                MessageBox.Show(_root.MainWindow, ex.ToString(), 0, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Tells OutputXmlFile that the save failed.
                _saveFailed = True
                ' Skips the completion message after an error.
                Exit Sub
            End Try

            ' saveError stays Nothing here, so this branch runs whenever the save succeeded.
            If saveError Is Nothing Then
                Dim msg As String = "XML出力が完了しました。"
                ' Appends the replacement note only for a positive count.
                If replaceStrCount > 0 Then
                    msg = msg & replaceStrCount.ToString() & "文字の外字を'" & ExternalStrReplaceStr & "'に置き換えました。"
                End If

                ' Completion dialog for the long-term export.
                MessageBox.Show(_root.MainWindow, msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

#End Region

#Region "設計-申請IDの出力"

        ''' <summary>
        ''' 設計-申請IDの出力
        ''' </summary>
        ''' <param name="sinseiNode"></param>
        ''' <remarks></remarks>
        Private Sub basicInformation(ByVal sinseiNode As XmlElement)
            ' Holds the element name for the application date, chosen below by mode.
            Dim ShinseiDt As String = ""
            ' Reused for two codes: first the ken value, then the gyomu value.
            Dim ken As String = ""

            ' Every builder calls this method first, so basic_info is the first child of its
            ' parent.
            Dim basicInfoNode As XmlElement = XmlTools.AppendElement(sinseiNode, "basic_info")
            XmlTools.AppendElement(basicInfoNode, "application_id", _document.BasicInfo.application_id, True)
            XmlTools.AppendElement(basicInfoNode, "branch_id", _document.BasicInfo.branch_id, True)
            XmlTools.AppendElement(basicInfoNode, "application_file_id", _document.BasicInfo.application_file_id, True)
            XmlTools.AppendElement(basicInfoNode, "user_id", _document.BasicInfo.user_id, True)
            ' Version comes from the running application, not from the document, and is written
            ' without the extra True argument.
            XmlTools.AppendElement(basicInfoNode, "Ver", Application.ProductVersion)
            ' The design receipt number is written in every mode, including construction and
            ' long-term.
            XmlTools.AppendElement(basicInfoNode, "uketsuke_no", _document.Properties.DesignReceiptNumber, True)

            '2014/12/03 タスク）454 設定が逆　ken 申請コード（複数=2、戸建=1）になる　タグ自体も申請コードにする　チェック済み
            Select Case _root.MainWindow.OperationMode
                ' In design and construction modes, non-multipurpose gives "2" and multipurpose
                ' gives "1"; for example, a detached house in construction mode writes ken "2".
                Case MainWindow.OperationModeKeys.設計評価,
                    MainWindow.OperationModeKeys.建設評価
                    ' Reads the flag that OutputXmlFile set before calling the builder.
                    If _isMultipurpose = False Then
                        ken = "2"
                    Else
                        ken = "1"
                    End If

                ' Long-term mode uses the opposite mapping: non-multipurpose gives "1" and
                ' multipurpose gives "2".
                Case MainWindow.OperationModeKeys.長期優良
                    If _isMultipurpose = False Then
                        ken = "1"
                    Else
                        ken = "2"
                    End If

            End Select
            ' If the mode matches none of the cases, ken stays "" and an empty ken element is
            ' written.
            XmlTools.AppendElement(basicInfoNode, "ken", ken, True)


            '2014/12/03 タスク）454 設定が逆　gyomu業務区分　タグ自体も業務区分にする　チェック済み
            '0はなし
            '1:設計
            '2:建設
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    ' With Option Strict Off, the Integer 1 is converted to the String "1" when
                    ' assigned to ken.
                    ken = 1
                Case MainWindow.OperationModeKeys.建設評価
                    ken = 2
                Case MainWindow.OperationModeKeys.長期優良
                    ken = 0
            End Select
            ' Written without the extra True argument that most other calls pass.
            XmlTools.AppendElement(basicInfoNode, "gyomu", ken)

            ' Defaults to 0, so unmodified documents and unknown modes write uke_cnt as "0".
            Dim uke_cnt As Integer = 0
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    ' The alteration count is read only when the document is marked modified for
                    ' the current mode.
                    If _document.Properties.IsModifiedDesign Then
                        ' Each mode reads its own alteration key, so a design count never appears
                        ' in construction output.
                        uke_cnt = _document.Alteration.GetIntValue(DocumentAlterationKeys.設計_回数)
                    End If
                Case MainWindow.OperationModeKeys.建設評価
                    If _document.Properties.IsModifiedConstruction Then
                        uke_cnt = _document.Alteration.GetIntValue(DocumentAlterationKeys.建設_回数)
                    End If
                Case MainWindow.OperationModeKeys.長期優良
                    If _document.Properties.IsModifiedLontTerm Then
                        uke_cnt = _document.Alteration.GetIntValue(DocumentAlterationKeys.長期_回数)
                    End If
            End Select
            ' For example, modified construction with a 建設_回数 of 2 writes "2"; unmodified
            ' construction writes "0".
            XmlTools.AppendElement(basicInfoNode, "uke_cnt", uke_cnt.ToString())
            '2014/12/03 タスク）454 設定が逆　基本情報部のタグ名をハードコードする　チェック済み
            If _root.MainWindow.OperationMode <> MainWindow.OperationModeKeys.長期優良 Then
                ' Design and construction modes name the date element shinsei_dt.
                ShinseiDt = "shinsei_dt"
            Else
                ' Only long-term mode uses moushikomi as the date element name.
                ShinseiDt = "moushikomi"
            End If

            ' Each mode writes its own date property under the name chosen above; an unmatched
            ' mode writes no date element.
            Select Case _root.MainWindow.OperationMode
                Case MainWindow.OperationModeKeys.設計評価
                    XmlTools.AppendElement(basicInfoNode, ShinseiDt, _document.Properties.ApplyDateDesign)
                Case MainWindow.OperationModeKeys.建設評価
                    XmlTools.AppendElement(basicInfoNode, ShinseiDt, _document.Properties.ApplyDateConstruction)
                Case MainWindow.OperationModeKeys.長期優良
                    XmlTools.AppendElement(basicInfoNode, ShinseiDt, _document.Properties.ApplyDateLongTerm)
            End Select

            ' The subject name is written last in basic_info, after the date element.
            XmlTools.AppendElement(basicInfoNode, "t_name", _document.Properties.SubjectName, True)
        End Sub

#End Region

#Region "1.申請者等の概要(木造住宅)"

        ''' <summary>
        ''' 申請者等の概要(木造住宅)
        ''' </summary>
        ''' <param name="sinseiNode"></param>
        ''' <remarks></remarks>
        Private Sub applicantInfoDesign(ByVal sinseiNode As XmlElement, Optional ByVal changeFlag As Boolean = False)

            ' Every party section below is appended under this shinsei_gaiyou element in a fixed
            ' order.
            Dim ShinseiGaiyouNode As XmlElement = XmlTools.AppendElement(sinseiNode, "shinsei_gaiyou")

            '[申請者]
            Dim shinseisyaNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "shinseisya")
            ' The main applicant gets no title attribute, unlike each co-applicant and every other
            ' party.
            addInfoStandard(shinseisyaNode, 100)
            Dim fukushinseisyaNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_1")
            XmlTools.AppendAttribute(fukushinseisyaNode, "title", "申請者①")
            ' The numeric argument rises by 20 for each successive party: 100 for the main
            ' applicant, then 120 to 200 for co-applicants ① to ⑤.
            addInfoStandard(fukushinseisyaNode, 120)
            fukushinseisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_2")
            XmlTools.AppendAttribute(fukushinseisyaNode, "title", "申請者②")
            addInfoStandard(fukushinseisyaNode, 140)
            fukushinseisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_3")
            XmlTools.AppendAttribute(fukushinseisyaNode, "title", "申請者③")
            addInfoStandard(fukushinseisyaNode, 160)
            fukushinseisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_4")
            XmlTools.AppendAttribute(fukushinseisyaNode, "title", "申請者④")
            addInfoStandard(fukushinseisyaNode, 180)
            fukushinseisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_5")
            XmlTools.AppendAttribute(fukushinseisyaNode, "title", "申請者⑤")
            addInfoStandard(fukushinseisyaNode, 200)
            '共同用　追加　2014/03/04
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_etc1", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等1), True)
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_etc2", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等2), True)
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_shinseisya_etc3", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_申請者_その他必要な事項等3), True)

            '[代理者の情報][建築主の情報][設計者の情報]

            Dim dairisyaNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "dairisya")
            ' The agent follows the same pattern with 240; the value 220 is not used between the
            ' applicant and agent groups.
            XmlTools.AppendAttribute(dairisyaNode, "title", "代理者")
            ' The agent uses addInfoStandard, like applicants and building owners.
            addInfoStandard(dairisyaNode, 240)

            Dim kenchikunushiNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "kenchikunushi")
            XmlTools.AppendAttribute(kenchikunushiNode, "title", "建築主")
            ' The building owner starts at 260, and its five co-owners continue at 280 to 360 in
            ' steps of 20.
            addInfoStandard(kenchikunushiNode, 260)
            Dim fukukenchikunushiNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_1")
            XmlTools.AppendAttribute(fukukenchikunushiNode, "title", "建築主①")
            addInfoStandard(fukukenchikunushiNode, 280)
            fukukenchikunushiNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_2")
            XmlTools.AppendAttribute(fukukenchikunushiNode, "title", "建築主②")
            addInfoStandard(fukukenchikunushiNode, 300)
            fukukenchikunushiNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_3")
            XmlTools.AppendAttribute(fukukenchikunushiNode, "title", "建築主③")
            addInfoStandard(fukukenchikunushiNode, 320)
            fukukenchikunushiNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_4")
            XmlTools.AppendAttribute(fukukenchikunushiNode, "title", "建築主④")
            addInfoStandard(fukukenchikunushiNode, 340)
            fukukenchikunushiNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_5")
            XmlTools.AppendAttribute(fukukenchikunushiNode, "title", "建築主⑤")
            addInfoStandard(fukukenchikunushiNode, 360)
            '共同用　追加　2014/03/04
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_etc1", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等1), True)
            ' Second of the three extra building-owner lines.
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_etc2", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等2), True)
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_kenchikunushi_etc3", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_建築主_その他必要な事項等3), True)

            ' Designers use addInfoDesigner rather than addInfoStandard.
            Dim sekkeisyaNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "sekkeisya")
            XmlTools.AppendAttribute(sekkeisyaNode, "title", "設計者")
            ' The main designer uses 400; co-designers ① to ⑤ use 420 to 500 in steps of 20.
            addInfoDesigner(sekkeisyaNode, 400)
            Dim fukusekkeisyaNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_1")
            XmlTools.AppendAttribute(fukusekkeisyaNode, "title", "設計者①")
            addInfoDesigner(fukusekkeisyaNode, 420)
            fukusekkeisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_2")
            XmlTools.AppendAttribute(fukusekkeisyaNode, "title", "設計者②")
            addInfoDesigner(fukusekkeisyaNode, 440)
            fukusekkeisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_3")
            XmlTools.AppendAttribute(fukusekkeisyaNode, "title", "設計者③")
            addInfoDesigner(fukusekkeisyaNode, 460)
            fukusekkeisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_4")
            XmlTools.AppendAttribute(fukusekkeisyaNode, "title", "設計者④")
            addInfoDesigner(fukusekkeisyaNode, 480)
            fukusekkeisyaNode = XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_5")
            XmlTools.AppendAttribute(fukusekkeisyaNode, "title", "設計者⑤")
            addInfoDesigner(fukusekkeisyaNode, 500)
            '共同用　追加　2014/03/04
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_etc1", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等1), True)
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_etc2", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等2), True)
            XmlTools.AppendElement(ShinseiGaiyouNode, "fuku_sekkeisya_etc3", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_設計者_その他必要な事項等3), True)

            '[本申請書分]
            Dim hyoukaSelNode As XmlElement = XmlTools.AppendElement(ShinseiGaiyouNode, "hyouka_sel")
            ' The account section for this application is filled by addInfoAccountDesign under
            ' hyouka_sel.
            addInfoAccountDesign(hyoukaSelNode)

            '共同用　追加　2014/03/04
            XmlTools.AppendElement(ShinseiGaiyouNode, "etc1", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考1), True)
            XmlTools.AppendElement(ShinseiGaiyouNode, "etc2", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考2), True)
            XmlTools.AppendElement(ShinseiGaiyouNode, "etc3", _document.ApplicationSummary.GetValue(DocumentApplicationSummaryKeys.設計_備考3), True)

            ' The henkou change-summary lines are written only for modified design documents.
            If _document.Properties.IsModifiedDesign = True Then
                '共同用　追加　2014/03/04
                Dim CheckOnNo As Integer = -1
                ' The first True flag from applicant 1 to applicant 5 wins; later flags are not
                ' checked once one matches.
                If True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者1_第一面に表示) Then
                    CheckOnNo = 1
                ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者2_第一面に表示) Then
                    CheckOnNo = 2
                ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者3_第一面に表示) Then
                    CheckOnNo = 3
                ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者4_第一面に表示) Then
                    CheckOnNo = 4
                ElseIf True = _document.ApplicationSummary.GetBoolValue(DocumentApplicationSummaryKeys.設計_申請者5_第一面に表示) Then
                    CheckOnNo = 5
                End If

                ' For example, applicant 3 flagged gives CheckOnNo 3 and the 二名 lines; no flag set
                ' keeps -1 and uses the 一名 lines. Only the -1 test matters, not which applicant
                ' matched.
                If CheckOnNo = -1 Then
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou1", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_変更の概要1行目), True)
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou2", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_変更の概要2行目), True)
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou3", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_変更の概要3行目), True)
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou4", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面一名_変更の概要4行目), True)
                Else
                    ' Any applicant flagged for the first page switches all four lines to the 二名
                    ' template keys.
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou1", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_変更の概要1行目), True)
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou2", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_変更の概要2行目), True)
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou3", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_変更の概要3行目), True)
                    XmlTools.AppendElement(ShinseiGaiyouNode, "henkou4", _document.TemplateDesign.GetValue(DocumentDesignKeys.変更_第一面二名_変更の概要4行目), True)
                End If
            End If

        End Sub

#End Region

    End Class
End Namespace
