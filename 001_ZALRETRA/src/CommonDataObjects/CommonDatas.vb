' Keeps the open user master documents for one Root. It creates them, names untitled ones, tracks
' the active one and raises ItemAdded and ActiveItemChanged. Open loads a document from a given or
' chosen path and adds it only when loading succeeds, and Close closes every document, clearing
' the list only if all of them closed.
Imports ZALRETRA
Imports Belsara.BaseCollections

Namespace CommonDataObjects
#Region "CommonData"
''' <summary>
''' マスターファイル一覧リスト
''' </summary>
''' <remarks></remarks>
<Serializable()> _
Public Class CommonDatas
	Inherits CountKeyCollectionBase(Of CommonDatas, CommonData)

#Region "イベント"
	Public Event ItemAdded As CommonDatasEventHandler
	Public Event ActiveItemChanged As EventHandler
#End Region

	<NonSerialized()> Private _root As Root = Nothing
	Private _activeItem As CommonData = Nothing
	Private _activeItemChanging As Boolean = False
	''' <summary>
	''' Counter for untitled names: the first untitled document gets "ユーザーマスター1", the next one 2.
	''' </summary>
	Private _nameNumber As Integer = 1

	Public Sub New(ByVal root As Root)
		_root = root
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If Not _disposed Then
			_root = Nothing
			_activeItem = Nothing

			MyBase.Dispose(disposing)
		End If
	End Sub

	Protected Overrides Function CreateItem(ByVal key As Integer, ByVal args As ObjectCreateItemArgs) As Object
		Return New CommonData(Me, key)
	End Function

	Public Overridable ReadOnly Property Root() As Root
		Get
			Return _root
		End Get
	End Property

	Public Overridable Property ActiveItem() As CommonData
		Get
			Return _activeItem
		End Get
		Set(ByVal value As CommonData)
			' Setting the same value, or the nested set that comes from the Activate call below,
			' does nothing. The event fires after the field changes, with a Nothing document when
			' the active item is cleared.
			If _activeItem IsNot value AndAlso Not _activeItemChanging Then
				_activeItemChanging = True

				If value IsNot Nothing Then
					value.Activate()
				End If

				_activeItem = value

				RaiseEvent ActiveItemChanged(Me, New CommonDataEventArgs(_activeItem))

				_activeItemChanging = False
			End If
		End Set
	End Property

	Protected Overrides Sub Add(ByVal item As CommonData)
		If item.FilePath.Length = 0 Then
			' The Text setter marks the item unsaved, so Saved is reset afterwards.
			item.Text = "ユーザーマスター" & _nameNumber.ToString
			item.Saved = True
			_nameNumber += 1
		End If

		MyBase.Add(item)

		' Keeps the next key past every added key: adding key 3 while _newKey is 2 makes it 4.
		If item.Key >= _newKey Then
			_newKey = item.Key + 1
		End If

		RaiseEvent ItemAdded(Me, New CommonDataEventArgs(item))
	End Sub

	Public Function Open(ByVal filePath As String) As CommonData
		Dim document As CommonData = Nothing

		If filePath.Length = 0 Then
			Dim openFileDlg As New OpenFileDialog()
			openFileDlg.InitialDirectory = _root.AppConfig.CurrentFolderPath
			openFileDlg.Filter = "すべてのファイル (*.*)|*.*|" & _
				Application.ProductName & " ファイル (*" & CommonData.DefaultFileExtension & ")|*" & CommonData.DefaultFileExtension
			' FilterIndex is 1-based, so 2 preselects the filter for the product's own extension.
			openFileDlg.FilterIndex = 2
			If openFileDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
				filePath = openFileDlg.FileName
			End If

			openFileDlg.Dispose()
			openFileDlg = Nothing
		End If

		If filePath.Length <> 0 Then
			document = Me.CreateItem(_newKey, New ObjectCreateItemArgs(ItemType))

			' Open sets FilePath, so Add does not give this document an untitled name.
			If document.Open(filePath) Then
				Me.Add(document)
			Else
				document = Nothing
			End If
		End If

		Return document
	End Function

	Public Function Close() As Boolean
		Dim success As Boolean = True

		' Runs from last to first and stops at the first document whose Close fails; Clear runs
		' only when every Close succeeded.
		For index As Integer = Me.Count - 1 To 0 Step -1
			If Not Me.ItemAt(index).Close Then
				success = False
				Exit For
			End If
		Next

		If success Then
			Me.Clear()
		End If

		Return success
	End Function

End Class
#End Region

End Namespace
