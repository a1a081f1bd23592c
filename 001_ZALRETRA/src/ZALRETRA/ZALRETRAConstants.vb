' Holds application-wide constants, enums, shared mutable settings and helper functions. The
' helpers cover Shift_JIS byte lengths, flattening a tree, filtering text for element names, and
' converting between direction, rank, construction and evaluation keys and their display strings.
' Everything here is a module member, so it is shared by the whole program. For example,
' FittingList and the color fields can be reassigned from anywhere. Option Compare Text makes the
' = and Select Case string comparisons in this file case-insensitive textual comparisons, and this
' includes GetDirectionKey.
Option Compare Text

Imports Belsara.FixedDataObjects

Namespace ZALRETRA
''' <summary>定数を定義するモジュール</summary>
Public Module ZALRETRAConstants
    Public Const DocumentUnitStartKey As Integer = 10
    Public Const TrueValue As String = "True"
    Public Const FalseValue As String = "False"

    ''' <summary>文字列置換文字列</summary>
    Public Const ExternalStrReplaceStr As String = "$#"

    ''' <summary>チェックマーク</summary>
    Public Const ReportMarkChecked As String = "■"
    ''' <summary>チェックマーク</summary>
    Public Const ReportMarkUncheck As String = "□"
    Public Const ReportMarkBlank As String = ""
    Public Const ReportMarkEscape As String = "－"


    ''' <summary>基準時点文字列</summary>
    Public Const psKijyun0 As String = "2022年2月19日以前"
    ''' <summary>基準時点文字列</summary>
    Public Const psKijyun1 As String = "2022年2月20日以降"
    ''' <summary>基準時点文字列</summary>
    Public Const psKijyun2 As String = "2022年4月1日以降"
    ''' <summary>基準時点文字列</summary>
    Public Const psKijyun3 As String = "2022年10月1日以降"
    Public Const psKijyun4 As String = "2023年4月1日以降"
    Public Const psKijyun5 As String = "2025年12月1日以降"
    Public Const psKijyun6 As String = "2026年4月1日以降"
    ''' <summary>ランク判定</summary>
    Public Const Rank8 As String = "8"

    ''' <summary>ランク判定</summary>
    Public Const Rank7 As String = "7"

    ''' <summary>ランク判定</summary>
    Public Const Rank6 As String = "6"

    ''' <summary>ランク判定</summary>
    Public Const Rank5 As String = "5"

    ''' <summary>ランク判定</summary>
    Public Const Rank4 As String = "4"

    ''' <summary>ランク判定</summary>
    Public Const Rank3 As String = "3"

    ''' <summary>ランク判定</summary>
    Public Const Rank2 As String = "2"

    ''' <summary>ランク判定</summary>
    Public Const Rank1 As String = "1"

    ''' <summary>評価書エントリー名</summary>
    Public Const ZipEntryName As String = "main"
    ''' <summary>ZIPパスワード</summary>
    Public Const ZipPassword As String = "ZIP_PASSWORD_PLACEHOLDER"

    ''' <summary>グループの最大数</summary>
    Public Const MaxGroupNumber As Integer = 100

    Public Const DescriptionControlNameHeader As String = "_description"
    ''' <summary>日付フォーマット</summary>
    Public Const DateFormatString As String = "yyyy/MM/dd"

    '評価書作成、必要 部品チェック用
    ''' <summary>0000</summary>
    Public Const bits_n As String = "0000"

    ''' <summary>1000</summary>
    Public Const bits_a As String = "1000"

    ''' <summary>0100</summary>
    Public Const bits_b As String = "0100"

    ''' <summary>0010</summary>
    Public Const bits_c As String = "0010"

    ''' <summary>0001</summary>
    Public Const bits_d As String = "0001"
    ''' <summary>財団宛先会社</summary>
    Public Const EvaluatorCompany As String = "日本ＥＲＩ株式会社"
    ''' <summary>財団宛先部店</summary>
    Public Const EvaluatorPerson As String = ""
    ''' <summary>財団宛先</summary>
    Public Const EvaluatorSuffix As String = "　殿"

    ''' <summary>構造種別</summary>
    Public Const ReportTitleOfConstructionWooden As String = "木造軸組・枠組壁工法"
    ''' <summary>構造種別</summary>
    Public Const ReportTitleOfConstructionReinforce As String = "鉄筋コンクリート造等"
    ''' <summary>構造種別</summary>
    Public Const ReportTitleOfConstructionSteel As String = "鉄骨造"

    ''' <summary>建具リスト</summary>
    Private fittings As New List(Of FittingStruct)
    ''' <summary>建具リスト</summary>
    Public Property FittingList() As List(Of FittingStruct)
        Set(ByVal value As List(Of FittingStruct))
            fittings = value
        End Set
        Get
            Return fittings
        End Get
    End Property

    ''' <summary>コントロールの上下の幅</summary>
    Public ReadOnly ControlMargin As Integer = 5
    ''' <summary>標準的なボタン幅</summary>
    Public ReadOnly BasicButtonWidth As Integer = 75
    ''' <summary>標準的なボタン高さ</summary>
    Public ReadOnly BasicButtonHeight As Integer = 23
    ''' <summary>画像ボタン幅</summary>
    Public ReadOnly ImageButtonWidth As Integer = 90
    ''' <summary>画像ボタン高さ</summary>
    Public ReadOnly ImageButtonHeight As Integer = 25
    Public ReadOnly FormMarginLeft As Integer = 10
    Public ReadOnly GridRowHeight As Integer = 23
    Public ReadOnly MaximumGroupCount As Integer = 700
    ''' <summary>ランク選択表示域最大幅</summary>
    Public ReadOnly RankGroupComboBoxMaximumSpan As Integer = 56
    ''' <summary>ランク選択コンボボックスの間隙</summary>
    Public ReadOnly RankGroupComboBoxItemSpace As Integer = 3

    ''' <summary>設計受付番号桁数</summary>
    Public ReadOnly DesignReceiptNumberLength As Integer = 8

    ''' <summary>設計評価申請シーズン</summary>
    Public Enum Season
        設計評価 = 1
        変更設計評価
        建設評価
        変更建設評価
        長期優良住宅
        長期優良住宅変更
        ''' <summary>
        ''' Values continue implicitly from 設計評価 = 1. That makes 長期優良住宅変更 6, Provider_Contract 7 and
        ''' Federation_Construction 12. Inserting a member above renumbers everything after it.
        ''' </summary>
        Provider_Contract
        Provider_Construction
        Limited_Contract
        Limited_Construction
        Federation_Contract
        Federation_Construction
    End Enum
    ''' <summary>長期優良受付番号桁数</summary>
    Public ReadOnly LongTermReceiptNumberLength As Integer = 8


    ''' <summary>申請時に修正が入った場合の色</summary>
    Public RevisionHistoryBackColor_FENLANIX As Color = Color.LightGreen
    ''' <summary>審査者が修正した項目の色</summary>
    Public RevisionHistoryBackColor_Applicant As Color = Color.LightYellow

    ''' <summary>入力不可セルの色</summary>
    Public LockedCellColor As Color = Color.LightCyan
    ''' <summary>通常のセルの色</summary>
    Public StandardCellColor As Color = SystemColors.Control

    ''' <summary>修正時の描画色</summary>
    Public ForeColorModify As Color = Color.Red
    ''' <summary>通常の描画色</summary>
    Public ForeColorNormal As Color = Color.Black

    Public Headline1BackColor As Color = Color.FromArgb(127, 191, 127)
    Public Headline1ForeColor As Color = SystemColors.Window

    Public Headline2BackColor As Color = Color.White
    Public Headline2ForeColor As Color = Color.Green

    ''' <summary>基本ツールバーの背景色</summary>
    Public ReadOnly MainToolStripBackColor As Color = Color.LightGreen

    Public ReadOnly LiquefactionMaxStr030 As Integer = 30
    Public ReadOnly LiquefactionMaxStr084 As Integer = 84
    Public ReadOnly LiquefactionMaxStr088 As Integer = 88
    Public ReadOnly LiquefactionMaxStr094 As Integer = 94
    Public ReadOnly LiquefactionMaxStr150 As Integer = 150
    Public ReadOnly LiquefactionMaxStr200 As Integer = 200
    Public ReadOnly LiquefactionMaxStr300 As Integer = 300

    ''' <summary>バイト数を取得する</summary>
    ''' <param name="stTarget">対象文字列</param>
    ''' <returns>バイト数</returns>
    Public Function LenB(ByVal stTarget As String) As Integer
        ' Counts bytes as they would be encoded in Shift_JIS. For example, "aあ" counts as 1 + 2 =
        ' 3. Passing Nothing throws from GetByteCount.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

    ''' <summary>バイト数を指定して、文字列の前部を切り出す</summary>
    ''' <param name="targetString">元文字列</param>
    ''' <param name="byteLength">文字列長</param>
    ''' <returns>切り出した文字列</returns>
    Public Function ByteCutString(ByVal targetString As String, ByVal byteLength As Integer) As String
        Dim retString As String
        Dim i As Integer

        ' A string already within the limit is returned unchanged.
        If LenB(targetString) > byteLength Then
            ' Grows a prefix one character at a time and returns the longest prefix that still
            ' fits. For example, "あいう" with a limit of 3: "あ" is 2 bytes, "あい" is 4 bytes, so the
            ' result is "あ". A 2-byte character is never split. A negative limit returns an empty
            ' string.
            For i = 0 To targetString.Length - 1
                If LenB(targetString.Substring(0, i + 1)) > byteLength Then
                    retString = targetString.Substring(0, i)
                    Return retString
                End If
            Next
        End If
        retString = targetString
        Return retString
    End Function

    ''' <summary>TreeViewにあるすべてのItemを取得する</summary>
    ''' <param name="nodes">取得元ノード</param>
    ''' <param name="nodeList">Itemリスト</param>
    ''' <param name="onlyTerminal">終端ノード以外を取るかどうかのフラグ</param>
    Public Sub GetAllTreeViewItems(ByVal nodes As TreeNodeCollection, ByVal nodeList As List(Of TreeNode), Optional ByVal onlyTerminal As Boolean = True)
        ' A depth-first walk that appends to the caller's list without clearing it. Leaf nodes are
        ' always added. A parent is added before its children, and only when onlyTerminal is
        ' False.
        For Each node As TreeNode In nodes
            If node.Nodes.Count = 0 Then
                nodeList.Add(node)
            Else
                If onlyTerminal = False Then
                    nodeList.Add(node)
                End If
                GetAllTreeViewItems(node.Nodes, nodeList, onlyTerminal)
            End If
        Next
    End Sub

    ''' <summary>Xml要素名文字列の使用可文字だけに限定する</summary>
    ''' <param name="text">必要な文字列</param>
    ''' <returns>要素名に使用可能な文字列</returns>
    Public Function CheckXmlElementNameText(ByVal text As String) As String
        Dim tmpText As String = ""
        ' Drops every character that appears in the excluded set and keeps the rest in order. For
        ' example, "1階(北)" becomes "階北". An empty input returns an empty string.
        For i As Integer = 0 To text.Length - 1
            Dim t1 As String = text.Substring(i, 1)
            Dim str As String = "0123456789-()、・ ～" '使用不可文字
            If str.IndexOf(t1) < 0 Then
                tmpText += t1
            End If
        Next
        Return tmpText
    End Function

    ''' <summary>方位名を取得する</summary>
    ''' <param name="key">DirectionTypeKey の値</param>
    ''' <returns>該当する方位名または空文字列</returns>
    Public Function GetDirectionName(ByVal key As DirectionTypeKeys) As String
        Dim directionName As String = ""
        ' A key with no case, such as None, returns an empty string. GetDirectionKey reverses this
        ' mapping by calling this function, so the two stay in step.
        Select Case key
            Case DirectionTypeKeys.N
                directionName = "北"
            Case DirectionTypeKeys.E
                directionName = "東"
            Case DirectionTypeKeys.S
                directionName = "南"
            Case DirectionTypeKeys.W
                directionName = "西"
            Case DirectionTypeKeys.H
                directionName = "真上"
        End Select
        Return directionName
    End Function

    ''' <summary>報告書用の構造種別名を取得する</summary>
    ''' <param name="key">構造種別キー</param>
    ''' <returns>構造種別名または空文字列</returns>
    Public Function GetConstructionForReport(ByVal key As ConstructionDetailTypeKeys) As String
        Dim constructionName As String = ""
        ' Only the eight listed detail types get a title. Every other key returns an empty string.
        Select Case key
            Case ConstructionDetailTypeKeys.木造_在来工法, ConstructionDetailTypeKeys.木造_２Ｘ４, ConstructionDetailTypeKeys.木造_プレハブ
                constructionName = ReportTitleOfConstructionWooden
            Case ConstructionDetailTypeKeys.ＲＣ造_一般, ConstructionDetailTypeKeys.ＲＣ造_プレハブ, ConstructionDetailTypeKeys.ＳＲＣ造
                constructionName = ReportTitleOfConstructionReinforce
            Case ConstructionDetailTypeKeys.Ｓ造_一般, ConstructionDetailTypeKeys.Ｓ造_プレハブ
                constructionName = ReportTitleOfConstructionSteel
        End Select
        Return constructionName
    End Function

    ''' <summary>評価項目キーから評価分野キーを取得する</summary>
    ''' <param name="itemKey">評価項目キー</param>
    ''' <returns>評価分野キー</returns>
    Public Function GetAssesItemKey(ByVal itemKey As DocumentObjects.EvaluationItemKeys) As AssessItemKeys
        Dim assessKey As AssessItemKeys = AssessItemKeys.None
        ' The ranges are compared against the integer values of EvaluationItemKeys, so renumbering
        ' that enum changes the result. For example, a key whose value is 10 falls in 8 To 14 and
        ' maps to 火災時の安全. A value that matches no case returns None.
        Select Case CInt(itemKey)
            Case 1 To 7
                assessKey = AssessItemKeys.構造の安定
            Case 8 To 14
                assessKey = AssessItemKeys.火災時の安全
            Case DocumentObjects.EvaluationItemKeys.劣化_3_1
                assessKey = AssessItemKeys.劣化の軽減
            Case 16 To 19
                assessKey = AssessItemKeys.維持管理
            Case 20 To 21
                assessKey = AssessItemKeys.温熱環境
            Case 22 To 24
                assessKey = AssessItemKeys.空気環境
            Case 25 To 26
                assessKey = AssessItemKeys.光視環境
            Case 27 To 31
                assessKey = AssessItemKeys.音環境
            Case DocumentObjects.EvaluationItemKeys.高齢者_9_1
                assessKey = AssessItemKeys.高齢者_専用
            Case DocumentObjects.EvaluationItemKeys.高齢者_9_2
                assessKey = AssessItemKeys.高齢者_共用
            Case DocumentObjects.EvaluationItemKeys.防犯_10_1
                assessKey = AssessItemKeys.防犯
        End Select
        Return assessKey
    End Function

    ''' <summary>方位名から方位キーを取得する</summary>
    ''' <param name="directionName">方位名</param>
    ''' <returns>方位キー</returns>
    Public Function GetDirectionKey(ByVal directionName As String) As DirectionTypeKeys
        Dim directionKey As DirectionTypeKeys = DirectionTypeKeys.None
        ' The case expressions are the names from GetDirectionName. An unknown name, or an empty
        ' string, matches none of them and returns None.
        Select Case directionName
            Case GetDirectionName(DirectionTypeKeys.N)
                directionKey = DirectionTypeKeys.N
            Case GetDirectionName(DirectionTypeKeys.E)
                directionKey = DirectionTypeKeys.E
            Case GetDirectionName(DirectionTypeKeys.S)
                directionKey = DirectionTypeKeys.S
            Case GetDirectionName(DirectionTypeKeys.W)
                directionKey = DirectionTypeKeys.W
            Case GetDirectionName(DirectionTypeKeys.H)
                directionKey = DirectionTypeKeys.H

        End Select
        Return directionKey
    End Function

    ''' <summary>ランク数値からランク名を取得する</summary>
    ''' <param name="rank">ランク数値</param>
    ''' <returns>ランク名</returns>
    Public Function GetRankName(ByVal rank As Rank) As String

        Dim rankname As String = ""

        ' Two members fold into each digit from 6 upward: for example, both イ_1 (7) and 等級7 (17)
        ' give "7". Ranks 9 to 12, 90 to 92 and None return an empty string.
        Select Case rank
            Case Rank.等級1
                rankname = "1"

            Case Rank.等級2
                rankname = "2"

            Case Rank.等級3
                rankname = "3"

            Case Rank.等級4
                rankname = "4"

            Case Rank.等級5
                rankname = "5"

            Case Rank.イ, Rank.等級6
                rankname = "6"

            Case Rank.イ_1, Rank.等級7
                rankname = "7"

            Case Rank.イ_2, Rank.等級8
                rankname = "8"
        End Select

        Return rankname
    End Function

    ''' <summary>採寸方法文字列を得る</summary>
    ''' <param name="method">採寸方法を表す４桁の文字列</param>
    ''' <returns>採寸方法文字列</returns>
    Public Function GetMethodString(ByVal method As String) As String
        Dim txt As String = ""

        ' Mid is 1-based, so positions 1 to 4 map to A to D. A "+" is added only before a letter
        ' that follows an earlier letter. For example, "1010" gives "A+C". Input shorter than four
        ' characters returns an empty string.
        If method.Length >= 4 Then
            txt &= If(txt = "", "", "+")
            txt &= If(Mid(method, 1, 1) = "1", If(txt = "", "", "+") & "A", "")
            txt &= If(Mid(method, 2, 1) = "1", If(txt = "", "", "+") & "B", "")
            txt &= If(Mid(method, 3, 1) = "1", If(txt = "", "", "+") & "C", "")
            txt &= If(Mid(method, 4, 1) = "1", If(txt = "", "", "+") & "D", "")
        End If

        Return txt
    End Function

    ''' <summary>'''置換文字を含有しているか否か</summary>
    ''' <param name="target">対象文字列</param>
    ''' <returns>置換文字を含有しているとき、そのインデックス、</returns>
    Public Function InstrExternalStr(ByVal target As String) As Integer
        Dim retInt As Integer = -1

        ' Returns the index of the first character in the Unicode private use area, U+E000 to
        ' U+F8FF, or -1 if there is none. An empty string returns -1.
        For i As Integer = 0 To target.Length - 1
            Select Case target(i)
                Case ChrW(&HE000) To ChrW(&HF8FF) ' private use area
                    retInt = i
                    Exit For
            End Select
        Next

        Return retInt
    End Function

    ''' <summary>暦用表示書式を返します。</summary>
    ''' <param name="isWareki">和暦のとき true</param>
    ''' <returns>暦用表示書式</returns>
    Public Function CalenderFormatString(ByVal isWareki As Boolean) As String
        Dim txt As String = "yyyy年MM月dd日"
        If isWareki Then
            ' "gg" is the .NET era specifier, and M and d are not zero-padded. Whether an era name
            ' actually appears depends on the calendar of the culture used for formatting.
            txt = "ggyy年M月d日"
        End If
        Return txt
    End Function

    ''' <summary>建具情報構造体</summary>
    Public Structure FittingStruct
        Dim name As String
        Dim width As String
        Dim height As String
    End Structure

    ''' <summary>ランク</summary>
    Public Enum Rank
        ''' <summary>
        ''' 等級6 to 等級8 are numbered 16 to 18 because 6 to 8 are already taken by the イ variants. As
        ''' a result the values are not contiguous beyond 5.
        ''' </summary>
        None = -1
        等級1 = 1
        等級2 = 2
        等級3 = 3
        等級4 = 4
        等級5 = 5
        イ = 6
        イ_1 = 7
        イ_2 = 8
        ロ_1 = 9
        ロ = 10
        免震 = 11
        その他 = 12

        ''' <summary>等級6</summary>
        等級6 = 16

        ''' <summary>等級7</summary>
        等級7 = 17

        ''' <summary>等級8</summary>
        等級8 = 18

        ''' <summary>対象外</summary>
        対象外 = 90

        ''' <summary>該当無し</summary>
        該当なし = 91

        ''' <summary>区域外</summary>
        区域外 = 92

    End Enum

    ''' <summary>採寸方法(建設)</summary>
    Public Enum Method
        ''' <summary>
        ''' The members are bit values, with AB = 3 being A (1) plus B (2).
        ''' </summary>
        None = -1
        A = 1
        B = 2
        AB = 3
        C = 4
        D = 8
    End Enum

    Public Enum DirectionTypeKeys
        ''' <summary>
        ''' None is what GetDirectionKey returns for a name it does not recognise.
        ''' </summary>
        None = -1
        N = 1
        E = 2
        S = 3
        W = 4
        H = 5
    End Enum

    Dim _root As Root = Nothing

End Module
End Namespace
