Namespace DocumentObjects
''' <summary> RoomOrderTypeKeys を表す列挙型 </summary>
Public Enum RoomOrderTypeKeys
    ' Note: 追加変更した場合、OutputMonitorControlの表示住戸タイプコンボ選択の判定に使用するためそちらも変更が必要

    ''' <summary> キーなし </summary>
    None = -1

    ''' <summary> 設計1_1住戸タイプ </summary>
    住戸番号 = 1

    ''' <summary> 設計1_1タイプ名 </summary>
    タイプ名 = 2
End Enum
End Namespace
