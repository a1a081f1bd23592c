' Numbers evaluation items 1 to 34 consecutively across the ten 号 groups, so each value is unique
' over all groups and does not restart per group.
Namespace DocumentObjects
''' <summary> EvaluationItemKeys を表す列挙型 </summary>
Public Enum EvaluationItemKeys
    ''' <summary>
    ''' -1 marks no item. 音_8_1_木造ロ takes its own value, 28, between 8_1 and 8_2, so the items after
    ''' it each sit one higher.
    ''' </summary>
    None = -1
    ' 1号
    構造_1_1 = 1
    構造_1_2 = 2
    構造_1_3 = 3
    構造_1_4 = 4
    構造_1_5 = 5
    構造_1_6 = 6
    構造_1_7 = 7

    ' 2号
    火災_2_1 = 8
    火災_2_2 = 9
    火災_2_3 = 10
    火災_2_4 = 11
    火災_2_5 = 12
    火災_2_6 = 13
    火災_2_7 = 14

    ' 3号
    劣化_3_1 = 15

    ' 4号
    維持_4_1 = 16
    維持_4_2 = 17
    維持_4_3 = 18
    維持_4_4 = 19

    ' 5号
    温熱_5_1 = 20
    温熱_5_2 = 21

    ' 6号
    換気_6_1 = 22
    換気_6_2 = 23
    換気_6_3 = 24

    ' 7号
    光視_7_1 = 25
    光視_7_2 = 26

    ' 8号
    音_8_1 = 27
    音_8_1_木造ロ = 28
    音_8_2 = 29
    音_8_3 = 30
    音_8_4 = 31

    ' 9号
    高齢者_9_1 = 32
    高齢者_9_2 = 33

    ' 10号
    防犯_10_1 = 34


End Enum
End Namespace
