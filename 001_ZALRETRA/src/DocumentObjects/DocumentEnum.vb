Namespace DocumentObjects

    ''' <summary>申請時セットバック距離区分</summary>
    Public Enum ApplicationDtStyle As Integer
        ''' <summary>
        ''' None = -1 in each enum marks "not selected". The other values are explicit codes, so new
        ''' members must not reuse them.
        ''' </summary>
        None = -1
        旧基準 = 1
        新基準1 = 2
        新基準2 = 3
        新基準3 = 4
        新基準4 = 5
        新基準5 = 6
        新基準6 = 7
        ' 追加 (既存の値は変えない)
        麻酔EMV = 8
        麻酔E = 9
        麻酔EV = 10
        住宅事業者＿建設工事中 = 11
        住宅所有者＿変更設計 = 12
        住宅事業者＿変更設計 = 13
        新基準 = 14
        新基準12 = 15
        新築 = 16
        新築_H28 = 17
        評価基準H25年度版 = 18
        建売 = 19
        中古 = 20
        ''' <summary>
        ''' Every member from 旧基準 = 1 to H30_04_01 = 55 has an explicit value one above the previous
        ''' one, so the codes run 1 to 55 with no gaps, and a new member would take 56.
        ''' </summary>
        Extension = 21
        Existing = 22
        Other = 23
        e_IIc = 24
        e_III = 25
        e_IV = 26
        新基準_告示2464 = 27
        新基準_現行 = 28
        Wood2009 = 29
        Wood2016 = 30
        新基準2013 = 31
        共通基準2013 = 32
        R4_10基準 = 33
        新基準H28_4_1 = 34
        新基準H28_10_1 = 35
        新基準H29_10_1 = 36
        新築_分譲集合住宅 = 37
        新築_賃貸集合住宅 = 38
        新築_給与住宅 = 39
        型式住宅 = 40
        長期プレ申請_型式 = 41
        長期プレ申請_性能 = 42
        ''' <summary>
        ''' Residence through MultiOther take 43 to 46 in the same running sequence. They are
        ''' separate codes, unrelated to ConstructionMethodKeys.
        ''' </summary>
        Residence = 43
        MultiBarn = 44
        MultiOffice = 45
        MultiOther = 46
        新基準2_1 = 47
        新基準2_2 = 48
        省エネルギー_平成28年基準 = 49
        省エネのみ_H28基準 = 50
        劣化対策等級のみ_H28基準 = 51
        断熱のみ_H28基準 = 52
        一次エネルギーのみ_H28基準 = 53
        ''' <summary>
        ''' These are the last two codes, 54 and 55.
        ''' </summary>
        H28_04_01 = 54
        H30_04_01 = 55
    End Enum

    ''' <summary>工法コード</summary>
    Public Enum ConstructionMethodKeys As Integer
        ''' <summary>
        ''' No member has the value 0, which is the default of any enum field. An unset field
        ''' therefore holds 0 and matches neither None nor 戸建て住宅.
        ''' </summary>
        None = -1
        戸建て住宅 = 1
        併用住宅 = 2
        マンション = 3
    End Enum

    ''' <summary>工種コード</summary>
    Public Enum ConstructionTypes As Integer
        ''' <summary>
        ''' clsValueCheck checks RC造 and S造 in one branch and 木造 in another; None skips the check.
        ''' </summary>
        None = -1
        ''' <summary>
        ''' Several aliases below share these values, so a comparison with RC造 (1) or S造 (2) also
        ''' matches those aliases.
        ''' </summary>
        RC造 = 1
        S造 = 2
        木造 = 3
        ' 別名 (GetConstructionType は RC造/S造/木造 を返す)
        RC = RC造
        ''' <summary>
        ''' An alias shares its target's value, so SRC = RC造 = 1 and the two cannot be told apart
        ''' after assignment. ToString on 1 may return any of the names that share it.
        ''' </summary>
        SRC = RC造
        鉄筋コンクリート = RC造
        鉄骨 = S造
        鉄骨造 = S造
        ''' <summary>
        ''' S造_軸組工法 and プレハブ both equal 2, so a Select Case branch on S造 also catches them.
        ''' </summary>
        S造_軸組工法 = S造
        プレハブ = S造
        ''' <summary>
        ''' The 木造 aliases all equal 3. The members after them restart at 4, so 準耐火建築物Ｅ1 is a
        ''' distinct value, not an alias.
        ''' </summary>
        W造 = 木造
        木造軸組 = 木造
        木造軸組工法 = 木造
        木造枠組み壁工法_ツーバイフォー工法_等 = 木造
        ' 追加
        準耐火建築物Ｅ1 = 4
        準耐火建築物Ｅ2 = 5
        その他 = 6
    End Enum

#Region " 仕様書グループ種別指定 "

    ''' <summary> 仕様書グループコード</summary>
    Public Enum DescriptionGroupKeys As Integer
        ''' <summary>
        ''' Each group's value equals its numeric suffix, for example グループ5 = 5. Since 0 is
        ''' undefined, a default field is neither None nor a group.
        ''' </summary>
        None = -1
        グループ1 = 1
        グループ2 = 2
        グループ3 = 3
        グループ4 = 4
        グループ5 = 5
        グループ6 = 6
        グループ7 = 7
        グループ8 = 8
        グループ9 = 9
    End Enum

    ''' <summary>
    ''' Unlike the other enums here, 0 is a real member (仕様書), so an uninitialised field of this
    ''' type reads as 仕様書, not None.
    ''' </summary>
    Public Enum DescriptionItemKeys As Integer
        ''' <summary>
        ''' These codes start at 0 and jump to 100 for the その他 entries.
        ''' </summary>
        None = -1
        仕様書 = 0
        平面図 = 1
        設備図 = 2
        仕上表 = 3
        矩計図 = 4
        認定書 = 5
        配置図 = 6
        基礎伏図 = 7
        構造図 = 8
        建具表 = 9
        計算書 = 10
        建材表 = 11
        躯体天井高一覧表 = 12
        立面図 = 13
        試験成績書 = 14
        伏図等 = 15
        部材リスト = 16
        断面図 = 17
        認定書等 = 18
        調査書 = 19
        温熱係数表 = 20
        断熱範囲図 = 21
        手摺詳細図 = 22
        ''' <summary>
        ''' 認定書_基準法 = 24 ends the contiguous block 0–24. The values 25 to 99 are unused.
        ''' </summary>
        UB詳細図 = 23
        認定書_基準法 = 24
        その他 = 100
        その他2 = 101
        その他3 = 102
        ' 文字列の項目 (WorkPageFormBase.LoadDescription/SaveDescription)
        AdditionalText = 200
        ''' <summary>
        ''' Description1 and Description2 continue the 200 block, which keeps the text items apart
        ''' from the document codes below 200.
        ''' </summary>
        Description1 = 201
        Description2 = 202
    End Enum

#End Region

    ''' <summary>認定依頼者ごとの先頭キー (DocumentApplicationSummaryKeys)</summary>
    Public Enum ClientIdKeys As Integer
        認定依頼者_代表 = DocumentApplicationSummaryKeys.長期_依頼者_会社名カナ
        認定依頼者_1 = DocumentApplicationSummaryKeys.長期_依頼者1_会社名カナ
        認定依頼者_2 = DocumentApplicationSummaryKeys.長期_依頼者2_会社名カナ
        認定依頼者_3 = DocumentApplicationSummaryKeys.長期_依頼者3_会社名カナ
        認定依頼者_4 = DocumentApplicationSummaryKeys.長期_依頼者4_会社名カナ
        認定依頼者_5 = DocumentApplicationSummaryKeys.長期_依頼者5_会社名カナ
        認定依頼者_代理申請者 = DocumentApplicationSummaryKeys.長期_代理者_会社名カナ
    End Enum

    ''' <summary>耐震等級 (等級1_1 の値)</summary>
    Public Enum EarthquakeResistanceTypeKeys As Integer
        耐震等級2 = 2
        耐震等級3 = 3
    End Enum

End Namespace
