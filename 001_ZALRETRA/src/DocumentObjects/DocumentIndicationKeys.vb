Namespace DocumentObjects

    ''' <summary>
    ''' 実施表示項目の定数（SAJｾﾙの位置を示す）
    ''' </summary>
    Public Enum DocumentIndicationKeys
        ''' <summary>
        ''' None (-1) lies outside every item code. Unassigned members take the previous value plus
        ''' one, so codes read as group × 10 + item: 2.3 becomes 21 + 2 = 23, and 10.1 is set to
        ''' 101. Inserting a member mid-group shifts every later code in that group. A group with
        ''' more than nine items breaks the pattern, and an eleventh item would equal the next
        ''' group's explicit start.
        ''' </summary>
        None = -1
        ''' <summary>1.1　構造の安定に関すること</summary>
        性能表示項目1_1 = 11
        ''' <summary>1.2　火災時の安全に関すること</summary>
        性能表示項目1_2
        ''' <summary>1.3　劣化の軽減に関すること</summary>
        性能表示項目1_3
        ''' <summary>1.4　維持管理への配慮に関すること</summary>
        性能表示項目1_4
        ''' <summary>1.5　温熱環境に関すること</summary>
        性能表示項目1_5
        ''' <summary>1.6　空気環境に関すること</summary>
        性能表示項目1_6
        ''' <summary>1.7　光・視環境に関すること</summary>
        性能表示項目1_7

        ''' <summary>2.1　高齢者対策等に関すること</summary>
        性能表示項目2_1 = 21
        ''' <summary>2.2　防犯に関すること</summary>
        性能表示項目2_2
        ''' <summary>2.3　空気環境に関すること</summary>
        性能表示項目2_3
        ''' <summary>2.4　音環境に関すること</summary>
        性能表示項目2_4
        ''' <summary>2.5　光・視環境に関すること</summary>
        性能表示項目2_5
        ''' <summary>2.6　熱環境に関すること</summary>
        性能表示項目2_6
        ''' <summary>2.7　防風などに関すること</summary>
        性能表示項目2_7

        性能表示項目3_1 = 31

        ''' <summary>4.1　一次エネルギー消費量に関すること</summary>
        性能表示項目4_1 = 41
        ''' <summary>4.2　断熱等性能等級に関すること</summary>
        性能表示項目4_2
        ''' <summary>4.3　ビル用マルチエアコンのエネルギー消費効率（いわゆる省エネ法基準達成率）</summary>
        性能表示項目4_3
        ''' <summary>4.4　年間熱負荷係数（PAL＊）</summary>
        性能表示項目4_4

        ''' <summary>5.1　劣化対策等級（構造躯体等）に関すること</summary>
        性能表示項目5_1 = 51
        性能表示項目5_2

        ''' <summary>6.1　維持管理対策等級（専用配管）に関すること</summary>
        性能表示項目6_1 = 61
        ''' <summary>6.2　維持管理対策等級（共用排水管）に関すること</summary>
        性能表示項目6_2
        ''' <summary>6.3　維持管理対策等級（更新対策）に関すること</summary>
        性能表示項目6_3

        ''' <summary>7.1　地震に対する構造強度の等級に関すること</summary>
        性能表示項目7_1 = 71
        ''' <summary>7.2　津波に対する高さ方向の避難安全上必要な措置に関すること</summary>
        性能表示項目7_2

        ''' <summary>8.1　換気設備方式</summary>
        性能表示項目8_1 = 81
        ''' <summary>8.2　開口部日射熱取得率</summary>
        性能表示項目8_2
        ''' <summary>8.3　断熱材による断熱</summary>
        性能表示項目8_3
        ''' <summary>8.4　太陽光発電設備に関すること</summary>
        性能表示項目8_4

        ''' <summary>9.1　浸水対策に関すること</summary>
        性能表示項目9_1 = 91
        ''' <summary>9.2　省エネルギー対策に関すること</summary>
        性能表示項目9_2

        ''' <summary>10.1　既存住宅売買瑕疵保険への加入に関すること</summary>
        性能表示項目10_1 = 101

        ''' <summary>長期使用</summary>
        長期使用 = 110

        液状化情報提供する = 200
        液状化情報提供しない = 201

        情報提供_申出書_別添_による = 210
        情報提供_設計評価と同じ = 211
    End Enum

End Namespace
