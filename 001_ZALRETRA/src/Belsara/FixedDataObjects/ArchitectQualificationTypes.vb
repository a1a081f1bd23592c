' Fixed list of architect qualification keys and their display texts, starting with an empty None
' entry; once the entries are added, the constructor copies each item's Text into its Note, so
' both read the same.
Namespace Belsara.FixedDataObjects
<Serializable()> _
Public Class ArchitectQualificationTypes
    Inherits BaseCollections.DataFixedKeyCollection(Of ArchitectQualificationTypes, ArchitectQualificationTypeKeys)

    Public Sub New()
        MyBase.New()

        Me.Add(ArchitectQualificationTypeKeys.None, "")
        Me.Add(ArchitectQualificationTypeKeys.一級, "一級")
        Me.Add(ArchitectQualificationTypeKeys.二級, "二級")
        Me.Add(ArchitectQualificationTypeKeys.木造, "木造")
        For Each item As BaseCollections.DataFixedKeyObjectItem(Of ArchitectQualificationTypes, ArchitectQualificationTypeKeys) In Me
            item.Note = item.Text
        Next

    End Sub
End Class
End Namespace
