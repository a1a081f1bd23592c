' Numbers issuing offices: the minister at 0, then each governor with implicit values 1 through
' 47.
Namespace Belsara.FixedDataObjects
''' <summary> GovernmentOfficeTypeKeys を表す列挙型 </summary>
Public Enum GovernmentOfficeTypeKeys
    ''' <summary>
    ''' -1 marks no office. Each governor's value is one above its prefecture in PrefectureTypeKeys,
    ''' e.g. 東京都知事 = 13 and 東京都 = 12.
    ''' </summary>
    None = -1
    大臣 = 0
    北海道知事
    青森県知事
    岩手県知事
    宮城県知事
    秋田県知事
    山形県知事
    福島県知事
    茨城県知事
    栃木県知事
    群馬県知事
    埼玉県知事
    千葉県知事
    東京都知事
    神奈川県知事
    新潟県知事
    富山県知事
    石川県知事
    福井県知事
    山梨県知事
    長野県知事
    岐阜県知事
    静岡県知事
    愛知県知事
    三重県知事
    滋賀県知事
    京都府知事
    大阪府知事
    兵庫県知事
    奈良県知事
    和歌山県知事
    鳥取県知事
    島根県知事
    岡山県知事
    広島県知事
    山口県知事
    徳島県知事
    香川県知事
    愛媛県知事
    高知県知事
    福岡県知事
    佐賀県知事
    長崎県知事
    熊本県知事
    大分県知事
    宮崎県知事
    鹿児島県知事
    沖縄県知事
End Enum
End Namespace
