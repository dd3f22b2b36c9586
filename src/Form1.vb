''' <summary>
''' A countdown timer form. The preset buttons and the Adjust* buttons set totalTime and timeLeft,
''' and a one-second WinForms timer lowers timeLeft and refreshes the time and percent labels. At
''' zero the timer either stops and alerts the user through a sound, a message box or a blinking
''' label, or, with Restart checked, counts a completion, optionally logs it, and reloads totalTime.
''' The log lives in ListBoxLog and is mirrored to a per-day text file in the startup folder; the
''' file is read once at load and rewritten whole on each save. Any code that sets timeLeft must
''' then call StartCountdown or start countdownTimer for counting to begin.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Startup folder; both the log file and the sound file are resolved relative to it.
    ''' </summary>
    Dim appPath As String = Application.StartupPath
    ''' <summary>
    ''' Remaining time; it goes below zero only in Restart mode, for the single tick that triggers
    ''' the reload.
    ''' </summary>
    Dim timeLeft As TimeSpan
    ''' <summary>
    ''' Full length of the current countdown; it is the baseline for progress and the value restored
    ''' on restart.
    ''' </summary>
    Dim totalTime As TimeSpan
    ''' <summary>
    ''' Fraction elapsed, 0 to 1, from (total - left) / total; it keeps its last value while
    ''' totalTime is zero.
    ''' </summary>
    Dim progress As Decimal
    Dim dones As Integer
    Dim altBlink As Boolean = False
    ''' <summary>
    ''' Fixed from the date when the form is created, so a session left open past midnight keeps
    ''' writing to the earlier day's file.
    ''' </summary>
    Dim logFilename As String = System.IO.Path.Combine(appPath, System.DateTime.Now.ToString("yyyy-MM-dd") & ".txt")

    Dim player As System.Media.SoundPlayer = New System.Media.SoundPlayer(System.IO.Path.Combine(appPath, "ding.wav"))

    Private WithEvents countdownTimer As New System.Windows.Forms.Timer()
    Private WithEvents blinkTimer As New System.Windows.Forms.Timer()

    ''' <summary>
    ''' Cycles 0, 1, 2 to pick one of three window heights in ButtonLayout_Click.
    ''' </summary>
    Dim expand As Integer = 0

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        countdownTimer.Interval = 1000
        blinkTimer.Interval = 650

        LabelTime.Text = "00:00:00"

        progress = 0
        ' Loads the sound up front so the first Play call does not have to read the file at that
        ' moment.
        player.Load()

        ' Restores today's earlier log entries into the list box, one line per entry.
        If (IO.File.Exists(logFilename)) Then
            Dim lines() As String = System.IO.File.ReadAllLines(logFilename)
            ListBoxLog.Items.AddRange(lines)
        End If
    End Sub

    ''' <summary>
    ''' The list box is the source of truth: the whole file is overwritten with its current items,
    ''' so an empty list writes an empty file.
    ''' </summary>
    Public Sub SaveLog()
        Dim lines As List(Of String) = New List(Of String)

        For Each line In ListBoxLog.Items
            lines.Add(line.ToString())
        Next

        System.IO.File.WriteAllLines(logFilename, lines)
    End Sub

    ''' <summary>
    ''' Running adjustments change only the remaining time; totalTime also moves only while paused.
    ''' Example: total 3600 s, 1800 s left, running, then -1 minute gives 1740 s left and progress
    ''' (3600-1740)/3600 = 0.5167, shown as "52%".
    ''' </summary>
    Public Sub AdjustHours(amount As Integer)
        timeLeft = timeLeft.Add(TimeSpan.FromHours(amount))
        If timeLeft.TotalSeconds < 0 Then timeLeft = TimeSpan.Zero

        ' Hours come from Math.Floor(TotalHours) so lengths over a day show e.g. "26:05:00"
        ' instead of wrapping; the colons are escaped for the TimeSpan custom format.
        LabelTime.Text = Math.Floor(timeLeft.TotalHours).ToString("00") & timeLeft.ToString("\:mm\:ss")

        If Not countdownTimer.Enabled Then
            totalTime = totalTime.Add(TimeSpan.FromHours(amount))
            If totalTime.TotalSeconds < 0 Then totalTime = TimeSpan.Zero
        End If

        ' Skipped when totalTime is zero to avoid dividing by zero.
        If totalTime.TotalSeconds > 0 Then
            progress = (totalTime.TotalSeconds - timeLeft.TotalSeconds) / totalTime.TotalSeconds
        End If
        LabelPercent.Text = DecimalToPercent(progress)
    End Sub

    ''' <summary>
    ''' Same steps as AdjustHours, in whole minutes.
    ''' </summary>
    Public Sub AdjustMinutes(amount As Integer)
        timeLeft = timeLeft.Add(TimeSpan.FromMinutes(amount))
        If timeLeft.TotalSeconds < 0 Then timeLeft = TimeSpan.Zero

        LabelTime.Text = Math.Floor(timeLeft.TotalHours).ToString("00") & timeLeft.ToString("\:mm\:ss")

        If Not countdownTimer.Enabled Then
            totalTime = totalTime.Add(TimeSpan.FromMinutes(amount))
            If totalTime.TotalSeconds < 0 Then totalTime = TimeSpan.Zero
        End If

        If totalTime.TotalSeconds > 0 Then
            progress = (totalTime.TotalSeconds - timeLeft.TotalSeconds) / totalTime.TotalSeconds
        End If
        LabelPercent.Text = DecimalToPercent(progress)
    End Sub

    ''' <summary>
    ''' Same steps as AdjustHours, in whole seconds.
    ''' </summary>
    Public Sub AdjustSeconds(amount As Integer)
        timeLeft = timeLeft.Add(TimeSpan.FromSeconds(amount))
        If timeLeft.TotalSeconds < 0 Then timeLeft = TimeSpan.Zero

        LabelTime.Text = Math.Floor(timeLeft.TotalHours).ToString("00") & timeLeft.ToString("\:mm\:ss")

        If Not countdownTimer.Enabled Then
            totalTime = totalTime.Add(TimeSpan.FromSeconds(amount))
            If totalTime.TotalSeconds < 0 Then totalTime = TimeSpan.Zero
        End If

        If totalTime.TotalSeconds > 0 Then
            progress = (totalTime.TotalSeconds - timeLeft.TotalSeconds) / totalTime.TotalSeconds
        End If
        LabelPercent.Text = DecimalToPercent(progress)
    End Sub

    ''' <summary>
    ''' Refreshes the labels, clears any finished-state alert, then restarts countdownTimer from its
    ''' current timeLeft without touching totalTime or progress.
    ''' </summary>
    Public Sub StartCountdown()
        LabelTime.Text = Math.Floor(timeLeft.TotalHours).ToString("00") & timeLeft.ToString("\:mm\:ss")
        LabelPercent.Text = DecimalToPercent(progress)

        ' Resets the colour before stopping blinkTimer so the label is not left crimson.
        LabelTime.ForeColor = SystemColors.ControlText
        blinkTimer.Stop()
        player.Stop()

        ' Stop then Start restarts the interval, so the first tick comes a full second after this
        ' call.
        countdownTimer.Stop()
        countdownTimer.Start()
    End Sub

    Public Sub countdownTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles countdownTimer.Tick
        timeLeft = timeLeft.Subtract(TimeSpan.FromSeconds(1))
        ' With Restart checked the value may reach -1 s, which marks the reload tick. Example for
        ' a 1-minute timer: tick 60 reaches 0 and counts a completion, tick 61 reaches -1 and
        ' reloads, so each cycle takes 61 ticks.
        If timeLeft.TotalSeconds < 0 AndAlso Not CheckBoxRestart.Checked Then timeLeft = TimeSpan.Zero
        If totalTime.TotalSeconds > 0 Then
            progress = (totalTime.TotalSeconds - timeLeft.TotalSeconds) / totalTime.TotalSeconds
        End If


        ' On this tick the countdown has just reached zero, or, with Restart checked, has passed it
        ' when it was started with nothing left.
        If timeLeft.TotalSeconds <= 0 Then
            LabelTime.Text = "00:00:00"

            If (CheckBoxRestart.Checked) Then
                ' Negative only on the tick after the one that reached zero; the zero tick takes
                ' the Else branch and records the completion.
                If timeLeft.TotalSeconds < 0 Then
                    timeLeft = totalTime
                    progress = 0
                    ' StartCountdown redraws the labels from the reloaded time and restarts the
                    ' one-second interval.
                    StartCountdown()
                Else
                    If CheckBoxSound.Checked Then
                        player.Play()
                    End If

                    dones += 1
                    LabelDones.Text = dones.ToString()

                    If (CheckBoxLog.Checked) Then
                        ' Example entry: "3 Completed 00:05:00".
                        ListBoxLog.Items.Add(dones & " Completed " & Math.Floor(totalTime.TotalHours).ToString("00") & totalTime.ToString("\:mm\:ss"))
                        SaveLog()
                    End If
                End If
            Else
                ' Stopped before the modal message box so no further ticks run while the dialog is
                ' open.
                countdownTimer.Stop()

                If CheckBoxSound.Checked Then
                    player.Play()
                End If

                If CheckBoxShowMessage.Checked Then
                    MessageBox.Show("Done!")
                End If

                ' The blinking continues until StartCountdown, the Restart button or the Reset
                ' button stops it.
                If CheckBoxBlink.Checked Then
                    blinkTimer.Start()
                End If
            End If
        End If

        ' Final refresh so the labels show the reloaded time after a restart as well as the normal
        ' countdown.
        LabelTime.Text = Math.Floor(timeLeft.TotalHours).ToString("00") & timeLeft.ToString("\:mm\:ss")
        LabelPercent.Text = DecimalToPercent(progress)
    End Sub

    ''' <summary>
    ''' Swaps the label between the normal and crimson colours on each 650 ms tick.
    ''' </summary>
    Public Sub blinkTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles blinkTimer.Tick
        If altBlink Then
            LabelTime.ForeColor = SystemColors.ControlText
        Else
            LabelTime.ForeColor = Color.Crimson
        End If
        altBlink = Not altBlink
    End Sub

    ''' <summary>
    ''' Math.Round on a Decimal rounds halves to even: 0.125 gives 12.5 and then "12%", and 0.5167
    ''' gives "52%".
    ''' </summary>
    Public Function DecimalToPercent(v As Decimal) As String
        Dim d As Decimal = v * 100
        Return Math.Round(d).ToString() & "%"
    End Function

    ''' <summary>
    ''' The unit string picks the TimeSpan factory; any other value leaves totalTime as it was and
    ''' restarts from it. The countdown starts at once from full length with zero progress.
    ''' </summary>
    Public Sub NewTimer(t As String, v As Decimal)
        If t = "sec" Then
            totalTime = TimeSpan.FromSeconds(v)
        ElseIf t = "min" Then
            totalTime = TimeSpan.FromMinutes(v)
        ElseIf t = "hr" Then
            totalTime = TimeSpan.FromHours(v)
        End If

        timeLeft = totalTime
        progress = 0
        StartCountdown()
    End Sub

    ''' <summary>
    ''' With logging on, the empty list is saved, which empties today's file; with logging off, only
    ''' the screen is cleared and the file reloads at the next start.
    ''' </summary>
    Public Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ListBoxLog.Items.Clear()

        If (CheckBoxLog.Checked) Then
            SaveLog()
        End If
    End Sub

    ''' <summary>
    ''' Steps through the heights 387, 137 and 257, then back to 387.
    ''' </summary>
    Public Sub ButtonLayout_Click(sender As Object, e As EventArgs) Handles ButtonLayout.Click
        If expand = 0 Then
            Me.Height = 387
            expand = 1
        ElseIf expand = 1 Then
            Me.Height = 137
            expand = 2
        Else
            Me.Height = 257
            expand = 0
        End If
    End Sub

    Public Sub ButtonStart_Click(sender As Object, e As EventArgs) Handles ButtonStart.Click
        StartCountdown()
    End Sub

    ''' <summary>
    ''' Pauses without clearing timeLeft, so Start resumes from the same point, and Adjust* calls
    ''' made while stopped also change totalTime.
    ''' </summary>
    Public Sub ButtonStop_Click(sender As Object, e As EventArgs) Handles ButtonStop.Click
        player.Stop()
        countdownTimer.Stop()
    End Sub

    ''' <summary>
    ''' Reloads the full length and resumes counting; progress and the percent label catch up on the
    ''' next tick.
    ''' </summary>
    Public Sub ButtonRestart_Click(sender As Object, e As EventArgs) Handles ButtonRestart.Click
        timeLeft = totalTime
        LabelTime.Text = Math.Floor(timeLeft.TotalHours).ToString("00") & timeLeft.ToString("\:mm\:ss")

        blinkTimer.Stop()
        LabelTime.ForeColor = SystemColors.ControlText
        countdownTimer.Start()
    End Sub

    ''' <summary>
    ''' Zeroes timeLeft, progress and the completion count but keeps totalTime, so the Restart
    ''' button can bring back the last length.
    ''' </summary>
    Public Sub ButtonReset_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        countdownTimer.Stop()
        progress = 0
        dones = 0

        blinkTimer.Stop()
        LabelTime.ForeColor = SystemColors.ControlText
        timeLeft = TimeSpan.Zero

        LabelTime.Text = "00:00:00"
        LabelPercent.Text = DecimalToPercent(0)
        LabelDones.Text = dones.ToString()
    End Sub

    ''' <summary>
    ''' Each preset delegates to NewTimer and starts counting immediately.
    ''' </summary>
    Public Sub Button1min_Click(sender As Object, e As EventArgs) Handles Button1min.Click
        NewTimer("min", 1)
    End Sub

    Public Sub Button2min_Click(sender As Object, e As EventArgs) Handles Button2min.Click
        NewTimer("min", 2)
    End Sub

    Private Sub Button3min_Click(sender As Object, e As EventArgs) Handles Button3min.Click
        NewTimer("min", 3)
    End Sub

    Private Sub Button4min_Click(sender As Object, e As EventArgs) Handles Button4min.Click
        NewTimer("min", 4)
    End Sub

    Private Sub Button5min_Click(sender As Object, e As EventArgs) Handles Button5min.Click
        NewTimer("min", 5)
    End Sub

    Private Sub Button10min_Click(sender As Object, e As EventArgs) Handles Button10min.Click
        NewTimer("min", 10)
    End Sub

    Private Sub Button15min_Click(sender As Object, e As EventArgs) Handles Button15min.Click
        NewTimer("min", 15)
    End Sub

    Private Sub Button20min_Click(sender As Object, e As EventArgs) Handles Button20min.Click
        NewTimer("min", 20)
    End Sub

    Private Sub Button30min_Click(sender As Object, e As EventArgs) Handles Button30min.Click
        NewTimer("min", 30)
    End Sub

    Private Sub Button45min_Click(sender As Object, e As EventArgs) Handles Button45min.Click
        NewTimer("min", 45)
    End Sub
    Public Sub Button1hr_Click(sender As Object, e As EventArgs) Handles Button1hr.Click
        NewTimer("hr", 1)
    End Sub

    Private Sub Button2hr_Click(sender As Object, e As EventArgs) Handles Button2hr.Click
        NewTimer("hr", 2)
    End Sub

    Private Sub Button3hr_Click(sender As Object, e As EventArgs) Handles Button3hr.Click
        NewTimer("hr", 3)
    End Sub

    Private Sub Button4hr_Click(sender As Object, e As EventArgs) Handles Button4hr.Click
        NewTimer("hr", 4)
    End Sub

    Private Sub Button5hr_Click(sender As Object, e As EventArgs) Handles Button5hr.Click
        NewTimer("hr", 5)
    End Sub

    Private Sub Button6hr_Click(sender As Object, e As EventArgs) Handles Button6hr.Click
        NewTimer("hr", 6)
    End Sub

    Private Sub Button7hr_Click(sender As Object, e As EventArgs) Handles Button7hr.Click
        NewTimer("hr", 7)
    End Sub

    Private Sub Button8hr_Click(sender As Object, e As EventArgs) Handles Button8hr.Click
        NewTimer("hr", 8)
    End Sub

    Private Sub Button9hr_Click(sender As Object, e As EventArgs) Handles Button9hr.Click
        NewTimer("hr", 9)
    End Sub

    Private Sub Button10hr_Click(sender As Object, e As EventArgs) Handles Button10hr.Click
        NewTimer("hr", 10)
    End Sub

    Private Sub Button11hr_Click(sender As Object, e As EventArgs) Handles Button11hr.Click
        NewTimer("hr", 11)
    End Sub

    Private Sub Button12hr_Click(sender As Object, e As EventArgs) Handles Button12hr.Click
        NewTimer("hr", 12)
    End Sub

    Private Sub Button13hr_Click(sender As Object, e As EventArgs) Handles Button13hr.Click
        NewTimer("hr", 13)
    End Sub

    Private Sub Button14hr_Click(sender As Object, e As EventArgs) Handles Button14hr.Click
        NewTimer("hr", 14)
    End Sub

    Private Sub Button15hr_Click(sender As Object, e As EventArgs) Handles Button15hr.Click
        NewTimer("hr", 15)
    End Sub

    Private Sub Button16hr_Click(sender As Object, e As EventArgs) Handles Button16hr.Click
        NewTimer("hr", 16)
    End Sub

    ''' <summary>
    ''' The step buttons move the time by one unit; see AdjustHours for how totalTime and progress
    ''' follow.
    ''' </summary>
    Public Sub ButtonIncreaseHours_Click(sender As Object, e As EventArgs) Handles ButtonIncreaseHours.Click
        AdjustHours(1)
    End Sub

    Public Sub ButtonDecreaseHours_Click(sender As Object, e As EventArgs) Handles ButtonDecreaseHours.Click
        AdjustHours(-1)
    End Sub

    Public Sub ButtonIncreaseMinutes_Click(sender As Object, e As EventArgs) Handles ButtonIncreaseMinutes.Click
        AdjustMinutes(1)
    End Sub

    Public Sub ButtonDecreaseMinutes_Click(sender As Object, e As EventArgs) Handles ButtonDecreaseMinutes.Click
        AdjustMinutes(-1)
    End Sub

    Public Sub ButtonIncreaseSeconds_Click(sender As Object, e As EventArgs) Handles ButtonIncreaseSeconds.Click
        AdjustSeconds(1)
    End Sub

    Public Sub ButtonDecreaseSeconds_Click(sender As Object, e As EventArgs) Handles ButtonDecreaseSeconds.Click
        AdjustSeconds(-1)
    End Sub
End Class
