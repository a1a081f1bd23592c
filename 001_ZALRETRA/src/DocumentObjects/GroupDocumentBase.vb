' A document part that owns a GroupCollection and sends the base class's get, set and remove value
' calls to the data of _destGroup. _destGroup follows the active group through the collection's
' ActiveGroupChanged event. DestGroup can also point the calls at another group without changing
' which group is active. The handler re-raises a parameterless ActiveGroupChanged unless
' PrintingFlg is set.
Imports Belsara.BaseCollections
Imports System.Xml
Imports Belsara.Utilitys

Namespace DocumentObjects
    Public MustInherit Class GroupDocumentBase
        Inherits SimpleDocumentBase

        Public Event ActiveGroupChanged()

        ''' <summary>
        ''' Declared WithEvents so that _groups_ActiveGroupChanged receives the collection's events.
        ''' </summary>
        Private WithEvents _groups As GroupCollection = Nothing

        ''' <summary>
        ''' Target of the Base* methods, which dereference it. It stays Nothing until a group is
        ''' activated or DestGroup is set.
        ''' </summary>
        Private _destGroup As Group = Nothing

        Public Sub New(ByVal document As Document)
            MyBase.New(document)
            _groups = New GroupCollection(_document)
        End Sub

        Public Property ActiveGroup As Group
            Get
                Return _groups.ActiveGroup
            End Get
            Set(ByVal value As Group)
                ' Activation goes through Group.Activate, so the collection's setter and event
                ' run. A group outside this collection is ignored here without a message.
                If value Is Nothing Then
                    _groups.ActiveGroup = Nothing
                ElseIf _groups.Contains(value) Then
                    value.Activate()
                End If
            End Set
        End Property

        Public ReadOnly Property ActiveGroupKey As Integer
            Get
                Return ActiveGroup.Key
            End Get
        End Property

        ''' <summary>
        ''' Returns the base class dictionary, not a group's data.
        ''' </summary>
        Public Overrides ReadOnly Property DataDictionary As System.Collections.Generic.Dictionary(Of Integer, String)
            Get
                Return MyBase._dataDictionary
            End Get
        End Property

        Public Overrides Sub Import(ByVal source As SimpleDocumentBase)
            'グーループの追加
            For Each sourceGroup As Group In DirectCast(source, GroupDocumentBase).Groups
                Me.Groups.Add.Import(sourceGroup)
            Next
            '記事のコピー
            Descriptions.Clear()
            For Each pair In source.Descriptions
                Dim descriptionDictionary As New Dictionary(Of DescriptionItemKeys, String)
                Descriptions.Add(pair.Key, descriptionDictionary)
                For Each splitPair In pair.Value
                    descriptionDictionary.Add(splitPair.Key, splitPair.Value)
                Next
            Next
        End Sub


        Public Overrides Sub Clear()
            ' Clears only the active group's data.
            ActiveGroup.DataDictionary.Clear()
        End Sub

        Public Overridable ReadOnly Property Groups As GroupCollection
            Get
                Return _groups
            End Get
        End Property

        Public Overrides Sub LoadXml(ByVal parent As System.Xml.XmlElement)

        End Sub

        Public Overrides Sub AppendXml(ByVal parent As System.Xml.XmlElement)

        End Sub

        Public Property DestGroup As Group
            Get
                Return _destGroup
            End Get
            Set(ByVal value As Group)
                _destGroup = value
            End Set
        End Property

        Public Overridable Sub Grouping()

        End Sub

        Public Overrides Function BaseGetValue(ByVal key As Integer) As String
            Dim result As String = ""
            ' A missing key gives "".
            If Not _destGroup.DataDictionary.TryGetValue(key, result) Then
                result = ""
            End If
            Return result
        End Function

        Public Overrides Function BaseTryGetValue(ByVal key As Integer, ByRef value As String) As Boolean
            Return _destGroup.DataDictionary.TryGetValue(key, value)
        End Function

        Public Overrides Sub BaseSetValue(ByVal key As Integer, ByVal value As String)
            With _destGroup.DataDictionary
                ' An empty value removes the key instead of storing "". Setting key 5 to ""
                ' removes key 5.
                If value.Length > 0 Then
                    If .ContainsKey(key) Then
                        .Item(key) = value
                    Else
                        .Add(key, value)
                    End If
                Else
                    If .ContainsKey(key) Then
                        .Remove(key)
                    End If
                End If
            End With
        End Sub

        Public Overrides Sub BaseRemoveValue(ByVal key As Integer)
            With _destGroup.DataDictionary
                If .ContainsKey(key) Then
                    .Remove(key)
                End If
            End With
        End Sub

        Private Sub _groups_ActiveGroupChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _groups.ActiveGroupChanged
            ' Runs only when the collection raises the event. Activating with the event
            ' suppressed, or setting ActiveGroup to Nothing, leaves _destGroup on the previous
            ' group.
            _destGroup = _groups.ActiveGroup
            If Not PrintingFlg Then
                RaiseEvent ActiveGroupChanged()
            End If
        End Sub

    End Class

End Namespace
