''' <summary>
''' Drives a shown Form1 through its buttons and number box as a user does, pumping messages while
''' time passes. Each test starts from the default settings. Times are compared as at-least values.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Form As Form1

    Public Sub New()
        ChangeStopwatch.My.Settings.Reset()
        Form = New Form1()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ''' <summary>
    ''' Pumps messages so the form's WinForms timers can tick on this thread while the test waits.
    ''' The loop runs at least once, and the 10 ms sleep keeps it from spinning the processor.
    ''' </summary>
    Private Shared Sub Pump(milliseconds As Integer)
        Dim watch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < milliseconds
    End Sub

    ''' <summary>
    ''' Clock labels read as h:mm:ss text, so TimeSpan.Parse turns, for example, "00:00:01" into 1.0
    ''' seconds.
    ''' </summary>
    Private Shared Function Seconds(label As Label) As Double
        Return TimeSpan.Parse(label.Text).TotalSeconds
    End Function

    ''' <summary>
    ''' Counts how many of the eight clock timers are enabled, which tells the test how many clocks
    ''' are counting at once.
    ''' </summary>
    Private Function RunningClocks() As Integer
        Return {Form.Timer1, Form.Timer2, Form.Timer3, Form.Timer4, Form.Timer5, Form.Timer6, Form.Timer7, Form.Timer8}.Count(Function(t) t.Enabled)
    End Function

    ''' <summary>
    ''' Clicks the Excel button and closes each message box it shows. Returns their titles.
    ''' </summary>
    Private Function ClickExcel() As List(Of String)
        ' PerformClick does not return while a modal message box is open. A WinForms timer still
        ' ticks inside that box's message loop, so it closes every open form other than Form1
        ' every 200 ms and records each title.
        Dim titles As New List(Of String)
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot Form1).ToList()
                                            titles.Add(box.Text)
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            Form.Button0.PerformClick()
        End Using
        Return titles
    End Function

    <Fact>
    Public Sub StartOpensForm1WithTheSavedState()
        ChangeStopwatch.My.Settings.TextBox8 = "Gespeichert"
        ChangeStopwatch.My.Settings.AnzahlUhren = 2
        ChangeStopwatch.My.Settings.TimSpan8a = New TimeSpan(-1, -1, -1, -15)
        Dim shown As Form1 = Nothing
        Dim label = "", width = 0, visible = False
        ' Run blocks until its main form closes, so this timer reads and closes the new form from
        ' within Run's message loop. It stops on its first tick so it acts only once.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        closer.Stop()
                                        ' The fixture's own Form1 is also open, so the form that
                                        ' Run created is picked out by excluding it.
                                        shown = Application.OpenForms.OfType(Of Form1)().First(Function(f) f IsNot Form)
                                        visible = shown.Visible
                                        label = shown.TextBox8.Text & " " & shown.Label8.Text
                                        width = shown.Width
                                        shown.Close()
                                    End Sub
            closer.Start()
            ' Run returns only when its main form has closed.
            Call New ChangeStopwatch.My.MyApplication().Run(New String() {})
        End Using
        Assert.True(visible)
        ' The saved span is -1 day, -1 hour, -1 minute and -15 seconds, so the label is expected
        ' to show 24 + 1 = 25 hours, 1 minute and 15 seconds, without a sign.
        Assert.Equal("Gespeichert 25:01:15", label)
        ' The widths in these tests follow 60 + 200 × clocks: 2 gives 460, 3 gives 660 and 5 gives
        ' 1060.
        Assert.Equal(460, width)
        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartStoppWeiterTimesATask()
        Form.Button1.PerformClick()
        Pump(1100)
        Assert.True(Seconds(Form.Label1) >= 1)
        Assert.Equal("Stopp", Form.Button1.Text)
        Assert.Equal(Color.Red, Form.Button1.ForeColor)
        Assert.False(Form.Button2.Enabled)
        Assert.False(Form.Button0.Enabled)

        ' The second click pauses the clock, so its text must stay the same through the next
        ' second of pumping.
        Form.Button1.PerformClick()
        Dim kept = Form.Label1.Text
        Pump(1100)
        Assert.Equal(kept, Form.Label1.Text)
        Assert.Equal("Weiter", Form.Button1.Text)
        Assert.Equal(Color.Green, Form.Button1.ForeColor)
        Assert.True(Form.Button2.Enabled)
        Assert.True(Form.Button0.Enabled)

        Form.Button1.PerformClick()
        Pump(1100)
        ' Weiter resumes from the kept time rather than from zero.
        Assert.True(Seconds(Form.Label1) >= TimeSpan.Parse(kept).TotalSeconds + 1)
    End Sub

    <Fact>
    Public Sub StartingAClockPausesTheRunningOne()
        Form.Button1.PerformClick()
        Pump(1100)
        ' Starting clock 2 while clock 1 runs must pause clock 1, leaving exactly one timer
        ' enabled.
        Form.Button3.PerformClick()
        Dim kept = Form.Label1.Text
        Pump(1100)
        Assert.Equal(kept, Form.Label1.Text)
        Assert.True(Seconds(Form.Label1) >= 1)
        Assert.Equal("Weiter", Form.Button1.Text)
        Assert.True(Form.Button2.Enabled)
        Assert.Equal("Stopp", Form.Button3.Text)
        Assert.True(Seconds(Form.Label2) >= 1)
        Assert.Equal(1, RunningClocks())
    End Sub

    <Fact>
    Public Sub ResetClearsAPausedClock()
        Form.Button1.PerformClick()
        Pump(1100)
        Form.Button1.PerformClick()
        Form.Button2.PerformClick()
        Assert.Equal("00:00:00", Form.Label1.Text)
        Assert.Equal("Start", Form.Button1.Text)
        Assert.False(Form.Button2.Enabled)

        Form.Button1.PerformClick()
        ' 300 ms is under one second, so the label still reads zero only if counting restarted
        ' from zero rather than from the time before the reset.
        Pump(300)
        Assert.Equal("00:00:00", Form.Label1.Text)
    End Sub

    <Fact>
    Public Sub NumberBoxSetsTheWindowWidth()
        Form.NumericUpDown1.Value = 3
        Assert.Equal(660, Form.Width)
    End Sub

    <Fact>
    Public Sub ExcelButtonAppendsTheTotalsUnderTheirHeader()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim before = Environment.CurrentDirectory
        ' The working directory is switched to a fresh temporary folder and restored in Finally,
        ' so later tests see the directory they started with.
        Environment.CurrentDirectory = folder
        Try
            Form.Button1.PerformClick()
            Pump(1100)
            Form.Button1.PerformClick()
            ' Only the first export shows a box, titled Information. The second export adds a row
            ' under the same header, and changing TextBox2 makes the third export write a new
            ' header.
            Assert.Equal({"Information"}, ClickExcel())
            Assert.Empty(ClickExcel())
            Form.TextBox2.Text = "Pause"
            Assert.Empty(ClickExcel())

            ' Path.Combine returns its second argument unchanged when that argument is rooted, so
            ' this opens C:\ChangeStopwatch.xlsx.
            Using book As New XLWorkbook(Path.Combine(folder, "C:\ChangeStopwatch.xlsx"))
                Dim sheet = book.Worksheet("Tabelle1")
                Assert.Equal("ChangeStopwatch", sheet.Cell("A1").GetString())
                Assert.True(sheet.Cell("A1").Style.Font.Bold)
                ' Trace of the three exports: header at row 2 with totals in rows 3 and 4, then a
                ' header at row 5 because C5 now reads Pause instead of Nr. 2, then totals in row
                ' 6.
                For Each header In {2, 5}
                    Assert.True(sheet.Cell(header, 1).IsEmpty())
                    Assert.True(sheet.Range(header, 2, header, 9).Cells().All(Function(c) c.Style.Font.Bold AndAlso c.Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center))
                    Assert.Equal("Allgemein", sheet.Cell(header, 2).GetString())
                    Assert.Equal("Nr. 8", sheet.Cell(header, 9).GetString())
                Next
                Assert.Equal("Nr. 2", sheet.Cell("C2").GetString())
                Assert.Equal("Pause", sheet.Cell("C5").GetString())
                For Each row In {3, 4, 6}
                    Assert.Equal(XLDataType.DateTime, sheet.Cell(row, 1).DataType)
                    ' Clock 1 was stopped before the first export, so every total row holds the
                    ' same Label1 text.
                    Assert.Equal(Form.Label1.Text, sheet.Cell(row, 2).GetString())
                    Assert.Equal("00:00:00", sheet.Cell(row, 9).GetString())
                    Assert.False(sheet.Cell(row, 2).Style.Font.Bold)
                Next
                Assert.Equal(6, sheet.LastRowUsed().RowNumber())
            End Using
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub

    <Fact>
    Public Sub ClosingKeepsStateForTheNextStart()
        Form.TextBox1.Text = "Projekt"
        Form.NumericUpDown1.Value = 5
        Form.Button5.PerformClick()
        Pump(1100)
        Form.Button5.PerformClick()
        Dim kept = Form.Label3.Text
        Form.Button7.PerformClick()
        Pump(1100)
        Form.Close()
        ' Save writes the settings and Reload reads them back, so the restarted form sees the
        ' stored values rather than the ones still held in memory.
        ChangeStopwatch.My.Settings.Save()
        ChangeStopwatch.My.Settings.Reload()

        Using restarted As New Form1
            restarted.Show()
            Assert.Equal("Projekt", restarted.TextBox1.Text)
            Assert.Equal(1060, restarted.Width)
            Assert.Equal(kept, restarted.Label3.Text)
            Assert.True(Seconds(restarted.Label3) >= 1)
            Assert.True(Seconds(restarted.Label4) >= 1)
            Assert.Equal("Start", restarted.Button5.Text)
            ' Clock 3 was paused at close, so after 200 ms of pumping its label must still show
            ' the kept time.
            Pump(200)
            Assert.Equal(kept, restarted.Label3.Text)
        End Using
    End Sub
End Class
