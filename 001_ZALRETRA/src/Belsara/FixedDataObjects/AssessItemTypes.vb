' Builds the fixed table of assessment items: the constructor adds one entry per listed
' AssessItemKeys value, pairing a short label as its text with a numbered section heading as its
' Note.
Imports Belsara
Imports Belsara.Data
Imports Belsara.Window
Imports Belsara.BaseCollections
Imports Belsara.FixedDataObjects

Namespace Belsara.FixedDataObjects
<Serializable()> _
Public Class AssessItemTypes
    Inherits DataFixedKeyCollection(Of AssessItemTypes, AssessItemKeys) 'Enum

    Public Sub New()
        ' The leading number in each Note is part of the heading text, not the order of adding:
        ' 音環境 (８) is added last, and 維持管理 and 更新対策 share the number ４.
        Me.Add(AssessItemKeys.構造の安定, "構造の安定").Note = "１　構造の安定に関すること"
        Me.Add(AssessItemKeys.火災時の安全, "火災時の安全").Note = "２　火災時の安全に関すること"
        Me.Add(AssessItemKeys.劣化の軽減, "劣化の軽減").Note = "３　劣化の軽減に関すること"
        Me.Add(AssessItemKeys.維持管理, "維持管理").Note = "４　維持管理への配慮に関すること"
        Me.Add(AssessItemKeys.更新対策, "更新対策").Note = "４　更新への配慮に関すること"
        Me.Add(AssessItemKeys.温熱環境, "温熱環境").Note = "５　温熱環境・エネルギー消費量に関すること"
        Me.Add(AssessItemKeys.空気環境, "空気環境").Note = "６　空気環境に関すること"
        Me.Add(AssessItemKeys.光視環境, "光視環境").Note = "７　光視環境に関すること"
        Me.Add(AssessItemKeys.高齢者_専用, "高齢者等への配慮(専用)").Note = "９　高齢者等への配慮に関すること"
        Me.Add(AssessItemKeys.高齢者_共用, "高齢者等への配慮(共用)").Note = "９　高齢者等への配慮に関すること(共用部分)"
        Me.Add(AssessItemKeys.防犯, "防犯").Note = "１０　防犯に関すること"
        Me.Add(AssessItemKeys.音環境, "音環境").Note = "８　音環境に関すること"

    End Sub
End Class
End Namespace
