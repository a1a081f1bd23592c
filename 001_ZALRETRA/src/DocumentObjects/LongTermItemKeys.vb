' Numbers pages 1 to 20: 戸建 structures take 1-6 with two pages each, 併用 structures take 7-18 with
' four pages each, then the その他 entries take 19 and 20.
Namespace DocumentObjects
''' <summary> LongTermItemKeys を表す列挙型 </summary>
Public Enum LongTermItemKeys
    ''' <summary>
    ''' -1 marks no item.
    ''' </summary>
    None = -1
    戸建_木造_第二面 = 1
    戸建_木造_第三面 = 2
    戸建_鉄骨_第二面 = 3
    戸建_鉄骨_第三面 = 4
    戸建_RC_第二面 = 5
    戸建_RC_第三面 = 6
    併用_木造_第二面 = 7
    併用_木造_第三面 = 8
    併用_木造_第四面 = 9
    併用_木造_第五面 = 10
    併用_鉄骨_第二面 = 11
    併用_鉄骨_第三面 = 12
    併用_鉄骨_第四面 = 13
    併用_鉄骨_第五面 = 14
    併用_RC_第二面 = 15
    併用_RC_第三面 = 16
    併用_RC_第四面 = 17
    併用_RC_第五面 = 18
    戸建_その他 = 19
    併用_その他 = 20
End Enum
End Namespace
