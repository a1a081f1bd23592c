' Two concrete documents that differ only in their title text and template workbook. Both report
' A4 and fill their updaters from their selected sheets, so CreateFile updates those sheets and
' deletes the rest. A dictionary of sheet names to page counts is also defined here.
Namespace Belsara.PrintDocumentObjects

    <Serializable()>
    Public Class PrintDocumentOfLongTermDesignContent
        Inherits PrintDocumentExportBase

        ''' <summary>
        ''' Text set here becomes the output file's base name through FileName.
        ''' </summary>
        Public Sub New(ownerCollection As PrintDocumentCollection)
            MyBase.New(ownerCollection)

            Text = "長期設計内容説明書"

        End Sub

        ''' <summary>
        ''' Relative to the Templates folder beside the executable; the output file keeps this
        ''' template's extension.
        ''' </summary>
        Public Overrides ReadOnly Property TemplateFileName As String
            Get
                Return "長期設計内容説明書_Excel\長期設計内容説明書.xlsx"
            End Get
        End Property

        Public Overrides ReadOnly Property PaperSizeName As String
            Get
                Return "A4"
            End Get
        End Property

        Public Overrides Property SelectedSheets As System.Collections.Generic.List(Of PrintSheetBase)
            Get
                Return _selectedSheets
            End Get
            Set(value As System.Collections.Generic.List(Of PrintSheetBase))
                _selectedSheets = value
            End Set
        End Property

        ''' <summary>
        ''' One updater per selected sheet in list order; a sheet whose name is absent from the
        ''' template is skipped by UpdateWorkSheets.
        ''' </summary>
        Protected Overrides Sub AppendSheetUpdaters(sheetUpdaters As SheetUpdaterCollection)
            'Sheet object
            For Each sheet In _selectedSheets
                sheetUpdaters.Add(sheet.SheetName, sheet)
            Next
        End Sub
    End Class

    <Serializable()>
    Public Class PrintDocumentOfLongTermDesignContentSub
        Inherits PrintDocumentExportBase

        ''' <summary>
        ''' Same construction as the document above; only the title and the template differ.
        ''' </summary>
        Public Sub New(ownerCollection As PrintDocumentCollection)
            MyBase.New(ownerCollection)

            Text = "長期設計内容説明書(混構造)"

        End Sub

        Public Overrides ReadOnly Property TemplateFileName As String
            Get
                Return "長期設計内容説明書_Excel\長期設計内容説明書(混構造).xlsx"
            End Get
        End Property

        Public Overrides ReadOnly Property PaperSizeName As String
            Get
                Return "A4"
            End Get
        End Property

        Public Overrides Property SelectedSheets As System.Collections.Generic.List(Of PrintSheetBase)
            Get
                Return _selectedSheets
            End Get
            Set(value As System.Collections.Generic.List(Of PrintSheetBase))
                _selectedSheets = value
            End Set
        End Property

        Protected Overrides Sub AppendSheetUpdaters(sheetUpdaters As SheetUpdaterCollection)
            'Sheet object
            For Each sheet In _selectedSheets
                sheetUpdaters.Add(sheet.SheetName, sheet)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' Keys use the dictionary's default string comparer, so sheet names here are case-sensitive.
    ''' </summary>
    Public Class SheetNameWithPageCountCollection
        Inherits System.Collections.Generic.Dictionary(Of String, Integer)

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A repeated sheet name throws ArgumentException, as Dictionary.Add does.
        ''' </summary>
        Public Overloads Sub Add(sheetName As String, pageCount As Integer)
            MyBase.Add(sheetName, pageCount)
        End Sub

    End Class
End Namespace
