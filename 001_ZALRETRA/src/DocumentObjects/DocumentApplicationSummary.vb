' Holds the applicant-summary part of a document as string values addressed by
' DocumentApplicationSummaryKeys, reading and writing them through the base class accessors.
' Person entries are blocks of 19 consecutive keys, and each block starts on a multiple of 20. The
' counting members choose a set of block start keys from the requested page or person type and the
' main window's operation mode. They then count the blocks in which any key holds text other than
' hyphens and blanks. The import member reads company records from an INI-style file and appends
' each one to the root's registered companies with the next free number for its type.
Option Compare Text
Imports ZALRETRA
Imports CommonDataObjects
Imports Belsara.BaseCollections
Imports System.IO
Namespace DocumentObjects
    Public Class DocumentApplicationSummary
        Inherits SimpleDocumentBase
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal document As Document)
            ' The base class receives the owning document; IsEntried later reads values back
            ' through that document's ApplicationSummary.
            MyBase.New(document)
            UseDescription = False
            DisplayItemKey = WorkPageKeys.申請者等の概要
        End Sub
        ''' <summary>
        ''' 対象ページに於ける入力数を得る
        ''' </summary>
        Default Public ReadOnly Property EntryCount(ByVal personPage As PersonPages) As Integer
            Get
                ' Default indexer, so callers can write summary(page) to get the number of filled
                ' person blocks on that page for the current operation mode.
                Return getEntryCount(personPage)
            End Get
        End Property
        ''' <summary>
        ''' 概要書に於いて種別毎の入力数を獲得する
        ''' </summary>
        Public ReadOnly Property EntryCountByType(ByVal personType As PersonTypes) As Integer
            Get
                ' Same count as the indexer, but gathered per person type across the
                ' representative block and the other blocks of that type.
                Return getEntryCountByType(personType)
            End Get
        End Property
        ''' <summary>
        ''' 範囲クリアー処理
        ''' </summary>
        Public Sub RangeClear(ByVal startKey As DocumentApplicationSummaryKeys, ByVal endKey As DocumentApplicationSummaryKeys)
            ' Both bounds are inclusive and the enum loop variable steps by 1 through every
            ' numeric value between them, named or not. If startKey is greater than endKey the
            ' loop body never runs and nothing is cleared.
            For itemKey As DocumentApplicationSummaryKeys = startKey To endKey
                ' Clearing writes an empty string rather than removing the key, so IsEntried
                ' treats the cleared keys as having no data.
                SetValue(itemKey, "")
            Next
        End Sub
        ''' <summary>
        ''' 旧データーインポート
        ''' </summary>
        Public Sub ImportOldVersionData(ByVal _root As Root, ByVal fileName As String)
            ' Each role is read from 30 numbered sections, with suffixes 0 through 29 (for example
            ' "shinseisya0" to "shinseisya29").
            Dim max As Integer = 30
            ' The import runs when the name is empty or the file exists; any other name falls to
            ' the Else branch and imports nothing. The Or operator does not short-circuit, so
            ' File.Exists is also evaluated when the name is empty.
            If fileName = "" Or System.IO.File.Exists(fileName) = True Then
                '申請者
                For index As Integer = 0 To max - 1
                    Dim item As New CommonDataObjects.RegisteredCompany.CompanyStructClass
                    item.Type = CommonDataObjects.RegisteredCompany.ReferenceTypes.申請者
                    ' An Index of 0 marks the entry as unnumbered; AddItem only adds entries with
                    ' Index 0 and replaces it with the next free number for the type.
                    item.Index = 0
                    ' Every field is read with an empty default, so a missing section or key
                    ' leaves that field as an empty string instead of failing.
                    item.会社名カナ = Compatiblility.GetIniString("shinseisya" & index.ToString, "kaisya_kana", "", fileName)
                    item.会社名 = Compatiblility.GetIniString("shinseisya" & index.ToString, "kaisya", "", fileName)
                    item.氏名カナ = Compatiblility.GetIniString("shinseisya" & index.ToString, "name_kana", "", fileName)
                    item.氏名 = Compatiblility.GetIniString("shinseisya" & index.ToString, "name", "", fileName)
                    item.郵便番号 = Compatiblility.GetIniString("shinseisya" & index.ToString, "zip", "", fileName)
                    item.都道府県 = Compatiblility.GetIniString("shinseisya" & index.ToString, "address1", "", fileName)
                    item.市区郡 = Compatiblility.GetIniString("shinseisya" & index.ToString, "address2", "", fileName)
                    item.区町村 = Compatiblility.GetIniString("shinseisya" & index.ToString, "address3", "", fileName)
                    item.番地 = Compatiblility.GetIniString("shinseisya" & index.ToString, "address4", "", fileName)
                    item.電話番号 = Compatiblility.GetIniString("shinseisya" & index.ToString, "tel", "", fileName)
                    ' The company name decides whether a section is imported at all: sections with
                    ' no kaisya value are skipped even if other fields are filled.
                    If (item.会社名.Length > 0) Then
                        AddItem(_root, item)
                    End If
                Next
                '代理者
                For index As Integer = 0 To max - 1
                    Dim item As New CommonDataObjects.RegisteredCompany.CompanyStructClass
                    item.Type = RegisteredCompany.ReferenceTypes.代理者
                    item.Index = 0
                    ' Agent sections use the same key names and field layout as the applicant
                    ' sections, with only the section prefix and Type changed.
                    item.会社名カナ = Compatiblility.GetIniString("dairisya" & index.ToString, "kaisya_kana", "", fileName)
                    item.会社名 = Compatiblility.GetIniString("dairisya" & index.ToString, "kaisya", "", fileName)
                    item.氏名カナ = Compatiblility.GetIniString("dairisya" & index.ToString, "name_kana", "", fileName)
                    item.氏名 = Compatiblility.GetIniString("dairisya" & index.ToString, "name", "", fileName)
                    item.郵便番号 = Compatiblility.GetIniString("dairisya" & index.ToString, "zip", "", fileName)
                    item.都道府県 = Compatiblility.GetIniString("dairisya" & index.ToString, "address1", "", fileName)
                    item.市区郡 = Compatiblility.GetIniString("dairisya" & index.ToString, "address2", "", fileName)
                    item.区町村 = Compatiblility.GetIniString("dairisya" & index.ToString, "address3", "", fileName)
                    item.番地 = Compatiblility.GetIniString("dairisya" & index.ToString, "address4", "", fileName)
                    item.電話番号 = Compatiblility.GetIniString("dairisya" & index.ToString, "tel", "", fileName)
                    If (item.会社名.Length > 0) Then
                        AddItem(_root, item)
                    End If
                Next
                '建築主
                For index As Integer = 0 To max - 1
                    Dim item As New CommonDataObjects.RegisteredCompany.CompanyStructClass
                    item.Type = RegisteredCompany.ReferenceTypes.建築主
                    item.Index = 0
                    ' Building owner sections share the applicant field layout: kana and plain
                    ' company and person names, postal code, four address parts and telephone.
                    item.会社名カナ = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "kaisya_kana", "", fileName)
                    item.会社名 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "kaisya", "", fileName)
                    item.氏名カナ = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "name_kana", "", fileName)
                    item.氏名 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "name", "", fileName)
                    item.郵便番号 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "zip", "", fileName)
                    item.都道府県 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "address1", "", fileName)
                    item.市区郡 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "address2", "", fileName)
                    item.区町村 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "address3", "", fileName)
                    item.番地 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "address4", "", fileName)
                    item.電話番号 = Compatiblility.GetIniString("kenchikunushi" & index.ToString, "tel", "", fileName)
                    If (item.会社名.Length > 0) Then
                        AddItem(_root, item)
                    End If
                Next
                '設計者
                For index As Integer = 0 To max - 1
                    Dim item As New CommonDataObjects.RegisteredCompany.CompanyStructClass
                    item.Type = CommonDataObjects.RegisteredCompany.ReferenceTypes.設計者
                    item.Index = 0
                    ' Designer sections carry no kana fields; instead they read the architect
                    ' qualification, registration and number, and the office qualification,
                    ' registration and number.
                    item.建築士資格 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "lc_class", "", fileName)
                    item.建築士登録 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "lc_reg", "", fileName)
                    item.建築士登録番号 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "lc_no", "", fileName)
                    item.事務所資格 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "kj_class", "", fileName)
                    item.事務所登録 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "kj_reg", "", fileName)
                    item.事務所登録番号 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "kj_no", "", fileName)
                    item.会社名 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "kaisya", "", fileName)
                    item.氏名 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "name", "", fileName)
                    item.郵便番号 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "zip", "", fileName)
                    item.都道府県 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "address1", "", fileName)
                    item.市区郡 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "address2", "", fileName)
                    item.区町村 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "address3", "", fileName)
                    item.番地 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "address4", "", fileName)
                    item.電話番号 = Compatiblility.GetIniString("sekkeisya" & index.ToString, "tel", "", fileName)
                    If (item.会社名.Length > 0) Then
                        AddItem(_root, item)
                    End If
                Next
                '工事監理者
                For index As Integer = 0 To max - 1
                    Dim item As New CommonDataObjects.RegisteredCompany.CompanyStructClass
                    item.Type = CommonDataObjects.RegisteredCompany.ReferenceTypes.工事監理者
                    item.Index = 0
                    ' Supervisor sections use the same key layout as the designer sections, so
                    ' both fill the same qualification and registration fields.
                    item.建築士資格 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "lc_class", "", fileName)
                    item.建築士登録 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "lc_reg", "", fileName)
                    item.建築士登録番号 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "lc_no", "", fileName)
                    item.事務所資格 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "kj_class", "", fileName)
                    item.事務所登録 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "kj_reg", "", fileName)
                    item.事務所登録番号 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "kj_no", "", fileName)
                    item.会社名 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "kaisya", "", fileName)
                    item.氏名 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "name", "", fileName)
                    item.郵便番号 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "zip", "", fileName)
                    item.都道府県 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "address1", "", fileName)
                    item.市区郡 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "address2", "", fileName)
                    item.区町村 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "address3", "", fileName)
                    item.番地 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "address4", "", fileName)
                    item.電話番号 = Compatiblility.GetIniString("koujikanrisya" & index.ToString, "tel", "", fileName)
                    If (item.会社名.Length > 0) Then
                        AddItem(_root, item)
                    End If
                Next
                '工事施工者
                For index As Integer = 0 To max - 1
                    Dim item As New CommonDataObjects.RegisteredCompany.CompanyStructClass
                    item.Type = CommonDataObjects.RegisteredCompany.ReferenceTypes.工事施工者
                    item.Index = 0
                    ' Contractor sections read a permit registration and permit number in place of
                    ' the architect and office qualification fields.
                    item.許可登録 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "perm", "", fileName)
                    item.許可登録番号 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "perm_no", "", fileName)
                    item.会社名 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "kaisya", "", fileName)
                    item.氏名 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "name", "", fileName)
                    item.郵便番号 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "zip", "", fileName)
                    item.都道府県 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "address1", "", fileName)
                    item.市区郡 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "address2", "", fileName)
                    item.区町村 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "address3", "", fileName)
                    item.番地 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "address4", "", fileName)
                    item.電話番号 = Compatiblility.GetIniString("koujisekousya" & index.ToString, "tel", "", fileName)
                    If (item.会社名.Length > 0) Then
                        AddItem(_root, item)
                    End If
                Next
            Else
                '何もしない
            End If
        End Sub
        ''' <summary>
        ''' Appends one company entry to the root's registered company list and numbers it within
        ''' its type. The root's common data is saved on every call whose entry has a company name,
        ''' so an import of N companies saves N times.
        ''' </summary>
        Private Sub AddItem(ByVal _root As Root, ByVal entry As RegisteredCompany.CompanyStructClass)
            With _root.CommonData.RegisteredCompanies
                ' Repeats the caller's company-name check, so an entry without a name is never
                ' added and does not cause a save.
                If (entry.会社名.Length > 0) Then
                    ' Entries that already carry a nonzero Index are not added, but the Save below
                    ' still runs for them.
                    If entry.Index = 0 Then
                        ' The search starts at 1, so the first company of a type gets number 1.
                        Dim index As Integer = 1
                        For Each item As RegisteredCompany In _root.CommonData.RegisteredCompanies
                            '未登録の番号を得る
                            If item.CompanyData.Type = entry.Type Then
                                ' The number ends one above the highest Index already used by the
                                ' same Type, whatever order the list is in. For example, existing
                                ' indexes 3 then 1 give 1 → 4, and 4 stays 4, so the new entry
                                ' gets 4. Other types' numbers are ignored.
                                If index <= item.CompanyData.Index Then
                                    index = item.CompanyData.Index + 1
                                End If
                            End If
                        Next item
                        entry.Index = index
                        ' The new list item shows the company name as its text and keeps the whole
                        ' entry as its data.
                        With .Add()
                            .CompanyData = entry
                            .Text = entry.会社名
                        End With
                    End If
                    _root.CommonData.Save()
                End If
            End With
        End Sub
        ''' <summary>
        ''' 概要登録件数のカウントを行う
        ''' </summary>
        Private Function getEntryCountByType(ByVal personType As PersonTypes) As Integer
            ' Each number is the first key of a 19-key block. Combinations of type and operation
            ' mode not listed below leave the list empty, and the count is then 0.
            Dim entries As List(Of Integer) = New List(Of Integer)
            Select Case personType
                Case PersonTypes.申請者
                    ' For 設計評価 the applicant blocks start at 100 and step by 20 up to 200: one
                    ' representative plus five others, six blocks in all.
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            entries.Add(100)
                            entries.Add(120)
                            entries.Add(140)
                            entries.Add(160)
                            entries.Add(180)
                            entries.Add(200)
                        ' In 建設評価 mode the same six-block pattern lies in a higher key range, 540
                        ' to 640.
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(540)
                            entries.Add(560)
                            entries.Add(580)
                            entries.Add(600)
                            entries.Add(620)
                            entries.Add(640)
                    End Select
                Case PersonTypes.建築主
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            entries.Add(260)
                            entries.Add(280)
                            entries.Add(300)
                            entries.Add(320)
                            entries.Add(340)
                            entries.Add(360)
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(700)
                            entries.Add(720)
                            entries.Add(740)
                            entries.Add(760)
                            entries.Add(780)
                            entries.Add(800)
                    End Select
                Case PersonTypes.設計者
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            entries.Add(400)
                            entries.Add(420)
                            entries.Add(440)
                            entries.Add(460)
                            entries.Add(480)
                            entries.Add(500)
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(840)
                            entries.Add(860)
                            entries.Add(880)
                            entries.Add(900)
                            entries.Add(920)
                            entries.Add(940)
                    End Select
                ' 工事監理者 blocks exist only in 建設評価 mode. In any other mode this type counts as 0.
                Case PersonTypes.工事監理者
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(980)
                            entries.Add(1000)
                            entries.Add(1020)
                            entries.Add(1040)
                            entries.Add(1060)
                            entries.Add(1080)
                    End Select
                ' 工事施工者 blocks also exist only in 建設評価 mode.
                Case PersonTypes.工事施工者
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(1120)
                            entries.Add(1140)
                            entries.Add(1160)
                            entries.Add(1180)
                            entries.Add(1200)
                            entries.Add(1220)
                    End Select
                Case PersonTypes.依頼者
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        ' In 長期優良 mode the 依頼者 blocks skip 1280, which is the single 代理者 block for
                        ' that mode.
                        Case MainWindow.OperationModeKeys.長期優良
                            entries.Add(1260)
                            entries.Add(1300)
                            entries.Add(1320)
                            entries.Add(1340)
                            entries.Add(1360)
                            entries.Add(1380)
                    End Select
                ' An agent has a single block per mode, so this type's count is either 0 or 1.
                Case PersonTypes.代理者
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            entries.Add(240)
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(680)
                        Case MainWindow.OperationModeKeys.長期優良
                            entries.Add(1280)
                    End Select
            End Select
            ' countEntries checks every key and counts the matches, so reversing the list does not
            ' change the result.
            entries.Reverse()
            Return countEntries(entries)
        End Function
        ''' <summary>
        ''' 概要書毎に入力数を通知する
        ''' </summary>
        Private Function getEntryCount(ByVal personPage As PersonPages) As Integer
            Dim entries As List(Of Integer) = New List(Of Integer)
            Select Case personPage
                Case PersonPages.設計_代表
                    ' A page only yields blocks when the operation mode matches it. For example,
                    ' 設計_代表 asked in 建設評価 mode leaves the list empty and returns 0.
                    If Me.Document.Root.MainWindow.OperationMode = MainWindow.OperationModeKeys.設計評価 Then
                        entries.Add(100)
                        entries.Add(240)
                        entries.Add(260)
                        entries.Add(400)
                    End If
                ' In 建設評価 mode the representative page covers six roles: applicant 540, agent 680,
                ' owner 700, designer 840, supervisor 980 and contractor 1120. The result can
                ' therefore be 0 to 6.
                Case PersonPages.建設_代表
                    If Me.Document.Root.MainWindow.OperationMode = MainWindow.OperationModeKeys.建設評価 Then
                        entries.Add(540)
                        entries.Add(680)
                        entries.Add(700)
                        entries.Add(840)

                        entries.Add(980)
                        entries.Add(1120)
                    End If
                ' The 長期優良 representative page has only the 依頼者 block at 1260 and the agent block
                ' at 1280.
                Case PersonPages.長期_代表
                    If Me.Document.Root.MainWindow.OperationMode = MainWindow.OperationModeKeys.長期優良 Then
                        entries.Add(1260)
                        entries.Add(1280)
                    End If
                Case PersonPages.代表以外の申請者
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            entries.Add(120)
                            entries.Add(140)
                            entries.Add(160)
                            entries.Add(180)
                            entries.Add(200)
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(560)
                            entries.Add(580)
                            entries.Add(600)
                            entries.Add(620)
                            entries.Add(640)
                    End Select
                Case PersonPages.代表以外の建築主
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            entries.Add(280)
                            entries.Add(300)
                            entries.Add(320)
                            entries.Add(340)
                            entries.Add(360)
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(720)
                            entries.Add(740)
                            entries.Add(760)
                            entries.Add(780)
                            entries.Add(800)
                    End Select
                Case PersonPages.代表以外の設計者
                    Select Case Me.Document.Root.MainWindow.OperationMode
                        Case MainWindow.OperationModeKeys.設計評価
                            entries.Add(420)
                            entries.Add(440)
                            entries.Add(460)
                            entries.Add(480)
                            entries.Add(500)
                        Case MainWindow.OperationModeKeys.建設評価
                            entries.Add(860)
                            entries.Add(880)
                            entries.Add(900)
                            entries.Add(920)
                            entries.Add(940)
                    End Select
                Case PersonPages.代表以外の工事監理者
                    If Me.Document.Root.MainWindow.OperationMode = MainWindow.OperationModeKeys.建設評価 Then
                        entries.Add(1000)
                        entries.Add(1020)
                        entries.Add(1040)
                        entries.Add(1060)
                        entries.Add(1080)
                    End If
                Case PersonPages.代表以外の工事施工者
                    If Me.Document.Root.MainWindow.OperationMode = MainWindow.OperationModeKeys.建設評価 Then
                        entries.Add(1140)
                        entries.Add(1160)
                        entries.Add(1180)
                        entries.Add(1200)
                        entries.Add(1220)
                    End If
                ' The other 依頼者 blocks start at 1300, after the 1280 agent block, and keep the
                ' 20-key step up to 1380.
                Case PersonPages.代表以外の依頼者
                    If Me.Document.Root.MainWindow.OperationMode = MainWindow.OperationModeKeys.長期優良 Then
                        entries.Add(1300)
                        entries.Add(1320)
                        entries.Add(1340)
                        entries.Add(1360)
                        entries.Add(1380)
                    End If
            End Select
            entries.Reverse()
            Return countEntries(entries)
        End Function
        ''' <summary>
        ''' Counts how many of the given block start keys have data according to IsEntried. Order
        ''' and duplicates are not filtered, so a key listed twice would be counted twice.
        ''' </summary>
        Private Function countEntries(ByVal entries As List(Of Integer)) As Integer
            Dim count As Integer = 0
            For Each key In entries
                If IsEntried(key) Then
                    count += 1
                End If
            Next key
            Return count
        End Function
        ''' <summary>
        ''' キーからその項目の内一項目にでもデーターが有ればTrueを返す
        ''' </summary>
        Public Function IsEntried(ByVal startKey As DocumentApplicationSummaryKeys) As Boolean
            ' Stays False unless some key in the block holds text after hyphens are removed and
            ' the remaining text is trimmed.
            Dim ans As Boolean = False
            ' Enum arithmetic gives an inclusive range of 19 numeric keys, from startKey to
            ' startKey + 18. With blocks 20 apart (for example 100 and 120), the last key checked,
            ' 118, stays below the next block.
            For index As DocumentApplicationSummaryKeys = startKey To startKey + 18
                ' Hyphens are removed before the length test, so a value such as "--" or " - "
                ' counts as empty, while "03-1234" still counts as data. Values are read through
                ' the document's ApplicationSummary, not through Me.
                If _document.ApplicationSummary.GetValue(index).Replace("-", "").Trim.Length > 0 Then
                    ans = True
                    ' Stops at the first key with data, because one such key is enough for the
                    ' block to count.
                    Exit For
                End If
            Next
            Return ans
        End Function
        ''' <summary>
        ''' These wrappers limit the base class accessors to DocumentApplicationSummaryKeys, so
        ''' callers cannot pass keys that belong to another document section. RangeClear, IsEntried
        ''' and the page counts all go through this typed access.
        ''' </summary>
        Public Function GetValue(ByVal key As DocumentApplicationSummaryKeys) As String
            Return MyBase.BaseGetValue(key)
        End Function
        ''' <summary>
        ''' Converting the stored text to a number is left to the base class. The integer result
        ''' depends entirely on how BaseGetIntValue handles empty or non-numeric text.
        ''' </summary>
        Public Function GetIntValue(ByVal key As DocumentApplicationSummaryKeys) As Integer
            Return MyBase.BaseGetIntValue(key)
        End Function
        Public Function GetBoolValue(ByVal key As DocumentApplicationSummaryKeys) As Boolean
            Return MyBase.BaseGetBoolValue(key)
        End Function
        ''' <summary>
        ''' Every write, including the empty strings that RangeClear stores, goes through this
        ''' single call to the base setter.
        ''' </summary>
        Public Sub SetValue(ByVal key As DocumentApplicationSummaryKeys, ByVal value As String)
            MyBase.BaseSetValue(key, value)
        End Sub
    End Class
End Namespace
