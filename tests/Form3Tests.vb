' Each test opens the Data window as the program does, through the default instances of My.Forms,
' feeds grid rows one at a time with the timers ticking between them, and reads the stand-in sheet.
Public Class Form3Tests
    Implements IDisposable

    Private ReadOnly errors As New List(Of Exception)
    ''' <summary>
    ''' Exceptions thrown on the UI thread while the message loop is being pumped land here instead
    ''' of ending the run, so a test can assert that there were none.
    ''' </summary>
    Private ReadOnly onError As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)

    Public Sub New()
        AddHandler Application.ThreadException, onError
        ' The My.Forms default instances outlive a test, so the Form2 state that Form3 reads is
        ' put back to zero and an empty label before each test.
        With MyProject.Forms.Form2
            .etatreset = 0
            .nblignexlreset = 0
            .premierlancement = 0
            .Label34.Text = ""
        End With
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms default instance to Nothing disposes it, so the next test's Open gets
        ' a new Form3 with a new workbook.
        MyProject.Forms.Form3 = Nothing
        RemoveHandler Application.ThreadException, onError
    End Sub

    ' The Data window with a counter column and the acquisition time in column 1, shown.
    Private Shared Function Open() As Form3
        Dim f As Form3 = MyProject.Forms.Form3
        f.DataGridView1.Columns.Add("n", "N")
        f.DataGridView1.Columns.Add("t", "Time")
        f.Show()
        Pump()
        Return f
    End Function

    ''' <summary>
    ''' Runs the message loop for ms milliseconds, 300 by default, so that Form3's timers can tick
    ''' and handle what the grid holds.
    ''' </summary>
    Private Shared Sub Pump(Optional ms As Integer = 300)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    Private Shared Sub AddRow(f As Form3, n As String, t As String)
        f.DataGridView1.Rows.Add(n, t)
        Pump()
    End Sub

    ''' <summary>
    ''' Sheet rows count from 1, and row 1 holds the column headers, so grid row n is expected on
    ''' sheet row n + 1.
    ''' </summary>
    Private Shared Function Cell(f As Form3, row As Integer, column As Integer) As Object
        Return f.xlWorkSheet.Cells(row, column).Value
    End Function

    <Fact>
    Public Sub OpeningConnectsToExcelWithHeaderRow()
        Dim f = Open()
        Assert.True(f.xlApp.Visible)
        Assert.Equal("N", Cell(f, 1, 1))
        Assert.Equal("Time", Cell(f, 1, 2))
        Assert.Equal(1, f.xlWorkSheet.UsedRange.Rows.Count)
    End Sub

    <Fact>
    Public Sub RowsAreCopiedAndGoOnBelowKeptRowsAfterReset()
        Dim f = Open()
        AddRow(f, "1", "0.1")
        ' Two rows arriving between two ticks both go in, one under the other.
        f.DataGridView1.Rows.Add("2", "0.2")
        AddRow(f, "3", "0.3")
        For r = 1 To 3
            Assert.Equal(r.ToString, Cell(f, r + 1, 1))
        Next
        f.DataGridView1.Rows.Clear()
        ' Acts as a reset from the acquisition that keeps 3 rows on the sheet, after the grid
        ' itself has been emptied.
        MyProject.Forms.Form2.nblignexlreset = 3
        MyProject.Forms.Form2.etatreset = 1
        Pump()
        AddRow(f, "a", "1")
        f.DataGridView1.Rows.Add("b", "2")
        AddRow(f, "c", "3")
        ' The header is on row 1 and rows 1, 2 and 3 are on sheet rows 2 to 4. After the reset
        ' with nblignexlreset = 3, the first new grid row goes to row 3 + 2 = 5, so a, b and c
        ' fill rows 5 to 7.
        Assert.Equal(New Object() {"1", "2", "3", "a", "b", "c"}, Enumerable.Range(2, 6).Select(Function(r) Cell(f, r, 1)).ToArray())
        Assert.Equal("3", Cell(f, 7, 2))
        ' One header row plus six data rows gives 7 used rows.
        Assert.Equal(7, f.xlWorkSheet.UsedRange.Rows.Count)
        Assert.Empty(errors)
    End Sub

    <Fact>
    Public Sub TempsacqFollowsLastRowOnlyInValvesModeAfterFirstLaunch()
        Dim f = Open()
        MyProject.Forms.Form2.Label34.Text = "Mode vannes"
        MyProject.Forms.Form2.premierlancement = 1
        AddRow(f, "1", "0.5")
        ' With "Mode vannes" and premierlancement = 1, tempsacq is expected to hold column 1 of
        ' the last row. A change of either condition leaves the last value, 1.5, in place.
        Assert.Equal("0.5", f.tempsacq)
        AddRow(f, "2", "1.5")
        Assert.Equal("1.5", f.tempsacq)
        MyProject.Forms.Form2.Label34.Text = "Mode continu"
        AddRow(f, "3", "2.5")
        Assert.Equal("1.5", f.tempsacq)
        MyProject.Forms.Form2.Label34.Text = "Mode vannes"
        MyProject.Forms.Form2.premierlancement = 0
        AddRow(f, "4", "3.5")
        Assert.Equal("1.5", f.tempsacq)
    End Sub

    <Fact>
    Public Sub ClosingTheWorkbookTakesLastTimeOnce()
        Dim f = Open()
        AddRow(f, "1", "0.5")
        AddRow(f, "2", "1.5")
        ' Close raises WorkbookBeforeClose through the stub application, and Form3's handler is
        ' expected to copy the last row's time and set etatexcel to 1.
        f.xlWorkBook.Close()
        Assert.Equal("1.5", f.tempsacq)
        Assert.Equal(1, f.etatexcel)
        f.etatexcel = 0
        AddRow(f, "3", "2.5")
        ' Closing a second workbook after etatexcel is cleared must change neither value. This
        ' shows that the handler acts only on the first close.
        f.xlApp.Workbooks.Add().Close()
        Assert.Equal("1.5", f.tempsacq)
        Assert.Equal(0, f.etatexcel)
    End Sub

    <Fact>
    Public Sub ClosingTheWorkbookWithAnEmptyGridStillSetsEtatexcel()
        Dim f = Open()
        f.xlWorkBook.Close()
        Assert.Equal(1, f.etatexcel)
        Assert.Null(f.tempsacq)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowSavesSettingsAndReleasesExcel()
        Dim f = Open()
        Dim saved = False
        ' Set when the application settings are saved while the window closes.
        Dim onSaving As System.Configuration.SettingsSavingEventHandler = Sub(s, e) saved = True
        AddHandler MySettings.Default.SettingsSaving, onSaving
        Try
            f.Close()
        Finally
            RemoveHandler MySettings.Default.SettingsSaving, onSaving
        End Try
        Assert.True(saved)
        Assert.True(f.IsDisposed)
        Assert.Empty(errors)
    End Sub

    <Fact>
    Public Sub Timer1KeepsTickingAfterTheWorkbookIsClosed()
        Dim f = Open()
        AddRow(f, "1", "0.5")
        f.xlWorkBook.Close()
        AddRow(f, "2", "1.5")
        Assert.Empty(errors)
        ' A row added after the workbook is closed must raise no exception, and Timer1 must stay
        ' enabled.
        Assert.True(f.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub TheProgramStartsWithTheDataWindow()
        Dim main As Form = Nothing
        ' Idle is raised once Run's message loop is waiting. Closing the Form3 found there ends
        ' Run, which shows that Form3 is the window the program starts with.
        Dim onIdle As EventHandler = Sub(s, e)
                                         main = Application.OpenForms.OfType(Of Form3)().FirstOrDefault()
                                         If main IsNot Nothing Then main.Close()
                                     End Sub
        AddHandler Application.Idle, onIdle
        Try
            MyProject.Application.Run(New String() {})
        Finally
            RemoveHandler Application.Idle, onIdle
        End Try
        ' Run returns once its main form is closed.
        Assert.NotNull(main)
    End Sub
End Class
