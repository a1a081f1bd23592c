' Keeps one shared, read-only instance of each fixed lookup collection and defines the prefecture
' collection. Reading any shared field runs all of the class's shared initializers, so Load builds
' every collection at once instead of on first use.
Imports Belsara.BaseCollections

Namespace Belsara.FixedDataObjects
<Serializable()> Public NotInheritable Class FixedDatas

#Region " Singleton "
    Public Shared ReadOnly AssessItemTypes As New AssessItemTypes()
    Public Shared ReadOnly DisplayItemTypes As New DisplayItemTypes()
    Public Shared ReadOnly PrefectureTypes As New PrefectureTypes()
    Public Shared ReadOnly ConstructionDetailTypes As New ConstructionDetailTypes()
    Public Shared ReadOnly GovernmentOfficeTypes As New GovernmentOfficeTypes()
    Public Shared ReadOnly ArchitectQualificationTypes As New ArchitectQualificationTypes()
    Public Shared ReadOnly EnergySavingRegionTypes As New EnergySavingRegionTypes()
    ''' <summary>
    ''' Private so the class is never instantiated; its members are reached through the shared
    ''' fields.
    ''' </summary>
    Private Sub New()
    End Sub
#End Region

    Public Shared Sub Load()

        Dim aNOP As Object

        aNOP = AssessItemTypes
        aNOP = DisplayItemTypes
        aNOP = PrefectureTypes
        aNOP = ConstructionDetailTypes
        aNOP = GovernmentOfficeTypes
        aNOP = ArchitectQualificationTypes
        aNOP = EnergySavingRegionTypes

    End Sub

End Class

<Serializable()> Public Class PrefectureTypes
    Inherits DataFixedKeyCollection(Of PrefectureTypes, PrefectureTypeKeys)

    Public Sub New()
        MyBase.New()
        Add(PrefectureTypeKeys.None, "")
        ' The For loop steps the enum by one, so every value from 北海道 through 沖縄県, including any
        ' in between, gets an entry whose text is its enum name.
        For e As PrefectureTypeKeys = PrefectureTypeKeys.北海道 To PrefectureTypeKeys.沖縄県
            Add(e, e.ToString())
        Next
        '備考に完全名称を設定
        For Each Item As DataFixedKeyObjectItem(Of PrefectureTypes, PrefectureTypeKeys) In Me
            ' Runs after both adds, so the None entry gets a Note too.
            Item.Note = Item.Text
        Next
    End Sub

End Class

End Namespace
