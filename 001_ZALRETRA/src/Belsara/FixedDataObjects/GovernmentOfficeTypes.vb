' Builds the fixed government office table: a blank None entry, then one entry per key from 大臣 up
' to 47, each with its Note copied from its text.
Imports Belsara.Data
Imports Belsara.Window
Imports Belsara.BaseCollections
Imports Belsara.FixedDataObjects

Namespace Belsara.FixedDataObjects
<Serializable()> _
Public Class GovernmentOfficeTypes
    Inherits DataFixedKeyCollection(Of GovernmentOfficeTypes, GovernmentOfficeTypeKeys) 'Enum

    Public Sub New()
        Me.Add(GovernmentOfficeTypeKeys.None, "")
        ' Steps by numeric value, so a value in this range with no named member gets its digits as
        ' its text.
        For _key As GovernmentOfficeTypeKeys = GovernmentOfficeTypeKeys.大臣 To CType(47, GovernmentOfficeTypeKeys)
            Me.Add(_key, _key.ToString)
        Next

        For Each o In Me
            o.Note = o.Text
        Next

    End Sub
End Class
End Namespace
