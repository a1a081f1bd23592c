' Numbers eight construction methods 1 to 8. The trailing aliases reuse values 2 and 3, so turning
' such a value back into a name may give either spelling.
Namespace Belsara.FixedDataObjects
''' <summary>
''' Constructionを表す列挙型
''' </summary>
Public Enum ConstructionDetailTypeKeys
    ''' <summary>
    ''' -1 marks no method chosen.
    ''' </summary>
    None = -1
    木造_在来工法 = 1
    木造_２Ｘ４ = 2
    木造_プレハブ = 3
    ＲＣ造_一般 = 4
    ＲＣ造_プレハブ = 5
    Ｓ造_一般 = 6
    Ｓ造_プレハブ = 7
    ＳＲＣ造 = 8
    ' 別名 (施工状況報告書の構造シート選択で使う)
    木造_枠組工法 = 木造_２Ｘ４
    木造_木造ツーバイ工法 = 木造_２Ｘ４
    木造_丸太組工法 = 木造_プレハブ
    木造_木造プレハブ工法 = 木造_プレハブ
End Enum
End Namespace
