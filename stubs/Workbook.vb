' Stand-in for Excel's Workbook: one sheet in memory; once closed, its sheet refuses access.
Namespace Microsoft.Office.Interop.Excel

    Public Class Workbook
        Private ReadOnly app As Application
        Private ReadOnly sheets As New List(Of Worksheet)
        Friend Closed As Boolean

        Friend Sub New(ByVal app As Application)
            Me.app = app
            sheets.Add(New Worksheet(Me))
        End Sub

        ' Index counts from 1, as in Excel.
        Public ReadOnly Property Worksheets(ByVal Index As Object) As Worksheet
            Get
                Return sheets(CInt(Index) - 1)
            End Get
        End Property

        ' Closes the workbook unless a WorkbookBeforeClose handler of the application cancels.
        Public Sub Close()
            If app.OnBeforeClose(Me) Then Closed = True
        End Sub
    End Class

End Namespace
