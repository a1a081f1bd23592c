' Builds a fixed, serializable lookup of display labels, one per WorkPageKeys value listed here,
' by filling a keyed collection inherited from DataFixedKeyCollection in its constructor. Each Add
' call returns the new entry, and the With block then copies its Text into Note, so both fields
' start with the same label. Callers pick an entry by its WorkPageKeys key, not by its text.
Imports ZALRETRA

Namespace Belsara.FixedDataObjects
<Serializable()> _
Public Class DisplayItemTypes
    Inherits Belsara.BaseCollections.DataFixedKeyCollection(Of _
        DisplayItemTypes, _
        WorkPageKeys)

    ''' <summary>
    ''' Every instance gets the whole list at construction, in this order; a new WorkPageKeys member
    ''' shows no label until an Add line for it is written here, with its Note set the same way.
    ''' </summary>
    Public Sub New()

        ' The Home key is shown as "物件情報" rather than its own name, so a key's label need not
        ' match the key.
        With Add(WorkPageKeys.Home, "物件情報")
            .Note = .Text
        End With
        With Add(WorkPageKeys.申請物件概要, "申請物件概要")
            .Note = .Text
        End With
        With Add(WorkPageKeys.申請者等の概要, "申請者等の概要")
            .Note = .Text
        End With
        With Add(WorkPageKeys.申請内容の選択等, "申請内容の選択")
            .Note = .Text
        End With
        With Add(WorkPageKeys.建築確認申請物件読込, "建築確認申請物件読込")
            .Note = .Text
        End With

        With Add(WorkPageKeys.設計_申請書, "設計評価申請書")
            .Note = .Text
        End With
        ' "委任状" is also the text for 建設_委任状, so labels are not unique and only the key tells these
        ' entries apart.
        With Add(WorkPageKeys.設計_委任状, "委任状")
            .Note = .Text
        End With
        With Add(WorkPageKeys.等級評価方法, "等級・評価方法")
            .Note = .Text
        End With

        With Add(WorkPageKeys.設計_評価方法, "評価方法")
            .Note = .Text
        End With
        With Add(WorkPageKeys.設計_設計内容説明書, "設計内容説明書")
            .Note = .Text
        End With
        ' 長期_設計内容説明書_混構造 reuses this same text "設計内容(混構造)", another label that only its key keeps
        ' distinct.
        With Add(WorkPageKeys.設計_設計内容説明書_混構造, "設計内容(混構造)")
            .Note = .Text
        End With

        With Add(WorkPageKeys.建設_申請書, "建設評価申請書")
            .Note = .Text
        End With
        With Add(WorkPageKeys.建設_委任状, "委任状")
            .Note = .Text
        End With
        With Add(WorkPageKeys.建設_エクセル出力, "建設評価用ファイル出力")
            .Note = .Text
        End With

        With Add(WorkPageKeys.長期_技術的審査依頼書, "技術的審査依頼書")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_技術的審査委任状, "技術的審査委任状")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_認定申請書, "認定申請書")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_認定申請委任状, "認定申請委任状")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_活用状況, "認定書等活用状況")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_設計内容説明書, "設計内容説明書")
            .Note = .Text
        End With
        ' Entries with the ERI用 and 行政用 suffixes reuse their base label and add the suffix in
        ' brackets.
        With Add(WorkPageKeys.長期_設計内容説明書_ERI用, "設計内容説明書(ERI用)")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_設計内容説明書_行政用, "設計内容説明書(行政用)")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_活用状況_ERI用, "認定書等活用状況(ERI用)")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_設計内容説明書_混構造_ERI用, "設計内容(混構造)(ERI用)")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_認定申請書_行政用, "認定申請書(行政用)")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_認定申請委任状_行政用, "認定申請委任状(行政用)")
            .Note = .Text
        End With

        With Add(WorkPageKeys.長期_設計内容説明書_混構造, "設計内容(混構造)")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_確認申請書, "確認申請書")
            .Note = .Text
        End With
        With Add(WorkPageKeys.長期_確認申請委任状, "確認申請委任状")
            .Note = .Text
        End With

        With Add(WorkPageKeys.PDF出力, "PDF出力")
            .Note = .Text
        End With
        With Add(WorkPageKeys.申請ファイル作成, "申請ファイル作成")
            .Note = .Text
        End With

        ' The three 変更 keys get start-of-change labels; the 長期 one reads 技術的審査, not 長期.
        With Add(WorkPageKeys.変更設計の開始, "変更設計の開始")
            .Note = .Text
        End With
        With Add(WorkPageKeys.変更建設の開始, "変更建設の開始")
            .Note = .Text
        End With
        With Add(WorkPageKeys.変更長期の開始, "変更技術的審査の開始")
            .Note = .Text
        End With

    End Sub

End Class
End Namespace
