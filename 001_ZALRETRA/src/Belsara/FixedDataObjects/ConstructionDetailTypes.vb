' Fixed list of construction detail keys and their display texts, with an empty None entry first.
Namespace Belsara.FixedDataObjects
<Serializable()> _
Public Class ConstructionDetailTypes
    Inherits BaseCollections.DataFixedKeyCollection(Of ConstructionDetailTypes, ConstructionDetailTypeKeys)

    Public Sub New()
        MyBase.New()

        ' Add returns the new item, so each Note is set on the same line rather than copied from
        ' Text in a loop. For some entries Note and Text differ, and callers that read Note get
        ' that separate string.
        Me.Add(ConstructionDetailTypeKeys.None, "").Note = ""
        Me.Add(ConstructionDetailTypeKeys.木造_在来工法, "木造（在来工法）").Note = "木造（在来工法）"
        Me.Add(ConstructionDetailTypeKeys.木造_２Ｘ４, "木造（２×４）").Note = "木造（２Ｘ４）"
        Me.Add(ConstructionDetailTypeKeys.木造_プレハブ, "木造（プレハブ）").Note = "木造（プレハブ）"
        Me.Add(ConstructionDetailTypeKeys.ＲＣ造_一般, "ＲＣ造（一般）").Note = "ＲＣ造（一般）"
        Me.Add(ConstructionDetailTypeKeys.ＲＣ造_プレハブ, "ＲＣ造（プレハブ）").Note = "ＲＣ造（プレハブ）"
        Me.Add(ConstructionDetailTypeKeys.Ｓ造_一般, "Ｓ造（一般）").Note = "Ｓ造（一般）"
        Me.Add(ConstructionDetailTypeKeys.Ｓ造_プレハブ, "Ｓ造（プレハブ）").Note = "Ｓ造（プレハブ）"
        Me.Add(ConstructionDetailTypeKeys.ＳＲＣ造, "ＳＲＣ造").Note = "鉄ＳＲＣ造骨造"

    End Sub
End Class
End Namespace
