' Runs eight stopwatches and appends their totals to an Excel workbook through COM interop. Each
' clock N has a start/stop button whose caption holds its state, a reset button, a timer whose
' ticks refresh its label, a banked total TimSpanNa and a live total TimSpanNb. Totals are kept as
' negative spans, and FormatTotal shows them without a sign. Each start pauses every other running
' clock and banks its total; each start disables the export button Button0 and each stop enables
' it again. Captions, the header row, the clock count and the banked totals are read from
' My.Settings on load and written back on closing.
Imports Microsoft.Office.Interop

Public Class Form1
    ''' <summary>
    ''' Holds Now from the moment clock 1 last started or resumed. Each tick subtracts Now from it,
    ''' which gives the negative length of the current run. TimeStamp2 to TimeStamp8 do the same for
    ''' clocks 2 to 8.
    ''' </summary>
    Dim TimeStamp1 As Date
    Dim TimeStamp2 As Date
    Dim TimeStamp3 As Date
    Dim TimeStamp4 As Date
    Dim TimeStamp5 As Date
    Dim TimeStamp6 As Date
    Dim TimeStamp7 As Date
    Dim TimeStamp8 As Date
    ''' <summary>
    ''' The 'a' field is clock 1's banked total from all finished runs, stored negative: 90 seconds
    ''' of work is -00:01:30. A reset sets it to zero, and it is the value that is exported and
    ''' saved. The 'b' field is the live total, recomputed at each tick and copied into 'a' when the
    ''' clock pauses. The other pairs follow the same scheme for clocks 2 to 8.
    ''' </summary>
    Dim TimSpan1a As TimeSpan
    Dim TimSpan1b As TimeSpan
    Dim TimSpan2a As TimeSpan
    Dim TimSpan2b As TimeSpan
    Dim TimSpan3a As TimeSpan
    Dim TimSpan3b As TimeSpan
    Dim TimSpan4a As TimeSpan
    Dim TimSpan4b As TimeSpan
    Dim TimSpan5a As TimeSpan
    Dim TimSpan5b As TimeSpan
    Dim TimSpan6a As TimeSpan
    Dim TimSpan6b As TimeSpan
    Dim TimSpan7a As TimeSpan
    Dim TimSpan7b As TimeSpan
    Dim TimSpan8a As TimeSpan
    Dim TimSpan8b As TimeSpan
    ''' <summary>
    ''' Sheet row of the most recent row of captions. The export compares the captions only against
    ''' this row and sets it to 2 for a new workbook. It is persisted as the setting
    ''' ZeileÜberschrift, so it has to match the rows of the file on disk.
    ''' </summary>
    Dim headerRow As Integer

    ''' <summary>
    ''' Writes a total as hh:mm:ss without its sign, as the custom format does, but with all its
    ''' hours. Example: -1.01:00:05 gives 25:00:05.
    ''' </summary>
    Private Function FormatTotal(total As TimeSpan) As String
        ' For a negative span, Days * 24 + Hours is zero or negative, so Math.Abs gives the hour
        ' count. The mm and ss specifiers print absolute values, and the escaped colons are
        ' literal. "00" is only a minimum width, so 100 hours or more print with three digits.
        Return Math.Abs(total.Days * 24 + total.Hours).ToString("00") & total.ToString("\:mm\:ss")
    End Function

    ''' <summary>
    ''' Runs only while Timer1 is enabled. TimSpan1b is refreshed only here, so the value banked
    ''' when the clock pauses is the one from the last tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Bank plus current run. Example: a bank of -00:10:00 and a run that started 45 seconds
        ' ago give -00:10:45, which FormatTotal shows as 00:10:45.
        TimSpan1b = TimSpan1a.Add(TimeStamp1 - Now)
        ' FormatTotal prints no sign, so the negative total shows as 00:03:30. It counts all the
        ' hours, so a total of 25 hours shows as 25:00:00.
        Label1.Text = FormatTotal(TimSpan1b)
    End Sub
    ''' <summary>
    ''' Clock 2 follows the same scheme as Timer1_Tick, and each later tick handler does the same
    ''' for its own clock and label.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        TimSpan2b = TimSpan2a.Add(TimeStamp2 - Now)
        Label2.Text = FormatTotal(TimSpan2b)
    End Sub
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        TimSpan3b = TimSpan3a.Add(TimeStamp3 - Now)
        Label3.Text = FormatTotal(TimSpan3b)
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        TimSpan4b = TimSpan4a.Add(TimeStamp4 - Now)
        Label4.Text = FormatTotal(TimSpan4b)
    End Sub
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        TimSpan5b = TimSpan5a.Add(TimeStamp5 - Now)
        Label5.Text = FormatTotal(TimSpan5b)
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        TimSpan6b = TimSpan6a.Add(TimeStamp6 - Now)
        Label6.Text = FormatTotal(TimSpan6b)
    End Sub
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        TimSpan7b = TimSpan7a.Add(TimeStamp7 - Now)
        Label7.Text = FormatTotal(TimSpan7b)
    End Sub

    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        TimSpan8b = TimSpan8a.Add(TimeStamp8 - Now)
        Label8.Text = FormatTotal(TimSpan8b)
    End Sub

    ''' <summary>
    ''' Toggles clock 1 by its caption. "Start" (fresh or after a reset) and "Weiter" (paused) both
    ''' start it; any other caption, which is "Stopp" while it runs, pauses it. The odd buttons
    ''' Button3 to Button15 repeat this for clocks 2 to 8.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Button1.Text = "Start" Or Button1.Text = "Weiter" Then 'on
            Timer1.Start()
            ' Only the new run is measured from this stamp; earlier runs are already in TimSpan1a,
            ' and each tick adds the two.
            TimeStamp1 = Now
            Button1.Text = "Stopp"
            Button1.ForeColor = Color.Red
            ' The reset and the export stay disabled while clock 1 runs, so neither can zero or
            ' write a total that is still counting.
            Button2.Enabled = False
            Button0.Enabled = False
            ' Each other running clock is paused exactly as its own stop branch would do it: timer
            ' stopped, live total banked, caption "Weiter" in green, reset enabled. Button0 is not
            ' enabled here because clock 1 is now running. Since every start branch does this,
            ' starting a clock leaves it as the only one counting.
            If Timer2.Enabled Then
                Timer2.Stop()
                TimSpan2a = TimSpan2b
                Button3.Text = "Weiter"
                Button3.ForeColor = Color.Green
                Button4.Enabled = True
            End If
            If Timer3.Enabled Then
                Timer3.Stop()
                TimSpan3a = TimSpan3b
                Button5.Text = "Weiter"
                Button5.ForeColor = Color.Green
                Button6.Enabled = True
            End If
            If Timer4.Enabled Then
                Timer4.Stop()
                TimSpan4a = TimSpan4b
                Button7.Text = "Weiter"
                Button7.ForeColor = Color.Green
                Button8.Enabled = True
            End If
            If Timer5.Enabled Then
                Timer5.Stop()
                TimSpan5a = TimSpan5b
                Button9.Text = "Weiter"
                Button9.ForeColor = Color.Green
                Button10.Enabled = True
            End If
            If Timer6.Enabled Then
                Timer6.Stop()
                TimSpan6a = TimSpan6b
                Button11.Text = "Weiter"
                Button11.ForeColor = Color.Green
                Button12.Enabled = True
            End If
            If Timer7.Enabled Then
                Timer7.Stop()
                TimSpan7a = TimSpan7b
                Button13.Text = "Weiter"
                Button13.ForeColor = Color.Green
                Button14.Enabled = True
            End If
            If Timer8.Enabled Then
                Timer8.Stop()
                TimSpan8a = TimSpan8b
                Button15.Text = "Weiter"
                Button15.ForeColor = Color.Green
                Button16.Enabled = True
            End If
        Else 'off
            ' Pause. The total as of the last tick becomes the new bank, so a resume continues
            ' from it. Only the stop branches in this class set Button0.Enabled to True.
            Timer1.Stop()
            TimSpan1a = TimSpan1b
            Button1.Text = "Weiter"
            Button1.ForeColor = Color.Green
            Button2.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Zeroes clock 1. This class enables Button2 only when clock 1 pauses, so Timer1 is stopped
    ''' here. TimSpan1b keeps its old value until a tick recomputes it from the zeroed bank.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1.Text = "Start"
        Button1.ForeColor = Color.Green
        Label1.Text = "00:00:00"
        ' Nothing is the zero span for a TimeSpan, so the next start counts up from 00:00:00, and
        ' the next export writes 00:00:00 for this clock.
        TimSpan1a = Nothing
        ' Disabled again, so it stays unavailable until clock 1 runs and pauses once more.
        Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' Clock 2 version of Button1_Click: starts Timer2 and pauses clocks 1 and 3 to 8, or pauses
    ''' clock 2 when its caption is "Stopp".
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If Button3.Text = "Start" Or Button3.Text = "Weiter" Then 'on
            Timer2.Start()
            TimeStamp2 = Now
            Button3.Text = "Stopp"
            Button3.ForeColor = Color.Red
            Button4.Enabled = False
            Button0.Enabled = False
            If Timer1.Enabled Then
                Timer1.Stop()
                TimSpan1a = TimSpan1b
                Button1.Text = "Weiter"
                Button1.ForeColor = Color.Green
                Button2.Enabled = True
            End If
            If Timer3.Enabled Then
                Timer3.Stop()
                TimSpan3a = TimSpan3b
                Button5.Text = "Weiter"
                Button5.ForeColor = Color.Green
                Button6.Enabled = True
            End If
            If Timer4.Enabled Then
                Timer4.Stop()
                TimSpan4a = TimSpan4b
                Button7.Text = "Weiter"
                Button7.ForeColor = Color.Green
                Button8.Enabled = True
            End If
            If Timer5.Enabled Then
                Timer5.Stop()
                TimSpan5a = TimSpan5b
                Button9.Text = "Weiter"
                Button9.ForeColor = Color.Green
                Button10.Enabled = True
            End If
            If Timer6.Enabled Then
                Timer6.Stop()
                TimSpan6a = TimSpan6b
                Button11.Text = "Weiter"
                Button11.ForeColor = Color.Green
                Button12.Enabled = True
            End If
            If Timer7.Enabled Then
                Timer7.Stop()
                TimSpan7a = TimSpan7b
                Button13.Text = "Weiter"
                Button13.ForeColor = Color.Green
                Button14.Enabled = True
            End If
            If Timer8.Enabled Then
                Timer8.Stop()
                TimSpan8a = TimSpan8b
                Button15.Text = "Weiter"
                Button15.ForeColor = Color.Green
                Button16.Enabled = True
            End If
        Else 'off
            Timer2.Stop()
            TimSpan2a = TimSpan2b
            Button3.Text = "Weiter"
            Button3.ForeColor = Color.Green
            Button4.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clock 2 version of Button2_Click: zeroes TimSpan2a and Label2 and restores the caption
    ''' "Start".
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Button3.Text = "Start"
        Button3.ForeColor = Color.Green
        Label2.Text = "00:00:00"
        TimSpan2a = Nothing
        Button4.Enabled = False
    End Sub

    ''' <summary>
    ''' Clock 3 version of the start/stop toggle: starts Timer3 and pauses all other running clocks,
    ''' or pauses clock 3.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If Button5.Text = "Start" Or Button5.Text = "Weiter" Then 'on
            Timer3.Start()
            TimeStamp3 = Now
            Button5.Text = "Stopp"
            Button5.ForeColor = Color.Red
            Button6.Enabled = False
            Button0.Enabled = False
            If Timer1.Enabled Then
                Timer1.Stop()
                TimSpan1a = TimSpan1b
                Button1.Text = "Weiter"
                Button1.ForeColor = Color.Green
                Button2.Enabled = True
            End If
            If Timer2.Enabled Then
                Timer2.Stop()
                TimSpan2a = TimSpan2b
                Button3.Text = "Weiter"
                Button3.ForeColor = Color.Green
                Button4.Enabled = True
            End If
            If Timer4.Enabled Then
                Timer4.Stop()
                TimSpan4a = TimSpan4b
                Button7.Text = "Weiter"
                Button7.ForeColor = Color.Green
                Button8.Enabled = True
            End If
            If Timer5.Enabled Then
                Timer5.Stop()
                TimSpan5a = TimSpan5b
                Button9.Text = "Weiter"
                Button9.ForeColor = Color.Green
                Button10.Enabled = True
            End If
            If Timer6.Enabled Then
                Timer6.Stop()
                TimSpan6a = TimSpan6b
                Button11.Text = "Weiter"
                Button11.ForeColor = Color.Green
                Button12.Enabled = True
            End If
            If Timer7.Enabled Then
                Timer7.Stop()
                TimSpan7a = TimSpan7b
                Button13.Text = "Weiter"
                Button13.ForeColor = Color.Green
                Button14.Enabled = True
            End If
            If Timer8.Enabled Then
                Timer8.Stop()
                TimSpan8a = TimSpan8b
                Button15.Text = "Weiter"
                Button15.ForeColor = Color.Green
                Button16.Enabled = True
            End If
        Else 'off
            Timer3.Stop()
            TimSpan3a = TimSpan3b
            Button5.Text = "Weiter"
            Button5.ForeColor = Color.Green
            Button6.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clock 3 reset: zeroes TimSpan3a and Label3 and disables itself until clock 3 pauses again.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Button5.Text = "Start"
        Button5.ForeColor = Color.Green
        Label3.Text = "00:00:00"
        TimSpan3a = Nothing
        Button6.Enabled = False
    End Sub

    ''' <summary>
    ''' Clock 4 version of the start/stop toggle, driving Timer4, TimeStamp4 and the TimSpan4 pair.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If Button7.Text = "Start" Or Button7.Text = "Weiter" Then 'on
            Timer4.Start()
            TimeStamp4 = Now
            Button7.Text = "Stopp"
            Button7.ForeColor = Color.Red
            Button8.Enabled = False
            Button0.Enabled = False
            If Timer1.Enabled Then
                Timer1.Stop()
                TimSpan1a = TimSpan1b
                Button1.Text = "Weiter"
                Button1.ForeColor = Color.Green
                Button2.Enabled = True
            End If
            If Timer2.Enabled Then
                Timer2.Stop()
                TimSpan2a = TimSpan2b
                Button3.Text = "Weiter"
                Button3.ForeColor = Color.Green
                Button4.Enabled = True
            End If
            If Timer3.Enabled Then
                Timer3.Stop()
                TimSpan3a = TimSpan3b
                Button5.Text = "Weiter"
                Button5.ForeColor = Color.Green
                Button6.Enabled = True
            End If
            If Timer5.Enabled Then
                Timer5.Stop()
                TimSpan5a = TimSpan5b
                Button9.Text = "Weiter"
                Button9.ForeColor = Color.Green
                Button10.Enabled = True
            End If
            If Timer6.Enabled Then
                Timer6.Stop()
                TimSpan6a = TimSpan6b
                Button11.Text = "Weiter"
                Button11.ForeColor = Color.Green
                Button12.Enabled = True
            End If
            If Timer7.Enabled Then
                Timer7.Stop()
                TimSpan7a = TimSpan7b
                Button13.Text = "Weiter"
                Button13.ForeColor = Color.Green
                Button14.Enabled = True
            End If
            If Timer8.Enabled Then
                Timer8.Stop()
                TimSpan8a = TimSpan8b
                Button15.Text = "Weiter"
                Button15.ForeColor = Color.Green
                Button16.Enabled = True
            End If
        Else 'off
            Timer4.Stop()
            TimSpan4a = TimSpan4b
            Button7.Text = "Weiter"
            Button7.ForeColor = Color.Green
            Button8.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clock 4 reset, with the same rules as Button2_Click.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Button7.Text = "Start"
        Button7.ForeColor = Color.Green
        Label4.Text = "00:00:00"
        TimSpan4a = Nothing
        Button8.Enabled = False
    End Sub

    ''' <summary>
    ''' Clock 5 version of the start/stop toggle, driving Timer5 and pausing clocks 1 to 4 and 6 to
    ''' 8.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If Button9.Text = "Start" Or Button9.Text = "Weiter" Then 'on
            Timer5.Start()
            TimeStamp5 = Now
            Button9.Text = "Stopp"
            Button9.ForeColor = Color.Red
            Button10.Enabled = False
            Button0.Enabled = False
            If Timer1.Enabled Then
                Timer1.Stop()
                TimSpan1a = TimSpan1b
                Button1.Text = "Weiter"
                Button1.ForeColor = Color.Green
                Button2.Enabled = True
            End If
            If Timer2.Enabled Then
                Timer2.Stop()
                TimSpan2a = TimSpan2b
                Button3.Text = "Weiter"
                Button3.ForeColor = Color.Green
                Button4.Enabled = True
            End If
            If Timer3.Enabled Then
                Timer3.Stop()
                TimSpan3a = TimSpan3b
                Button5.Text = "Weiter"
                Button5.ForeColor = Color.Green
                Button6.Enabled = True
            End If
            If Timer4.Enabled Then
                Timer4.Stop()
                TimSpan4a = TimSpan4b
                Button7.Text = "Weiter"
                Button7.ForeColor = Color.Green
                Button8.Enabled = True
            End If
            If Timer6.Enabled Then
                Timer6.Stop()
                TimSpan6a = TimSpan6b
                Button11.Text = "Weiter"
                Button11.ForeColor = Color.Green
                Button12.Enabled = True
            End If
            If Timer7.Enabled Then
                Timer7.Stop()
                TimSpan7a = TimSpan7b
                Button13.Text = "Weiter"
                Button13.ForeColor = Color.Green
                Button14.Enabled = True
            End If
            If Timer8.Enabled Then
                Timer8.Stop()
                TimSpan8a = TimSpan8b
                Button15.Text = "Weiter"
                Button15.ForeColor = Color.Green
                Button16.Enabled = True
            End If
        Else 'off
            Timer5.Stop()
            TimSpan5a = TimSpan5b
            Button9.Text = "Weiter"
            Button9.ForeColor = Color.Green
            Button10.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clock 5 reset, with the same rules as Button2_Click.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Button9.Text = "Start"
        Button9.ForeColor = Color.Green
        Label5.Text = "00:00:00"
        TimSpan5a = Nothing
        Button10.Enabled = False
    End Sub

    ''' <summary>
    ''' Clock 6 version of the start/stop toggle, driving Timer6 and pausing clocks 1 to 5, 7 and 8.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If Button11.Text = "Start" Or Button11.Text = "Weiter" Then 'on
            Timer6.Start()
            TimeStamp6 = Now
            Button11.Text = "Stopp"
            Button11.ForeColor = Color.Red
            Button12.Enabled = False
            Button0.Enabled = False
            If Timer1.Enabled Then
                Timer1.Stop()
                TimSpan1a = TimSpan1b
                Button1.Text = "Weiter"
                Button1.ForeColor = Color.Green
                Button2.Enabled = True
            End If
            If Timer2.Enabled Then
                Timer2.Stop()
                TimSpan2a = TimSpan2b
                Button3.Text = "Weiter"
                Button3.ForeColor = Color.Green
                Button4.Enabled = True
            End If
            If Timer3.Enabled Then
                Timer3.Stop()
                TimSpan3a = TimSpan3b
                Button5.Text = "Weiter"
                Button5.ForeColor = Color.Green
                Button6.Enabled = True
            End If
            If Timer4.Enabled Then
                Timer4.Stop()
                TimSpan4a = TimSpan4b
                Button7.Text = "Weiter"
                Button7.ForeColor = Color.Green
                Button8.Enabled = True
            End If
            If Timer5.Enabled Then
                Timer5.Stop()
                TimSpan5a = TimSpan5b
                Button9.Text = "Weiter"
                Button9.ForeColor = Color.Green
                Button10.Enabled = True
            End If
            If Timer7.Enabled Then
                Timer7.Stop()
                TimSpan7a = TimSpan7b
                Button13.Text = "Weiter"
                Button13.ForeColor = Color.Green
                Button14.Enabled = True
            End If
            If Timer8.Enabled Then
                Timer8.Stop()
                TimSpan8a = TimSpan8b
                Button15.Text = "Weiter"
                Button15.ForeColor = Color.Green
                Button16.Enabled = True
            End If
        Else 'off
            Timer6.Stop()
            TimSpan6a = TimSpan6b
            Button11.Text = "Weiter"
            Button11.ForeColor = Color.Green
            Button12.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clock 6 reset, with the same rules as Button2_Click.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Button11.Text = "Start"
        Button11.ForeColor = Color.Green
        Label6.Text = "00:00:00"
        TimSpan6a = Nothing
        Button12.Enabled = False
    End Sub

    ''' <summary>
    ''' Clock 7 version of the start/stop toggle, driving Timer7 and pausing clocks 1 to 6 and 8.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        If Button13.Text = "Start" Or Button13.Text = "Weiter" Then 'on
            Timer7.Start()
            TimeStamp7 = Now
            Button13.Text = "Stopp"
            Button13.ForeColor = Color.Red
            Button14.Enabled = False
            Button0.Enabled = False
            If Timer1.Enabled Then
                Timer1.Stop()
                TimSpan1a = TimSpan1b
                Button1.Text = "Weiter"
                Button1.ForeColor = Color.Green
                Button2.Enabled = True
            End If
            If Timer2.Enabled Then
                Timer2.Stop()
                TimSpan2a = TimSpan2b
                Button3.Text = "Weiter"
                Button3.ForeColor = Color.Green
                Button4.Enabled = True
            End If
            If Timer3.Enabled Then
                Timer3.Stop()
                TimSpan3a = TimSpan3b
                Button5.Text = "Weiter"
                Button5.ForeColor = Color.Green
                Button6.Enabled = True
            End If
            If Timer4.Enabled Then
                Timer4.Stop()
                TimSpan4a = TimSpan4b
                Button7.Text = "Weiter"
                Button7.ForeColor = Color.Green
                Button8.Enabled = True
            End If
            If Timer5.Enabled Then
                Timer5.Stop()
                TimSpan5a = TimSpan5b
                Button9.Text = "Weiter"
                Button9.ForeColor = Color.Green
                Button10.Enabled = True
            End If
            If Timer6.Enabled Then
                Timer6.Stop()
                TimSpan6a = TimSpan6b
                Button11.Text = "Weiter"
                Button11.ForeColor = Color.Green
                Button12.Enabled = True
            End If
            If Timer8.Enabled Then
                Timer8.Stop()
                TimSpan8a = TimSpan8b
                Button15.Text = "Weiter"
                Button15.ForeColor = Color.Green
                Button16.Enabled = True
            End If
        Else 'off
            Timer7.Stop()
            TimSpan7a = TimSpan7b
            Button13.Text = "Weiter"
            Button13.ForeColor = Color.Green
            Button14.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clock 7 reset, with the same rules as Button2_Click.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Button13.Text = "Start"
        Button13.ForeColor = Color.Green
        Label7.Text = "00:00:00"
        TimSpan7a = Nothing
        Button14.Enabled = False
    End Sub

    ''' <summary>
    ''' Clock 8 version of the start/stop toggle, driving Timer8 and pausing clocks 1 to 7.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        If Button15.Text = "Start" Or Button15.Text = "Weiter" Then 'on
            Timer8.Start()
            TimeStamp8 = Now
            Button15.Text = "Stopp"
            Button15.ForeColor = Color.Red
            Button16.Enabled = False
            Button0.Enabled = False
            If Timer1.Enabled Then
                Timer1.Stop()
                TimSpan1a = TimSpan1b
                Button1.Text = "Weiter"
                Button1.ForeColor = Color.Green
                Button2.Enabled = True
            End If
            If Timer2.Enabled Then
                Timer2.Stop()
                TimSpan2a = TimSpan2b
                Button3.Text = "Weiter"
                Button3.ForeColor = Color.Green
                Button4.Enabled = True
            End If
            If Timer3.Enabled Then
                Timer3.Stop()
                TimSpan3a = TimSpan3b
                Button5.Text = "Weiter"
                Button5.ForeColor = Color.Green
                Button6.Enabled = True
            End If
            If Timer4.Enabled Then
                Timer4.Stop()
                TimSpan4a = TimSpan4b
                Button7.Text = "Weiter"
                Button7.ForeColor = Color.Green
                Button8.Enabled = True
            End If
            If Timer5.Enabled Then
                Timer5.Stop()
                TimSpan5a = TimSpan5b
                Button9.Text = "Weiter"
                Button9.ForeColor = Color.Green
                Button10.Enabled = True
            End If
            If Timer6.Enabled Then
                Timer6.Stop()
                TimSpan6a = TimSpan6b
                Button11.Text = "Weiter"
                Button11.ForeColor = Color.Green
                Button12.Enabled = True
            End If
            If Timer7.Enabled Then
                Timer7.Stop()
                TimSpan7a = TimSpan7b
                Button13.Text = "Weiter"
                Button13.ForeColor = Color.Green
                Button14.Enabled = True
            End If
        Else 'off
            Timer8.Stop()
            TimSpan8a = TimSpan8b
            Button15.Text = "Weiter"
            Button15.ForeColor = Color.Green
            Button16.Enabled = True
            Button0.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clock 8 reset, with the same rules as Button2_Click.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Button15.Text = "Start"
        Button15.ForeColor = Color.Green
        Label8.Text = "00:00:00"
        TimSpan8a = Nothing
        Button16.Enabled = False
    End Sub

    ''' <summary>
    ''' Widens the form by 200 pixels per clock plus 60: width = 60 + 200 × value, so 3 gives 660. A
    ''' value outside 1 to 8 leaves the width unchanged. This handler does not stop or reset clocks
    ''' that the new width cuts off.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        If NumericUpDown1.Value = 8 Then Me.Width = 1660
        If NumericUpDown1.Value = 7 Then Me.Width = 1460
        If NumericUpDown1.Value = 6 Then Me.Width = 1260
        If NumericUpDown1.Value = 5 Then Me.Width = 1060
        If NumericUpDown1.Value = 4 Then Me.Width = 860
        If NumericUpDown1.Value = 3 Then Me.Width = 660
        If NumericUpDown1.Value = 2 Then Me.Width = 460
        If NumericUpDown1.Value = 1 Then Me.Width = 260
    End Sub

    ''' <summary>
    ''' Appends one row with the export time and the eight banked totals, preceded by a new header
    ''' row when the captions differ from the last header. This class enables Button0 only in stop
    ''' branches, so the 'a' totals it writes include every finished run.
    ''' </summary>
    Private Sub Button0_Click(sender As Object, e As EventArgs) Handles Button0.Click
        Dim xlApp As Excel.Application
        Dim xlWorkBook As Excel.Workbook
        Dim xlworksheet As Excel.Worksheet
        Dim folder As String = "C:\"
        Dim file As String = "ChangeStopwatch"
        ' The same path is reused for the existence check, the open, the SaveAs and the check
        ' after saving.
        Dim filePath As String = folder & file & ".xlsx"

        ' Each export starts its own visible Excel instance, so the user sees the workbook being
        ' written; the instance is quit at the end of the method.
        xlApp = New Microsoft.Office.Interop.Excel.Application()
        xlApp.Visible = True

        Dim lastUsedRow As Integer
        Dim Leer As Boolean
        ' An existing file is opened and extended; when Dir finds no match, a new workbook is
        ' created instead.
        If Dir(filePath) <> "" Then
            xlWorkBook = xlApp.Workbooks.Open(filePath)
        Else
            xlWorkBook = xlApp.Workbooks.Add()
            ' Leer marks a new workbook. It triggers the title in A1 and the message after saving,
            ' and headerRow restarts at 2 because the first header of a new sheet lands in row 2.
            Leer = True
            headerRow = 2
        End If
        ' The sheet has to be named Tabelle1, both in an existing file and in the new workbook, or
        ' this lookup fails.
        xlworksheet = xlWorkBook.Worksheets("Tabelle1")
        ' Finds the first empty row under the last filled cell of column A by jumping up from the
        ' sheet's bottom row and then stepping one row down. Column A holds only the title and the
        ' export times, never captions. Example: a title in A1 and times in A3 to A5 give 6. In an
        ' empty sheet the jump stops at row 1, which gives 2.
        lastUsedRow = xlApp.Sheets("Tabelle1").Cells(xlApp.Rows.Count, 1).End(Excel.XlDirection.xlUp).Offset(1, 0).Row
        If Leer = True Then
            ' Written after the row search, so the title does not move the first header of a new
            ' file away from row 2.
            xlworksheet.Range("A" & 1).Value = "ChangeStopwatch"
            xlworksheet.Range("A" & 1).Font.Bold = True
        End If
        ' Only the most recent header row is compared. A changed label in any of the eight
        ' columns starts a new header row.
        If xlworksheet.Range("B" & headerRow).Value <> TextBox1.Text Or xlworksheet.Range("C" & headerRow).Value <> TextBox2.Text Or xlworksheet.Range("D" & headerRow).Value <> TextBox3.Text Or xlworksheet.Range("E" & headerRow).Value <> TextBox4.Text Or xlworksheet.Range("F" & headerRow).Value <> TextBox5.Text Or xlworksheet.Range("G" & headerRow).Value <> TextBox6.Text Or xlworksheet.Range("H" & headerRow).Value <> TextBox7.Text Or xlworksheet.Range("I" & headerRow).Value <> TextBox8.Text Then
            ' The new header goes into the empty row found above, one caption per clock in column
            ' order B to I, then bold and centered.
            xlworksheet.Range("B" & lastUsedRow).Value = TextBox1.Text
            xlworksheet.Range("C" & lastUsedRow).Value = TextBox2.Text
            xlworksheet.Range("D" & lastUsedRow).Value = TextBox3.Text
            xlworksheet.Range("E" & lastUsedRow).Value = TextBox4.Text
            xlworksheet.Range("F" & lastUsedRow).Value = TextBox5.Text
            xlworksheet.Range("G" & lastUsedRow).Value = TextBox6.Text
            xlworksheet.Range("H" & lastUsedRow).Value = TextBox7.Text
            xlworksheet.Range("I" & lastUsedRow).Value = TextBox8.Text
            xlworksheet.Range("B" & lastUsedRow & ":" & "I" & lastUsedRow).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            xlworksheet.Range("B" & lastUsedRow & ":" & "I" & lastUsedRow).Font.Bold = True
            ' The new header sits at lastUsedRow, so the data row lands right below it. Example:
            ' header in row 6, data in row 7, and headerRow becomes 6.
            headerRow = lastUsedRow
        Else
            ' Captions are unchanged, so stepping back one row makes the data row below land on
            ' the empty row itself. Example: lastUsedRow 6 becomes 5, and the totals go to row 6.
            lastUsedRow = lastUsedRow - 1
        End If
        ' Column A gets the export time; this cell is what the next export's search in column A
        ' finds.
        xlworksheet.Range("A" & lastUsedRow + 1).Value = Now
        ' Writes the banked totals, not the live ones, as hh:mm:ss strings without a sign. A clock
        ' reset since the last export writes 00:00:00.
        xlworksheet.Range("B" & lastUsedRow + 1).Value = FormatTotal(TimSpan1a)
        xlworksheet.Range("C" & lastUsedRow + 1).Value = FormatTotal(TimSpan2a)
        xlworksheet.Range("D" & lastUsedRow + 1).Value = FormatTotal(TimSpan3a)
        xlworksheet.Range("E" & lastUsedRow + 1).Value = FormatTotal(TimSpan4a)
        xlworksheet.Range("F" & lastUsedRow + 1).Value = FormatTotal(TimSpan5a)
        xlworksheet.Range("G" & lastUsedRow + 1).Value = FormatTotal(TimSpan6a)
        xlworksheet.Range("H" & lastUsedRow + 1).Value = FormatTotal(TimSpan7a)
        xlworksheet.Range("I" & lastUsedRow + 1).Value = FormatTotal(TimSpan8a)
        ' With alerts off, SaveAs over the existing file does not stop to ask for confirmation.
        ' They are turned back on before Excel quits.
        xlApp.Application.DisplayAlerts = False
        ' Fits each used column to its longest entry, including the title in A1 and every earlier
        ' row.
        xlworksheet.UsedRange.EntireColumn.AutoFit()
        xlWorkBook.SaveAs(folder & file & ".xlsx")
        ' The path message appears only for a new file; saving into an existing file shows
        ' nothing. A file still missing after SaveAs shows the failure message.
        If Dir(folder & file & ".xlsx") <> "" Then
            If Leer = True Then
                MsgBox("gespeichert hier:" & vbNewLine & folder & file & ".xlsx", vbSystemModal, "Information")
            End If
        Else
            MsgBox("Speicherung 1 ist fehlgeschlagen!", vbInformation + vbSystemModal, "Information")
        End If
        ' After the check, the workbook is closed and the instance quit, so the file on disk holds
        ' the saved state.
        xlWorkBook.Close()
        xlApp.Application.DisplayAlerts = True
        xlApp.Application.Quit()
    End Sub
    ''' <summary>
    ''' Restores the state that Form1_FormClosing wrote, using the same setting names. Setting
    ''' NumericUpDown1.Value raises ValueChanged when the value differs from the current one, and
    ''' that resizes the form.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.TextBox1
        TextBox2.Text = My.Settings.TextBox2
        TextBox3.Text = My.Settings.TextBox3
        TextBox4.Text = My.Settings.TextBox4
        TextBox5.Text = My.Settings.TextBox5
        TextBox6.Text = My.Settings.TextBox6
        TextBox7.Text = My.Settings.TextBox7
        TextBox8.Text = My.Settings.TextBox8
        ' headerRow has to come back so the next export compares the captions against the right
        ' row of the existing file.
        headerRow = My.Settings.ZeileÜberschrift
        NumericUpDown1.Value = My.Settings.AnzahlUhren
        ' Only the banked totals are restored. Each label is filled at once instead of waiting for
        ' a tick, because no timer is started here.
        TimSpan1a = My.Settings.TimSpan1a
        Label1.Text = FormatTotal(TimSpan1a)
        TimSpan2a = My.Settings.TimSpan2a
        Label2.Text = FormatTotal(TimSpan2a)
        TimSpan3a = My.Settings.TimSpan3a
        Label3.Text = FormatTotal(TimSpan3a)
        TimSpan4a = My.Settings.TimSpan4a
        Label4.Text = FormatTotal(TimSpan4a)
        TimSpan5a = My.Settings.TimSpan5a
        Label5.Text = FormatTotal(TimSpan5a)
        TimSpan6a = My.Settings.TimSpan6a
        Label6.Text = FormatTotal(TimSpan6a)
        TimSpan7a = My.Settings.TimSpan7a
        Label7.Text = FormatTotal(TimSpan7a)
        TimSpan8a = My.Settings.TimSpan8a
        Label8.Text = FormatTotal(TimSpan8a)
    End Sub

    ''' <summary>
    ''' Writes back every value that Form1_Load reads, so the next start returns to this state.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.TextBox1 = TextBox1.Text
        My.Settings.TextBox2 = TextBox2.Text
        My.Settings.TextBox3 = TextBox3.Text
        My.Settings.TextBox4 = TextBox4.Text
        My.Settings.TextBox5 = TextBox5.Text
        My.Settings.TextBox6 = TextBox6.Text
        My.Settings.TextBox7 = TextBox7.Text
        My.Settings.TextBox8 = TextBox8.Text
        My.Settings.ZeileÜberschrift = headerRow
        My.Settings.AnzahlUhren = NumericUpDown1.Value
        ' A clock still running at close banks its current run first, so the saved total keeps it.
        If Timer1.Enabled Then TimSpan1a = TimSpan1a.Add(TimeStamp1 - Now)
        ' Example: a bank of -00:10:00 and a run started 2 minutes ago give -00:12:00, even if no
        ' tick ran since the last refresh.
        If Timer2.Enabled Then TimSpan2a = TimSpan2a.Add(TimeStamp2 - Now)
        If Timer3.Enabled Then TimSpan3a = TimSpan3a.Add(TimeStamp3 - Now)
        If Timer4.Enabled Then TimSpan4a = TimSpan4a.Add(TimeStamp4 - Now)
        If Timer5.Enabled Then TimSpan5a = TimSpan5a.Add(TimeStamp5 - Now)
        If Timer6.Enabled Then TimSpan6a = TimSpan6a.Add(TimeStamp6 - Now)
        If Timer7.Enabled Then TimSpan7a = TimSpan7a.Add(TimeStamp7 - Now)
        If Timer8.Enabled Then TimSpan8a = TimSpan8a.Add(TimeStamp8 - Now)
        ' Saved after the banking above, so a running clock's saved total includes its current
        ' run; on the next load that total appears on its label.
        My.Settings.TimSpan1a = TimSpan1a
        My.Settings.TimSpan2a = TimSpan2a
        My.Settings.TimSpan3a = TimSpan3a
        My.Settings.TimSpan4a = TimSpan4a
        My.Settings.TimSpan5a = TimSpan5a
        My.Settings.TimSpan6a = TimSpan6a
        My.Settings.TimSpan7a = TimSpan7a
        My.Settings.TimSpan8a = TimSpan8a
    End Sub


End Class
