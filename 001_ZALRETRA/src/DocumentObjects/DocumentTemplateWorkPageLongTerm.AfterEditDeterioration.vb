' Copies the deterioration entries of the long-term work page into the design template held by
' _document, choosing one block of key pairs by construction type. Each step calls GetValue with a
' DocumentLongTermKeys key and passes the string to _document.TemplateDesign.SetValue under a
' DocumentDesignKeys key, so data flows one way, from this page into the design template. The 木造
' and S造 branches both write the 戸建併用木造劣化 drawing-list keys, and the S造 and RC造 branches both
' write the 戸建併用鉄骨RC structural-calculation keys, so those design fields are shared across
' branches. Only the ＲＣ水セメント比 step merges two source values; every other step is a straight
' one-to-one copy.
Namespace DocumentObjects
Partial Public Class DocumentTemplateWorkPageLongTerm
    Inherits SimpleDocumentBase

#Region "プレビュー後の変換処理(部位別処理)"
    ''' <summary>
    ''' プレビュー後の変換処理(項目別処理)
    ''' </summary>
    ''' <param name="construction">工事の種類</param>
    Private Sub AfterEdit3(ByVal construction As ConstructionTypes)
        ' AfterEdit3 returns nothing; its only effect is the SetValue calls on
        ' _document.TemplateDesign. var is a single scratch string reused for every pair, and each
        ' branch assigns it from GetValue before each write, so its initial value is never
        ' written.
        Dim var As String = ""
        ' 工事の種類別に処理
        Select Case construction
            ' In the 木造 branch each 木造第二面 key is paired with a 戸建併用木造劣化 design key. The pairs are
            ' independent, so one can be added or removed without touching the others, but the two
            ' enum names often differ and must be matched by hand.
            Case ConstructionTypes.木造

                ' Every branch starts with the 認定書等の活用 pair, each writing to its own
                ' construction-specific 3_1 design key.
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_認定書等の活用)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_3_1_認定書等品確法の活用, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_外壁通気構造等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_外壁通気構造等, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_柱_製材集成材等_薬剤処理)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_柱_製材集成材等_薬剤処理, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_柱_製材集成材等_小径135)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_柱_製材集成材等_小径135, var)
                ' The source and design names differ here (Ｄ1_小径120 versus 耐久性区分Ｄ1_小径120以上), so a
                ' search on one name will not find the other side of the pair.
                var = GetValue(DocumentLongTermKeys.木造第二面_柱_製材集成材等_Ｄ1_小径120)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_柱_製材集成材等_耐久性区分Ｄ1_小径120以上, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_柱_ヒノキ等の高耐久樹種)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_柱_ヒノキ等の高耐久樹種, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_軸材下地材_薬剤処理)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_軸材下地材_薬剤処理, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_軸材下地材_ヒノキ等の高耐久樹種)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_軸材下地材_ヒノキ等の高耐久樹種, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_合板_構造用合板等_薬剤処理)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_合板_構造用合板等_薬剤処理, var)
                ' There are two separate Ｋ３以上 sources. This one, under 外壁の構造等, lands on
                ' 戸建併用木造劣化_Ｋ３以上の薬剤処理, while the 防腐防蟻処理 one below lands on 防腐防蟻処理Ｋ３以上の薬剤処理, which
                ' has no underscore. Swapping them would put each value in the other's field.
                var = GetValue(DocumentLongTermKeys.木造第二面_外壁の構造等_Ｋ３以上の薬剤処理)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_Ｋ３以上の薬剤処理, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_外壁の構造等_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_外壁の構造等_その他, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防腐防蟻処理_外壁下端水切り)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防腐防蟻処理_外壁下端水切り, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防腐防蟻処理_Ｋ３以上の薬剤処理)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防腐防蟻処理Ｋ３以上の薬剤処理, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防腐防蟻処理_ヒノキ等の高耐久樹種)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防腐防蟻処理_ヒノキ等の高耐久樹種, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防腐防蟻処理_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防腐防蟻処理_その他, var)
                ' The 浴室 and 脱衣室 groups each copy three options as separate keys; nothing here
                ' checks the options of a group against each other.
                var = GetValue(DocumentLongTermKeys.木造第二面_浴室_浴室ユニット)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_浴室_浴室ユニット, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_浴室_外壁軸組等の防腐措置等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_浴室_外壁軸組等の防腐措置等, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_浴室_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_浴室_その他, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_脱衣室_防水上有効な仕上げ)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_脱衣室_防水上有効な仕上げ, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_脱衣室_外壁軸組等の防腐措置等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_脱衣室_外壁軸組等の防腐措置等, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_脱衣室_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_脱衣室_その他, var)
                ' The 防蟻措置 group is five keys copied one by one, each to its own 防蟻措置 design key.
                var = GetValue(DocumentLongTermKeys.木造第二面_防蟻措置_有)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防蟻措置_有, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防蟻措置_対象区域外)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防蟻措置_対象区域外, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防蟻措置_べた基礎等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防蟻措置_べた基礎等, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防蟻措置_土壌処理)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防蟻措置_土壌処理, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防蟻措置_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防蟻措置_その他, var)
                ' The design key for this item is named 基礎高さ_さが400mm以上 rather than after the
                ' source key, so both names must be known to trace it.
                var = GetValue(DocumentLongTermKeys.木造第二面_地面から高さが400mm以上)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_基礎高さ_さが400mm以上, var)
                ' For 防湿方法, the group value itself and each of its three options are copied as
                ' separate keys. None is derived from the others, so if they disagree on the page
                ' they also disagree in the template.
                var = GetValue(DocumentLongTermKeys.木造第二面_防湿方法)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防湿方法, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防湿方法_コンクリート)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防湿方法_コンクリート, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防湿方法_防湿フィルム)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防湿方法_防湿フィルム, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_防湿方法_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_防湿方法_その他, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_換気措置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_換気措置, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_換気措置_換気口)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_換気措置_換気口, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_換気措置_ねこ土台)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_換気措置_ねこ土台, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_換気措置_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_換気措置_その他, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_基礎断熱工法)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_基礎断熱工法, var)
                ' The source keys 小屋裏換気措置_有 and _無 map to design keys named 小屋裏換気_小屋裏_有 and _無.
                var = GetValue(DocumentLongTermKeys.木造第二面_小屋裏換気措置_有)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_小屋裏換気_小屋裏_有, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_小屋裏換気措置_無)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_小屋裏換気_小屋裏_無, var)
                ' The drawing-list keys from 仕上表 through 自由記載箇所 are the same design keys the S造
                ' branch writes, so retargeting them changes both branches.
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_仕上表)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_仕上表, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_仕様書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_仕様書, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_立面図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_立面図, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_矩計図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_矩計図, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_伏図等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_伏図等, var)
                ' The check flag and the free-text entry are copied unconditionally, so the text
                ' reaches the template even when the check value is blank.
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_自由記載箇所チェック)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_自由記載箇所チェック, var)
                var = GetValue(DocumentLongTermKeys.木造第二面_劣化_自由記載箇所)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_自由記載箇所, var)
            ' The S造 branch writes 戸建併用鉄骨劣化 keys for its own items, then the shared 戸建併用鉄骨RC
            ' structural keys, then the 木造 drawing-list keys.
            Case ConstructionTypes.S造
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_認定書等の活用)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_3_1_認定書等品確法の活用, var)
                ' 一般部, 柱脚部 and その他 each copy a 講じられている entry and an その他 entry as two independent
                ' keys.
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_一般部_講じられている)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_一般部_講じられている, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_一般部_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_一般部_その他, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_柱脚部_講じられている)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_柱脚部_講じられている, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_柱脚部_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_柱脚部_その他, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_その他_講じられている)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_その他_講じられている, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_その他_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_その他_その他, var)
                ' The 防湿方法, 換気措置, 基礎断熱工法 and 小屋裏 steps mirror the 木造 ones but write 戸建併用鉄骨劣化 keys.
                ' The source keys for 小屋裏 here are 鉄骨第二面_小屋裏_有 and _無, without the 換気措置 part that
                ' the 木造 source keys carry.
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_防湿方法)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_防湿方法, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_防湿方法_コンクリート)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_防湿方法_コンクリート, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_防湿方法_防湿フィルム)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_防湿方法_防湿フィルム, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_防湿方法_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_防湿方法_その他, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_換気措置)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_換気措置, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_換気措置_換気口)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_換気措置_換気口, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_換気措置_ねこ土台)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_換気措置_ねこ土台, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_換気措置_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_換気措置_その他, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_基礎断熱工法)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_基礎断熱工法, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_小屋裏_有)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_小屋裏換気_小屋裏_有, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_小屋裏_無)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨劣化_小屋裏換気_小屋裏_無, var)

                ' These six structural-calculation pairs write the 戸建併用鉄骨RC keys, which are the
                ' same keys the RC造 branch writes. Because a call runs just one branch, the two
                ' never overwrite each other within one call.
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_構造計算_限界耐力計算)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_限界耐力計算, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_構造計算_ルート３)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_ルート３, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_構造計算_ルート２)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_ルート２, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_構造計算_ルート１)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_ルート１, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_構造計算_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_その他, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_構造計算_大臣認定書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_大臣認定書, var)
                ' 鉄骨の場合仕上表を流用
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_仕上表)
                ' The source is a 鉄骨第二面 key but the target is a 戸建併用木造劣化 key, so after an S造 call
                ' these 木造 design keys hold the steel page's values. Editing either the 木造 or the
                ' S造 list means checking the other.
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_仕上表, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_仕様書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_仕様書, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_立面図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_立面図, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_矩計図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_矩計図, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_伏図等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_伏図等, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_自由記載箇所チェック)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_自由記載箇所チェック, var)
                var = GetValue(DocumentLongTermKeys.鉄骨第二面_劣化_自由記載箇所)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用木造劣化_自由記載箇所, var)
            ' The RC造 branch copies the concrete and cement items to 戸建併用RC劣化 keys, then the
            ' shared structural keys, then its own drawing list.
            Case ConstructionTypes.RC造
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_認定書等の活用)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_3_1_認定書等品確法の活用, var)
                ' ＲＣの場合
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_コンクリートの種類_普通)
                ' Only the 普通 option of コンクリートの種類 is copied, while the セメントの種類 group that follows
                ' copies five options one by one.
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_コンクリート種類_普通, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_セメントの種類_普通)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_セメントの種類_普通, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_セメントの種類_フライアッシュ)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_セメントの種類_フライアッシュ, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_セメントの種類_中庸熱低熱)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_セメントの種類_中庸熱低熱, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_セメントの種類_高炉)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_セメントの種類_高炉, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_セメントの種類_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_セメントの種類_その他, var)
                ' Two source keys feed one design key. 45以下 is read first, and if it is blank
                ' after Trim, 50以下 is read instead. For example, if 45以下 is "A", then "A" is
                ' written and 50以下 is never read. If 45以下 is "  " and 50以下 is "B", then "B" is
                ' written. If both are blank, the 50以下 value is written as it came. A non-blank
                ' 45以下 value is written untrimmed. Trim is called on the GetValue result, so this
                ' step needs GetValue to return a string rather than Nothing.
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_水セメント比_45以下)
                If var.Trim.Length = 0 Then var = GetValue(DocumentLongTermKeys.ＲＣ第二面_水セメント比_50以下)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_水セメント比_50以下, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_最小かぶり厚さ_かぶり厚さを確保)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_最小かぶり厚さ_かぶり厚さを確保, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_設計かぶり厚さを設定している)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_設計かぶり厚さ_設定している, var)
                ' Unlike 水セメント比, the two スランプ limits, １８cm and ２１cm, go to separate design keys
                ' with no fallback between them.
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_スランプ_１８cm以下)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_スランプ_１８cm以下, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_スランプ_２１cm以下)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_スランプ_２１cm以下, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_スランプ_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_スランプ_その他, var)
                ' 単位水量, 空気量 and 充填方法等 each copy a fixed option and an その他 option as two keys.
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_単位水量_１８５以下)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_単位水量_１８５以下, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_単位水量_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_単位水量_その他, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_空気量_４_６)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_空気量_４_６, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_空気量_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_空気量_その他, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_充填方法等_JASSに準拠)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_充填方法等_JASSに準拠, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_充填方法等_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_充填方法等_その他, var)

                ' These pairs write the same 戸建併用鉄骨RC structural keys as the S造 branch, so a
                ' change to the design keys here must be matched there.
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_構造計算_限界耐力計算)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_限界耐力計算, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_構造計算_ルート３)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_ルート３, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_構造計算_ルート２)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_ルート２, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_構造計算_ルート１)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_ルート１, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_構造計算_その他)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_その他, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_構造計算_大臣認定書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用鉄骨RC_構造計算_大臣認定書, var)
                ' The RC drawing list uses its own 戸建併用RC劣化 keys. Unlike the 木造 and S造 lists, it
                ' copies 平面図 and 断面図 and has no 仕上表.
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_仕様書)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_仕様書, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_平面図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_平面図, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_立面図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_立面図, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_断面図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_断面図, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_矩計図)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_矩計図, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_伏図等)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_伏図等, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_自由記載箇所チェック)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_自由記載箇所チェック, var)
                var = GetValue(DocumentLongTermKeys.ＲＣ第二面_劣化_自由記載箇所)
                _document.TemplateDesign.SetValue(DocumentDesignKeys.戸建併用RC劣化_自由記載箇所, var)
            ' Any other ConstructionTypes value falls through to this empty case and copies
            ' nothing, leaving every design-template field as it was before the call.
            Case Else

        End Select
    End Sub
#End Region

End Class
End Namespace
