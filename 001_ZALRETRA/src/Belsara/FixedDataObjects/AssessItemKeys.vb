' Numbers the twelve assessment items consecutively from 1 to 12.
Namespace Belsara.FixedDataObjects
''' <summary> AssessItemKeys を表す列挙型 </summary>
Public Enum AssessItemKeys
    ''' <summary>
    ''' -1 lies outside that range, so it marks no item chosen.
    ''' </summary>
    None = -1
    構造の安定 = 1
    火災時の安全 = 2
    劣化の軽減 = 3
    維持管理 = 4
    更新対策 = 5
    温熱環境 = 6
    空気環境 = 7
    光視環境 = 8
    高齢者_専用 = 9
    高齢者_共用 = 10
    防犯 = 11
    音環境 = 12
End Enum
End Namespace
