Namespace DocumentObjects
''' <summary> GroupCreationTypeKeys を表す列挙型 </summary>
Public Enum GroupCreationTypeKeys
    ' Note: 追加変更した場合、findGroupCreationTypeKeys にも追加が必要

    ''' <summary> キーなし </summary>
    None = -1

    ''' <summary> 新規設計グループ </summary>
    新規設計 = 1

    ''' <summary> 変更設計グループ </summary>
    変更設計 = 2

    ''' <summary> 建設評価グループ </summary>
    建設評価 = 3

    ''' <summary> 変更建設グループ </summary>
    変更建設 = 4

End Enum
End Namespace
