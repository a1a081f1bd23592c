Namespace DocumentObjects
''' <summary> PersonPages を表す列挙型 </summary>
Public Enum PersonPages
    ' 申請書や依頼書の者に関する表示
    '                  戸建・併用    長期共通
    ' 設計代表　申請書第一面	申請者	依頼者
    ' 建設代表　申請書第一面	申請者	依頼者
    ' 代表以外の申請者         申請者	依頼者
    ' 代表以外の建築主         建築主	依頼者
    ' 代表以外の設計者         設計者	設計者
    ' 代表以外の工事監理者     工事監理者	設計者
    ' 代表以外の工事施工者     工事施工者	設計者

    ''' <summary> 設計代表 </summary>
    設計_代表 = 0

    ''' <summary> 建設代表 </summary>
    建設_代表 = 1

    ''' <summary> 長期代表 </summary>
    長期_代表 = 2

    ''' <summary> 代表以外の申請者 </summary>
    代表以外の申請者 = 3

    ''' <summary> 代表以外の建築主 </summary>
    代表以外の建築主 = 4

    ''' <summary> 代表以外の設計者 </summary>
    代表以外の設計者 = 5

    ''' <summary> 代表以外の工事監理者 </summary>
    代表以外の工事監理者 = 6

    ''' <summary> 代表以外の工事施工者 </summary>
    代表以外の工事施工者 = 7

    ''' <summary> 代表以外の依頼者 </summary>
    代表以外の依頼者 = 8

End Enum
End Namespace
