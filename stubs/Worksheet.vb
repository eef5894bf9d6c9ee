' Stand-in for Excel's Worksheet and Range: cell values kept in memory, addressed from row 1, column 1.
Namespace Microsoft.Office.Interop.Excel

    Public Class Worksheet
        Private ReadOnly book As Workbook
        Private ReadOnly values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        Friend Sub New(ByVal book As Workbook)
            Me.book = book
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                CheckOpen()
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        ' From the first used row and column to the last ones; cell A1 alone on an empty sheet.
        Public ReadOnly Property UsedRange As Range
            Get
                CheckOpen()
                If values.Count = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Dim top As Integer = values.Keys.Min(Function(k) k.Item1)
                Dim left As Integer = values.Keys.Min(Function(k) k.Item2)
                Return New Range(Me, top, left, values.Keys.Max(Function(k) k.Item1) - top + 1, values.Keys.Max(Function(k) k.Item2) - left + 1)
            End Get
        End Property

        Friend Property Value(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                CheckOpen()
                Dim v As Object = Nothing
                values.TryGetValue(Tuple.Create(row, column), v)
                Return v
            End Get
            Set(ByVal v As Object)
                CheckOpen()
                values(Tuple.Create(row, column)) = v
            End Set
        End Property

        Private Sub CheckOpen()
            If book.Closed Then Throw New System.Runtime.InteropServices.COMException("The workbook of this sheet is closed.")
        End Sub
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Private ReadOnly row, column, height, width As Integer
        Private ReadOnly byRows As Boolean

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer, ByVal height As Integer, ByVal width As Integer, Optional ByVal byRows As Boolean = False)
            Me.sheet = sheet
            Me.row = row
            Me.column = column
            Me.height = height
            Me.width = width
            Me.byRows = byRows
        End Sub

        ' The cell at RowIndex, ColumnIndex of this range; setting it stores the value.
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(sheet, row + CInt(RowIndex) - 1, column + CInt(ColumnIndex) - 1, 1, 1)
            End Get
            Set(ByVal v As Object)
                sheet.Value(row + CInt(RowIndex) - 1, column + CInt(ColumnIndex) - 1) = v
            End Set
        End Property

        ' The value of the range's first cell.
        Public ReadOnly Property Value As Object
            Get
                ' Excel gives a two-dimensional array as the Value of a range of more than one
                ' cell, but this stub always gives the value of the range's first cell.
                Return sheet.Value(row, column)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(sheet, row, column, height, width, True)
            End Get
        End Property

        ' Rows of a Rows range, cells otherwise.
        Public ReadOnly Property Count As Integer
            Get
                Return If(byRows, height, height * width)
            End Get
        End Property
    End Class

End Namespace
