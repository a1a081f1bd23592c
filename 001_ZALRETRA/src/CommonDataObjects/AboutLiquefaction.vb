' Holds the liquefaction-information records of the common data. Each AboutLiquefaction item
' carries one DataStructClass with a group key, a data key, a 1-based index and a text value, and
' writes these as four XML attributes beside its base data. AboutLiquefactionCollection keeps the
' items, and SetDefaultData fills it with preset candidate texts, one block per pair of group key
' and data key. addItems pads each block with empty records up to MaxIndexOfRecord, so even a pair
' with few presets has slots numbered 1 to 20. The two enums supply the numbers stored in GroupKey
' and DataKey.
Option Explicit On

Imports Belsara.BaseCollections
Imports System.Xml
Imports Belsara.Utilitys

Namespace CommonDataObjects
    Public Class AboutLiquefaction
        Inherits DataCountKeyObjectItemBase(Of AboutLiquefactionCollection, AboutLiquefaction)

        ''' <summary>
        ''' Members are converted to Integer when stored in DataKey, so saved XML holds these
        ''' numbers, and renumbering a member changes which member a saved number maps to.
        ''' </summary>
        Public Enum LiquefactionDataKey
            None = 0
            SheetBase = 7000000

            液状化マップ_液状化に関する表記 = 7010003
            液状化マップ_備考n出典 = 7010006
            液状化履歴に関する情報_備考n出典 = 7010017
            地形分類_該当する地形n名称 = 7010023
            地形分類_備考n出典 = 7010026
            その他土地利用履歴に関する資料_旧土地利用その他 = 7010037
            その他土地利用履歴に関する資料_備考n出典 = 7010040
            敷地の地盤調査の記録_地盤調査_方法 = 7010053
            敷地の地盤調査の記録_地盤調査_仕様 = 7010054
            敷地の地盤調査の記録_備考 = 7010057
            地下水位の情報_地下水位 = 7010063
            地下水位の情報_測定方法 = 7010064
            地下水位の情報_備考 = 7010065
            地盤調査から得た液状化に関する指標_指標n備考 = 7010072
            宅地造成工事の記録_備考 = 7010085
            液状化に関連して行う地盤に関する工事の記録n計画_工法分類 = 7010093
            液状化に関連して行う地盤に関する工事の記録n計画_工法名称 = 7010094
            液状化に関連して行う地盤に関する工事の記録n計画_工事内容 = 7010096
            液状化に関連して行う地盤に関する工事の記録n計画_備考 = 7010099
            その他地盤に関する工事の記録n計画_工法分類 = 7010103
            その他地盤に関する工事の記録n計画_工法名称 = 7010104
            その他地盤に関する工事の記録n計画_工事内容 = 7010106
            その他地盤に関する工事の記録n計画_備考 = 7010109
            液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法分類 = 7010113
            液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法名称 = 7010114
            液状化に関連して行う住宅基礎等に関する工事の記録n計画_工事内容 = 7010116
            液状化に関連して行う住宅基礎等に関する工事の記録n計画_備考 = 7010117
            備考 = 7010120

        End Enum

        ''' <summary>
        ''' Numbers stored in GroupKey; like the data keys they are saved as plain integers, so each
        ''' member's value has to stay fixed.
        ''' </summary>
        Public Enum LiquefactionGroupKey
            None = 0
            液状化マップ = 1
            液状化履歴に関する情報 = 2
            地形分類 = 3
            その他土地利用履歴に関する資料 = 4
            敷地の地盤調査の記録 = 5
            地下水位の情報 = 6
            地盤調査から得た液状化に関する指標 = 7
            宅地造成工事の記録 = 8
            液状化に関連して行う地盤に関する工事の記録n計画 = 9
            その他地盤に関する工事の記録n計画 = 10
            液状化に関連して行う住宅基礎等に関する工事の記録n計画 = 11
            備考 = 12
        End Enum

        ''' <summary>
        ''' Plain holder for one record; all four properties start at zero or empty, the same state
        ''' Reset restores.
        ''' </summary>
        Public Class DataStructClass
            Public Sub New()
                MyBase.New()
            End Sub
            Public Property GroupKey() As Integer = 0
            Public Property DataKey() As Integer = 0
            Public Property DataIndex() As Integer = 0
            Public Property Value() As String = ""
        End Class

        ''' <summary>
        ''' Each item starts with its own holder, but the Data setter replaces the reference, as
        ''' addItems does for every record it creates.
        ''' </summary>
        Private _Data As DataStructClass = New DataStructClass

        Public Sub New(ByVal ownerCollection As AboutLiquefactionCollection, ByVal key As Integer)
            MyBase.New(ownerCollection, key)
        End Sub

        Public Property Data() As DataStructClass
            Get
                Return _Data
            End Get
            Set(ByVal value As DataStructClass)
                _Data = value
            End Set
        End Property

        ''' <summary>
        ''' Clears the fields of whatever object Data currently refers to instead of making a new
        ''' one, so any other holder of that same object sees the cleared values.
        ''' </summary>
        Public Sub Reset()
            Data.GroupKey = 0
            Data.DataKey = 0
            Data.DataIndex = 0
            Data.Value = ""
        End Sub

        ''' <summary>
        ''' Base data is loaded first, then the four attributes written by AppendXml are read back
        ''' under the same names; the names here and in AppendXml must match for a round trip.
        ''' </summary>
        Public Overrides Sub LoadXml(ByVal parent As System.Xml.XmlElement)
            MyBase.LoadXml(parent)
            Data.GroupKey = XmlTools.GetAttributeValueInteger(parent, "GroupKey")
            Data.DataKey = XmlTools.GetAttributeValueInteger(parent, "DataKey")
            Data.DataIndex = XmlTools.GetAttributeValueInteger(parent, "DataIndex")
            Data.Value = XmlTools.GetAttributeValueString(parent, "Value")
        End Sub

        ''' <summary>
        ''' Writes the base data, then the four fields as attributes on the same parent element that
        ''' LoadXml later reads.
        ''' </summary>
        Public Overrides Sub AppendXml(ByVal parent As System.Xml.XmlElement)
            MyBase.AppendXml(parent)
            XmlTools.AppendAttribute(parent, "GroupKey", Data.GroupKey)
            XmlTools.AppendAttribute(parent, "DataKey", Data.DataKey)
            XmlTools.AppendAttribute(parent, "DataIndex", Data.DataIndex)
            XmlTools.AppendAttribute(parent, "Value", Data.Value)
        End Sub

    End Class

    Public Class AboutLiquefactionCollection
        Inherits DataCountKeyCollectionBase(Of AboutLiquefactionCollection, AboutLiquefaction)

        ''' <summary>
        ''' Number of records each pair of group key and data key gets from addItems; DataIndex runs
        ''' from 1 up to this value.
        ''' </summary>
        Public Const MaxIndexOfRecord As Integer = 20

        Public Sub New(ByVal document As CommonData)
            MyBase.New()

        End Sub

        ''' <summary>
        ''' Adds the preset texts in a fixed order, one addItems call per pair. Each of the 27 calls
        ''' adds 20 records, 540 in all, because no preset list is longer than MaxIndexOfRecord.
        ''' Nothing here clears the collection first.
        ''' </summary>
        Public Sub SetDefaultData()
            Dim values As String()
            'Group( 液状化マップ ) Key( 液状化に関する表記 )
            values = {"液状化の危険度　無", "液状化の危険度　低い", "液状化の危険度　やや低い", "液状化の危険度　極めて低い", "液状化の危険度　高い", "液状化の危険度　やや高い", "液状化の危険度　極めて高い"}
            ' Seven presets fill DataIndex 1 to 7; indexes 8 to 20 of this pair are added with
            ' empty values.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化マップ, AboutLiquefaction.LiquefactionDataKey.液状化マップ_液状化に関する表記)
            'Group( 液状化マップ ) Key( 液状化マップ_備考n出典 )
            values = {"液状化危険度予測図（平成19年度千葉県地震被害想定調査） 想定地震：東京湾北部地震", "○○地質株式会社 液状化危険度マップ", "千葉県ハザードマップ（液状化しやすさマップ）直下地震 深度6", "千葉県ハザードマップ（液状化しやすさマップ）巨大地震 深度6強", "横浜市HP 液状化分布図 東京湾北部地震", "想定東海・東南海地震連動の予測結果（愛知県防災局）", "名古屋市での震度・液状化・被害の予想（名古屋市住宅都市局）", "大阪市HP 液状化予測", "○○○デジタル液状化マップ"}
            ' Nine presets, so indexes 1 to 9 carry text and 10 to 20 stay empty.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化マップ, AboutLiquefaction.LiquefactionDataKey.液状化マップ_備考n出典)
            'Group( 液状化履歴に関する情報 ) Key( 液状化履歴に関する情報_備考n出典 )
            values = {"若松加寿江 日本の液状化履歴マップ", "若松加寿江 日本の液状化履歴マップ 過去に液状化した地点まで150m", "若松加寿江 日本の液状化履歴マップ745-2008", "町内で履歴なし：国交省 災害履歴図（地震災害）東京東南部2010年度調査", "関東大震災時 液状化発生したという情報あり", "東北地方太平洋沖地震による関東地方の地盤液状化現象の実態解析 報告書：地盤工学会", "2011.3.11東北地方太平洋沖地震にて液状化", "1995年兵庫県南部地震にて建設地から200m南西部付近で履歴あり（出典：若松加寿江 日本の液状化履歴マップ745-2008）"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化履歴に関する情報, AboutLiquefaction.LiquefactionDataKey.液状化履歴に関する情報_備考n出典)
            'Group( 地形分類 ) Key( 地形分類_該当する地形n名称 )
            values = {"三角州", "埋立地", "盛土地（埋土地）", "高い盛土地", "人工地形 盛土地", "人工地形 高い盛土地", "水部", "旧河道", "台地・段丘（上位面）", "自然堤防"}
            ' Ten presets, the longest list here, still leave ten empty slots, indexes 11 to 20.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.地形分類, AboutLiquefaction.LiquefactionDataKey.地形分類_該当する地形n名称)
            'Group( 地形分類 ) Key( 地形分類_備考n出典 )
            values = {"国土地理院 土地条件図", "国土地理院 土地条件図25,000", "国土地理院 数値地図25,000（土地条件図）", "神奈川県防災マップ"}
            ' Four presets take indexes 1 to 4, and 16 empty records follow.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.地形分類, AboutLiquefaction.LiquefactionDataKey.地形分類_備考n出典)
            'Group( その他土地利用履歴に関する資料 ) Key( その他土地利用履歴に関する資料_旧土地利用その他 )
            values = {"砂丘", "駐車場", "宅地"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.その他土地利用履歴に関する資料, AboutLiquefaction.LiquefactionDataKey.その他土地利用履歴に関する資料_旧土地利用その他)
            'Group( その他土地利用履歴に関する資料 ) Key( その他土地利用履歴に関する資料_備考n出典 )
            values = {"国土地理院 旧版地形図：昭和6年6月30日発行", "国土地理院 旧版地形図 （明治20年測量）", "国土地理院 旧版地形図50,000（昭和7年11月30日発行）", "国土地理院 旧版地形図50,000（昭和21年9月30日発行）", "国土地理院 旧版地形図50,000（昭和21年10月30日発行）", "国土地理院 旧版地形図25,000（昭和63年3月30日発行）", "国土地理院 旧版地形図25,000（昭和21年11月30日発行）", "大日本帝国陸地測量部 2.5万地形図 1924年発行", "米軍航空写真 撮影：1947/7/22 昭和22年"}
            ' Nine presets again, so indexes 10 to 20 are the empty padding.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.その他土地利用履歴に関する資料, AboutLiquefaction.LiquefactionDataKey.その他土地利用履歴に関する資料_備考n出典)
            'Group( 敷地の地盤調査の記録 ) Key( 敷地の地盤調査の記録_地盤調査_方法 )
            values = {"スウェーデン式サウンディング試験", "標準貫入試験"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.敷地の地盤調査の記録, AboutLiquefaction.LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_方法)
            'Group( 敷地の地盤調査の記録 ) Key( 敷地の地盤調査の記録_地盤調査_仕様 )
            values = {"数量 ○ヶ所 ・深度 ○～○ｍ"}
            ' A single preset gives index 1, followed by nineteen empty records at indexes 2 to
            ' 20.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.敷地の地盤調査の記録, AboutLiquefaction.LiquefactionDataKey.敷地の地盤調査の記録_地盤調査_仕様)
            'Group( 敷地の地盤調査の記録 ) Key( 敷地の地盤調査の記録_備考 )
            values = {"スウェーデン調査孔を利用し、かきとり式（開閉型）にて採取", "かきとり式（開口型）", "かきとり式（開閉型）", "近隣ボーリングデータ参照、宅地西約50m付近（昭和50年2月調査）出典：コロナ社 大阪地盤図"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.敷地の地盤調査の記録, AboutLiquefaction.LiquefactionDataKey.敷地の地盤調査の記録_備考)
            'Group( 地下水位の情報 ) Key( 地下水位の情報_地下水位 )
            values = {"地表面から ○ｍ 付近", "観測されず"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.地下水位の情報, AboutLiquefaction.LiquefactionDataKey.地下水位の情報_地下水位)
            'Group( 地下水位の情報 ) Key( 地下水位の情報_測定方法 )
            values = {"通電比抵抗式水位計", "通電感知式水位計", "スウェーデン調査孔を利用し測定", "スウェーデン調査孔を利用し、スケールにて測定", "試験孔においてスケールで計測", "ボーリング孔内水位", "ボーリング孔より目視", "貫入ロッドの湿り具合により推定"}
            ' Eight presets: indexes 1 to 8 are filled and 9 to 20 are empty.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.地下水位の情報, AboutLiquefaction.LiquefactionDataKey.地下水位の情報_測定方法)
            'Group( 地下水位の情報 ) Key( 地下水位の情報_備考 )
            values = {"地表面から○ｍまで確認したが観測されず"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.地下水位の情報, AboutLiquefaction.LiquefactionDataKey.地下水位の情報_備考)
            'Group( 地盤調査から得た液状化に関する指標 ) Key( 地盤調査から得た液状化に関する指標_指標n備考 )
            values = {"非液状化層厚H1＝○m、液状化層厚H2＝○m" & vbLf & "スウェーデン式サウンディング試験結果から、小規模建築物基礎設計指針に準じた考え方により設定", _
               "スウェーデン式サウンディング試験結果および小規模建築物等のための液状化マップと対策工法（ぎょうせい）に記載の方法などを参考指標とし、" & vbLf & "非液状化層厚Ｈ1＝○ｍ　液状化可能性評価値ＮＬ＝○", _
               "Dcy値＝○cm" & vbLf & "スウェーデン式サウンディング試験結果から、○gal M○として国総研のプログラムにより算出", _
               "Dcy値＝○cm PL値＝○" & vbLf & "想定地震動：○gal M○ N値：SWS試験（稲田式で推定） Fc：推定 日本建築学会 建築基礎構造設計指針（国総研プログラム）による", _
               "Dcy値＝○cm PL値＝○" & vbLf & "標準貫入試験結果から、○gal M○として国総研プログラムにより算出", _
               "建築H1－Dcy法による判定結果　H1＝○ｍ、Dcy＝○ｃｍ " & vbLf & "想定地震動：マグニチュード○、最大加速度○ｇａｌ" & vbLf & "（国交省都市局 宅地の液状化被害可能性判定に係る技術指針）", _
               "建築H1－Dcy法による判定結果⇒C（顕著な被害の可能性が高い）" & vbLf & "想定地震動○gal M○" & vbLf & "（国交省都市局 宅地の液状化被害可能性判定に係る技術指針）"}
            ' Each of these seven values contains vbLf, so a stored Value can hold line breaks.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.地盤調査から得た液状化に関する指標, AboutLiquefaction.LiquefactionDataKey.地盤調査から得た液状化に関する指標_指標n備考)
            'Group( 宅地造成工事の記録 ) Key( 宅地造成工事の記録_備考 )
            values = {"昭和○年～○年 埋立実施", "昭和○年○○公団による宅地造成", "昭和○年○○不動産株式会社による造成", "昭和○年○○公社による造成", "平成○年○○区画整理組合による造成"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.宅地造成工事の記録, AboutLiquefaction.LiquefactionDataKey.宅地造成工事の記録_備考)
            'Group( 液状化に関連して行う地盤に関する工事の記録n計画 ) Key( 液状化に関連して行う地盤に関する工事の記録n計画_工法分類 )
            values = {"密度増大工法", "固化工法", "せん断変形抑制工法", "間隙水圧抑制・消散"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化に関連して行う地盤に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法分類)
            'Group( 液状化に関連して行う地盤に関する工事の記録n計画 ) Key( 液状化に関連して行う地盤に関する工事の記録n計画_工法名称 )
            values = {"サンドコンパクションパイル工法", "バイブロフローテーション工法", "グラベルドレーン工法", "深層混合処理工法", "連続地中壁"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化に関連して行う地盤に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工法名称)
            'Group( 液状化に関連して行う地盤に関する工事の記録n計画 ) Key( 液状化に関連して行う地盤に関する工事の記録n計画_工事内容 )
            values = {"改良径○mm 改良長○m ○mピッチ配置", "杭径○mm、杭長○m", "φ有効壁厚○cm 改良深度GL-○～○m", "砕石パイル、GL-○mまで造成", "不明"}
            ' Five presets take indexes 1 to 5, and 15 blanks follow.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化に関連して行う地盤に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.液状化に関連して行う地盤に関する工事の記録n計画_工事内容)
            'Group( その他地盤に関する工事の記録n計画 ) Key( その他地盤に関する工事の記録n計画_工法分類 )
            values = {"圧密促進工法", "固結工法", "表層固化工法", "基礎の強化"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.その他地盤に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法分類)
            'Group( その他地盤に関する工事の記録n計画 ) Key( その他地盤に関する工事の記録n計画_工法名称 )
            values = {"プレロード工法", "表層安定処理", "浅層混合処理工法", "杭基礎"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.その他地盤に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.その他地盤に関する工事の記録n計画_工法名称)
            'Group( その他地盤に関する工事の記録n計画 ) Key( その他地盤に関する工事の記録n計画_工事内容 )
            values = {"盛土高さ○ｍ 載荷期間○年", "改良厚○m程度", "φ○鉄筋コンクリート杭"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.その他地盤に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.その他地盤に関する工事の記録n計画_工事内容)
            'Group( その他地盤に関する工事の記録n計画 ) Key( その他地盤に関する工事の記録n計画_備考 )
            values = {"（ロ）において地盤に対して対策が講じられていることを考慮", "解体した建築物の杭基礎"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.その他地盤に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.その他地盤に関する工事の記録n計画_備考)
            'Group( 液状化に関連して行う住宅基礎等に関する工事の記録n計画 ) Key( 液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法分類 )
            values = {"建築物の基礎で対応する方法", "地盤を改良して対応する工法", "地盤を囲い込み対応する工法"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法分類)
            'Group( 液状化に関連して行う住宅基礎等に関する工事の記録n計画 ) Key( 液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法名称 )
            values = {"杭状地盤補強工法", "壁状締切工法", "直接基礎"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工法名称)
            'Group( 液状化に関連して行う住宅基礎等に関する工事の記録n計画 ) Key( 液状化に関連して行う住宅基礎等に関する工事の記録n計画_工事内容 )
            values = {"小口径鋼管杭", "深層混合処理工法", "柱状改良工法", "薄鋼矢板工法", "鉄筋コンクリート造", "べた基礎"}
            ' Six presets, indexes 1 to 6, then 14 empty records.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_工事内容)
            'Group( 液状化に関連して行う住宅基礎等に関する工事の記録n計画 ) Key( 液状化に関連して行う住宅基礎等に関する工事の記録n計画_備考 )
            values = {"常時の不同沈下対策として向上地盤補強を予定", "液状化による不同沈下被害の低減策として実施予定", "液状化を許容・上部構造の損傷を抑える・沈下低減", "液状化を許容・上部構造の損傷を抑える"}
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画, AboutLiquefaction.LiquefactionDataKey.液状化に関連して行う住宅基礎等に関する工事の記録n計画_備考)
            'Group( 備考 ) Key( 備考 )
            values = {"上記の記載事項は、日本住宅性能表示基準に従って表示された性能ではなく、液状化に関する情報提供です。", "上記の記載事項は、液状化に関する情報提供であり、日本住宅性能表示基準に従って表示された性能ではありません。", "上記の記載事項は、液状化に関する参考情報の提供であり、請負契約の内容を成すものではありません。"}
            ' Last block: its three presets take indexes 1 to 3, and 17 empty records follow.
            addItems(values, AboutLiquefaction.LiquefactionGroupKey.備考, AboutLiquefaction.LiquefactionDataKey.備考)
        End Sub
        ''' <summary>
        ''' Builds a new DataStructClass for every record, so no two items added here share a
        ''' holder. VB.NET arrays start at 0, so LBound is 0 and DataIndex begins at 1.
        ''' </summary>
        Private Sub addItems(ByVal values() As String, ByVal groupKey As AboutLiquefaction.LiquefactionGroupKey, ByVal dataKey As AboutLiquefaction.LiquefactionDataKey)
            Dim dt As AboutLiquefaction.DataStructClass
            ' First pass adds one record per preset, with DataIndex = ii + 1; for an empty array
            ' LBound is 0 and UBound is -1, so this loop runs zero times.
            For ii As Integer = LBound(values) To UBound(values)
                With Add()
                    dt = New AboutLiquefaction.DataStructClass
                    dt.GroupKey = groupKey
                    dt.DataKey = dataKey
                    dt.DataIndex = ii + 1
                    dt.Value = values(ii)
                    .Data = dt
                End With
            Next
            ' Second pass pads from the next index up to MaxIndexOfRecord; with 4 presets ii runs
            ' from 4 to 19, adding indexes 5 to 20. With 20 or more presets the start is above 19
            ' and no padding is added, so a longer list gives the pair more than 20 records. An
            ' empty array yields 20 empty records, indexes 1 to 20.
            For ii As Integer = UBound(values) + 1 To (MaxIndexOfRecord - 1)
                With Add()
                    dt = New AboutLiquefaction.DataStructClass
                    dt.GroupKey = groupKey
                    dt.DataKey = dataKey
                    dt.DataIndex = ii + 1
                    ' Padding records carry the same group key and data key as the filled ones and
                    ' differ only in their empty Value.
                    dt.Value = ""
                    .Data = dt
                End With
            Next
        End Sub
    End Class


End Namespace
