Namespace DocumentObjects
''' <summary> PersonTypes を表す列挙型 </summary>
Public Enum PersonTypes
    ''' <summary> 申請者 </summary>
    申請者 = 0

    ''' <summary> 建築主 </summary>
    建築主 = 1

    ''' <summary> 設計者 </summary>
    設計者 = 2

    ''' <summary> 工事監理者 </summary>
    工事監理者 = 3

    ''' <summary> 工事施工者 </summary>
    工事施工者 = 4

    ''' <summary> 依頼者 </summary>
    依頼者 = 5

    ''' <summary> 代理者 </summary>
    代理者 = 6

End Enum
End Namespace
