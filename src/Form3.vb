Imports Microsoft.Office.Interop
Public Class Form3

    Public xlApp As New Excel.Application
    Public xlWorkBook As Excel.Workbook
    Public xlWorkSheet As Excel.Worksheet
    Dim misValue As Object = System.Reflection.Missing.Value
    Dim i As Integer
    Dim j As Integer
    Dim usedRowsCountxl As Integer
    Dim usedRowsCountdgv As Integer
    Public etatexcel As Integer = 0
    Public tempsacq As String
    Private EventDel_BeforeBookClose As Excel.AppEvents_WorkbookBeforeCloseEventHandler

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form3_Load
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        xlApp.Visible = True
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        xlWorkSheet = xlWorkBook.Worksheets(1)
        ' Row 1 holds the column headers; the data rows follow from row 2.
        For j = 1 To Me.DataGridView1.ColumnCount
            xlWorkSheet.Cells(1, j) = Me.DataGridView1.Columns(j - 1).HeaderText
        Next
        EventDel_BeforeBookClose = New Excel.AppEvents_WorkbookBeforeCloseEventHandler(AddressOf BeforeBookClose)
        AddHandler xlApp.WorkbookBeforeClose, EventDel_BeforeBookClose
        Timer1.Start()
        Timer2.Start()
    End Sub

    Private Sub BeforeBookClose(ByVal Wb As Excel.Workbook, ByRef Cancel As Boolean)
        Dim theExcelAppEvent As New Runtime.InteropServices.ComAwareEventInfo(GetType(Microsoft.Office.Interop.Excel.AppEvents_Event), "WorkbookBeforeClose")
        ' Unhooked on the first call, so the last acquisition time is taken only once.
        theExcelAppEvent.RemoveEventHandler(Me.xlApp, EventDel_BeforeBookClose)
        If Me.DataGridView1.RowCount > 0 Then Me.tempsacq = Me.DataGridView1.Item(1, DataGridView1.RowCount - 1).Value.ToString
        etatexcel = 1

    End Sub


    Private Sub releaseObject(ByVal obj As Object)
        Try
            ' If obj is a COM object, use ReleaseComObject to release it:
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            'use the generation garbage collector for the specified object as the specified object should be about to go out of the scope
            GC.Collect()
        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Any failure, such as a closed workbook, is swallowed so the 10 ms timer keeps ticking.
        Try
            ' Sheet rows minus one header row give the data rows already copied; with 6 used rows
            ' that is 5, so grid row index 5 goes to sheet row 7, one row a tick.
            Me.usedRowsCountxl = (xlWorkSheet.UsedRange.Rows.Count - 1)
            Me.usedRowsCountdgv = Me.DataGridView1.RowCount
            If Me.usedRowsCountdgv = Me.usedRowsCountxl Then

            Else : If Form2.etatreset = 0 Then
                    For i As Integer = 1 To Me.DataGridView1.ColumnCount
                        xlWorkSheet.Cells(Me.usedRowsCountxl + 2, i) = Me.DataGridView1.Item(i - 1, Me.usedRowsCountxl).Value.ToString
                    Next
                Else

                    For i As Integer = 1 To Me.DataGridView1.ColumnCount
                        ' After a reset, the sheet keeps its earlier rows, so the grid row is
                        ' shifted back by nblignexlreset, the count of those rows.
                        xlWorkSheet.Cells(Me.usedRowsCountxl + 2, i) = Me.DataGridView1.Item(i - 1, Me.usedRowsCountxl - Form2.nblignexlreset).Value.ToString
                    Next
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub Form3_Closing(ByVal sender As System.Object, ByVal cancelEvent As System.EventArgs) Handles MyBase.Closing
        My.Settings.Save()
        releaseObject(Me.xlApp)
        releaseObject(Me.xlWorkBook)
        releaseObject(Me.xlWorkSheet)
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' RowCount above zero guards reading the last row.
        If Form2.Label34.Text.Contains("vannes") And Form2.premierlancement = 1 And Me.DataGridView1.RowCount > 0 Then
            Me.tempsacq = Me.DataGridView1.Item(1, DataGridView1.RowCount - 1).Value.ToString
        End If
    End Sub
End Class
