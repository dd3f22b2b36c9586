''' <summary>
''' Drives the countdown window through its buttons, check boxes and timer handlers, then checks the
''' shown time, percent, completion count, colour, height and log. xUnit builds a new instance for
''' each test, so the constructor deletes today's log file and opens a fresh window before every
''' test. Dispose closes that window and deletes the file again afterward. Seconds pass only when
''' Tick calls the countdown handler, and blinking happens only when a test calls the blink handler,
''' so every result follows from the calls made and no real timer is waited on.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The window uses the same file: the tests write it before opening a window and read it back
    ''' after completions.
    ''' </summary>
    Dim logFilename As String = System.IO.Path.Combine(Application.StartupPath, System.DateTime.Now.ToString("yyyy-MM-dd") & ".txt")
    Dim form As Timer.Form1

    ' Opens the window as the program does, which runs its Load handler.
    Private Function Open() As Timer.Form1
        Dim f As New Timer.Form1()
        f.Show()
        Return f
    End Function

    Private Sub Tick(f As Timer.Form1, count As Integer)
        For i = 1 To count
            ' Passing Nothing as sender runs one countdown step, and each call stands for one
            ' second, so 00:05:00 becomes 00:04:59 after a single call.
            f.countdownTimer_Tick(Nothing, EventArgs.Empty)
        Next
    End Sub

    Public Sub New()
        ' Deleting first means the window's Load finds no log left over from an earlier run.
        System.IO.File.Delete(logFilename)
        form = Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        System.IO.File.Delete(logFilename)
    End Sub

    <Fact>
    Public Sub OpensAndLoadsTodaysLog()
        ' The constructor's window has already run Load, so it is replaced by one opened after the
        ' file is written. That Load fills the list from the two lines, while the time still
        ' starts at zero.
        form.Dispose()
        System.IO.File.WriteAllLines(logFilename, {"1 Completed 00:05:00", "2 Completed 00:05:00"})
        form = Open()

        Assert.Equal("00:00:00", form.LabelTime.Text)
        Assert.Equal({"1 Completed 00:05:00", "2 Completed 00:05:00"}, form.ListBoxLog.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub PresetsSetAndStartANewDuration()
        form.Button5min.PerformClick()
        Assert.Equal("00:05:00", form.LabelTime.Text)
        Tick(form, 1)
        Assert.Equal("00:04:59", form.LabelTime.Text)

        ' A preset replaces the running duration at once.
        form.Button2hr.PerformClick()
        Assert.Equal("02:00:00", form.LabelTime.Text)
    End Sub

    <Fact>
    Public Sub ArrowsChangeTheTimeAndOnlyTheCurrentRunWhileRunning()
        form.ButtonIncreaseHours.PerformClick()
        form.ButtonDecreaseMinutes.PerformClick()
        form.ButtonIncreaseSeconds.PerformClick()
        ' Starting from zero, adding an hour gives 01:00:00, taking a minute gives 00:59:00, and
        ' adding a second gives 00:59:01.
        Assert.Equal("00:59:01", form.LabelTime.Text)
        form.ButtonDecreaseHours.PerformClick()
        ' Taking an hour from 00:59:01 would go below zero, so the time stops at 00:00:00.
        Assert.Equal("00:00:00", form.LabelTime.Text)

        form.ButtonIncreaseMinutes.PerformClick()
        form.ButtonStart.PerformClick()
        form.ButtonIncreaseSeconds.PerformClick()
        ' While the timer runs, the arrow lengthens only this run, so Restart below goes back to
        ' the one-minute duration.
        Assert.Equal("00:01:01", form.LabelTime.Text)
        form.ButtonRestart.PerformClick()
        Assert.Equal("00:01:00", form.LabelTime.Text)

        ' Whole days show as hours.
        form.ButtonReset.PerformClick()
        For i = 1 To 25
            form.ButtonIncreaseHours.PerformClick()
        Next
        Assert.Equal("25:00:00", form.LabelTime.Text)
    End Sub

    <Fact>
    Public Sub StartCountsDownAndStopPauses()
        form.ButtonIncreaseMinutes.PerformClick()
        form.ButtonStart.PerformClick()
        Tick(form, 15)
        Assert.Equal("00:00:45", form.LabelTime.Text)
        ' With 15 of 60 seconds elapsed, the percent is 25%.
        Assert.Equal("25%", form.LabelPercent.Text)

        form.ButtonStop.PerformClick()
        ' Stopped, an arrow changes the duration too: 46 s left of 61 s.
        form.ButtonIncreaseSeconds.PerformClick()
        ' With 15 of 61 seconds elapsed, the value is about 24.6%, which is shown as 25%.
        Assert.Equal("25%", form.LabelPercent.Text)
        form.ButtonStart.PerformClick()
        Tick(form, 1)
        Assert.Equal("00:00:45", form.LabelTime.Text)
    End Sub

    <Fact>
    Public Sub RestartEndsTheBlinkAndResetKeepsTheDuration()
        form.ButtonIncreaseSeconds.PerformClick()
        form.ButtonStart.PerformClick()
        Tick(form, 1)
        form.blinkTimer_Tick(Nothing, EventArgs.Empty)
        ' One tick ends the one-second run, so a blink tick turns the time crimson.
        Assert.Equal(Color.Crimson, form.LabelTime.ForeColor)
        form.ButtonRestart.PerformClick()
        Assert.Equal("00:00:01", form.LabelTime.Text)
        Assert.Equal(SystemColors.ControlText, form.LabelTime.ForeColor)

        form.CheckBoxRestart.Checked = True
        Tick(form, 1)
        ' With the restart box set, a completion adds to LabelDones.
        Assert.Equal("1", form.LabelDones.Text)
        form.ButtonReset.PerformClick()
        Assert.Equal("00:00:00", form.LabelTime.Text)
        Assert.Equal("0%", form.LabelPercent.Text)
        Assert.Equal("0", form.LabelDones.Text)
        form.ButtonRestart.PerformClick()
        ' Reset cleared the time and counters but kept the one-second duration.
        Assert.Equal("00:00:01", form.LabelTime.Text)
    End Sub

    <Fact>
    Public Sub CompletionStopsAndBlinks()
        form.ButtonIncreaseSeconds.PerformClick()
        form.ButtonIncreaseSeconds.PerformClick()
        form.ButtonStart.PerformClick()
        Tick(form, 2)
        Assert.Equal("00:00:00", form.LabelTime.Text)
        Assert.Equal("100%", form.LabelPercent.Text)

        form.blinkTimer_Tick(Nothing, EventArgs.Empty)
        Assert.Equal(Color.Crimson, form.LabelTime.ForeColor)
        form.blinkTimer_Tick(Nothing, EventArgs.Empty)
        ' Each blink tick swaps between crimson and the normal text colour.
        Assert.Equal(SystemColors.ControlText, form.LabelTime.ForeColor)
    End Sub

    <Fact>
    Public Sub CompletionWithRestartCountsAndStartsAgain()
        form.CheckBoxRestart.Checked = True
        form.ButtonIncreaseSeconds.PerformClick()
        form.ButtonIncreaseSeconds.PerformClick()
        form.ButtonStart.PerformClick()
        Tick(form, 2)
        Assert.Equal("1", form.LabelDones.Text)
        Tick(form, 1)
        ' The tick after a completion shows the full 00:00:02 instead of counting down, so two
        ' more ticks are needed for the second completion.
        Assert.Equal("00:00:02", form.LabelTime.Text)
        Tick(form, 2)
        Assert.Equal("2", form.LabelDones.Text)
    End Sub

    <Fact>
    Public Sub LogsCompletionsToTodaysFileAndClears()
        form.CheckBoxLog.Checked = True
        form.CheckBoxRestart.Checked = True
        form.Button1min.PerformClick()
        Tick(form, 60)
        ' Sixty ticks complete the one-minute preset once, and the entry holds the count, the word
        ' Completed and the duration.
        Assert.Equal({"1 Completed 00:01:00"}, form.ListBoxLog.Items.Cast(Of String)())
        Assert.Equal({"1 Completed 00:01:00"}, System.IO.File.ReadAllLines(logFilename))

        Using other = Open()
            Assert.Equal({"1 Completed 00:01:00"}, other.ListBoxLog.Items.Cast(Of String)())
            other.ButtonClear.PerformClick()
            Assert.Empty(other.ListBoxLog.Items)
            ' Clear on the second window, whose log box this test never checked, empties only its
            ' list. Clear on the first window, whose box it did check, empties the file.
            Assert.Equal({"1 Completed 00:01:00"}, System.IO.File.ReadAllLines(logFilename))
        End Using
        form.ButtonClear.PerformClick()
        Assert.Empty(System.IO.File.ReadAllLines(logFilename))
    End Sub

    <Fact>
    Public Sub LayoutButtonCyclesTheHeight()
        Dim heights As New List(Of Integer)
        For i = 1 To 3
            form.ButtonLayout.PerformClick()
            heights.Add(form.Height)
        Next
        ' Three clicks give these heights, in this order.
        Assert.Equal({387, 137, 257}, heights)
    End Sub

    <Fact>
    Public Sub CompletionWithoutRestartStandsAtZero()
        form.ButtonStart.PerformClick()
        Tick(form, 1)
        ' Starting at zero completes on the first tick and stays at 00:00:00.
        Assert.Equal("00:00:00", form.LabelTime.Text)
        For i = 1 To 5
            form.ButtonIncreaseSeconds.PerformClick()
        Next
        Assert.Equal("00:00:05", form.LabelTime.Text)
        ' Arrows after a completion set a new duration with nothing elapsed, which gives 0%.
        Assert.Equal("0%", form.LabelPercent.Text)

        form.ButtonStart.PerformClick()
        Tick(form, 5)
        form.ButtonStart.PerformClick()
        Tick(form, 1)
        ' Without the restart box, pressing Start after a completion leaves the time at zero and
        ' the percent at 100%.
        Assert.Equal("00:00:00", form.LabelTime.Text)
        Assert.Equal("100%", form.LabelPercent.Text)
    End Sub

    <Fact>
    Public Sub Rules()
        ' Rounds to even.
        Assert.Equal("12%", form.DecimalToPercent(0.125D))
        ' 0.125 is 12.5%, which goes down to 12, and 0.135 is 13.5%, which goes up to 14.
        Assert.Equal("14%", form.DecimalToPercent(0.135D))

        ' An unknown unit starts the current duration again.
        form.Button1min.PerformClick()
        Tick(form, 1)
        form.NewTimer("day", 3)
        ' After one tick the time showed 00:00:59, and the unknown unit brings back the full
        ' minute.
        Assert.Equal("00:01:00", form.LabelTime.Text)
    End Sub
End Class
