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
    End Enum

    ''' <summary>工法コード</summary>
    Public Enum ConstructionMethodKeys As Integer
        None = -1
        戸建て住宅 = 1
        併用住宅 = 2
    End Enum

    ''' <summary>工種コード</summary>
    Public Enum ConstructionTypes As Integer
        ''' <summary>
        ''' clsValueCheck checks RC造 and S造 in one branch and 木造 in another; None skips the check.
        ''' </summary>
        None = -1
        RC造 = 1
        S造 = 2
        木造 = 3
    End Enum

#Region " 仕様書グループ種別指定 "

    ''' <summary> 仕様書グループコード</summary>
    Public Enum DescriptionGroupKeys As Integer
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
        UB詳細図 = 23
        認定書_基準法 = 24
        その他 = 100
        その他2 = 101
        その他3 = 102
    End Enum

#End Region

End Namespace
