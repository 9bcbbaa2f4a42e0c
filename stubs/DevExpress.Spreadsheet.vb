' Stands in for DevExpress.Spreadsheet, a commercial spreadsheet component: only the members the
' library calls, each handed on to ClosedXML.

Namespace DevExpress.Spreadsheet

    ''' <summary>
    ''' Each wrapper works directly on the ClosedXML workbook, sheet or range it holds, so edits
    ''' made through it land in the workbook it came from. SaveDocument ignores its format argument
    ''' and always writes xlsx through ClosedXML, whereas DevExpress writes whichever format it is
    ''' given.
    ''' </summary>
    Public Enum DocumentFormat
        Xlsx
    End Enum

    Public Enum UnderlineType
        [Single]
    End Enum

    Public Class Workbook

        Private libro As New ClosedXML.Excel.XLWorkbook

        Public Sub LoadDocument(contenido As Byte())
            libro = New ClosedXML.Excel.XLWorkbook(New MemoryStream(contenido))
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection
            Get
                Return New WorksheetCollection(libro)
            End Get
        End Property

        Public Sub SaveDocument(stream As Stream, format As DocumentFormat)
            libro.SaveAs(stream)
        End Sub

    End Class

    Public Class WorksheetCollection

        Private ReadOnly libro As ClosedXML.Excel.XLWorkbook

        Public Sub New(libro As ClosedXML.Excel.XLWorkbook)
            Me.libro = libro
        End Sub

        Default Public ReadOnly Property Item(nombre As String) As Worksheet
            Get
                Return New Worksheet(libro.Worksheet(nombre))
            End Get
        End Property

    End Class

    Public Class Worksheet

        Private ReadOnly hoja As ClosedXML.Excel.IXLWorksheet

        Public Sub New(hoja As ClosedXML.Excel.IXLWorksheet)
            Me.hoja = hoja
        End Sub

        Public ReadOnly Property Rows As RowCollection
            Get
                Return New RowCollection(hoja)
            End Get
        End Property

        Public Function Range(referencia As String) As CellRange
            Return New CellRange(hoja.Range(referencia))
        End Function

        Public Function Cells(referencia As String) As CellRange
            Return Range(referencia)
        End Function

        Public Sub MergeCells(rango As CellRange)
            rango.Rango.Merge()
        End Sub

    End Class

    Public Class RowCollection

        Private ReadOnly hoja As ClosedXML.Excel.IXLWorksheet

        Public Sub New(hoja As ClosedXML.Excel.IXLWorksheet)
            Me.hoja = hoja
        End Sub

        ' Inserts count rows at the zero-based row index; the rows there move down.
        Public Sub Insert(index As Integer, count As Integer)
            hoja.Row(index + 1).InsertRowsAbove(count)
        End Sub

    End Class

    Public Class CellRange

        Friend ReadOnly Rango As ClosedXML.Excel.IXLRange

        Public Sub New(rango As ClosedXML.Excel.IXLRange)
            Me.Rango = rango
        End Sub

        Public WriteOnly Property FillColor As System.Drawing.Color
            Set(value As System.Drawing.Color)
                Rango.Style.Fill.BackgroundColor = ClosedXML.Excel.XLColor.FromColor(value)
            End Set
        End Property

        Public ReadOnly Property Font As SpreadsheetFont
            Get
                Return New SpreadsheetFont(Rango)
            End Get
        End Property

        Public Sub SetValue(value As Object)
            Rango.Value = value
        End Sub

    End Class

    Public Class SpreadsheetFont

        Private ReadOnly rango As ClosedXML.Excel.IXLRange

        Public Sub New(rango As ClosedXML.Excel.IXLRange)
            Me.rango = rango
        End Sub

        Public WriteOnly Property Bold As Boolean
            Set(value As Boolean)
                rango.Style.Font.Bold = value
            End Set
        End Property

        Public WriteOnly Property UnderlineType As UnderlineType
            Set(value As UnderlineType)
                If value = Global.DevExpress.Spreadsheet.UnderlineType.Single Then rango.Style.Font.Underline = ClosedXML.Excel.XLFontUnderlineValues.Single
            End Set
        End Property

    End Class

End Namespace
