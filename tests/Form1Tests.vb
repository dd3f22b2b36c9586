Public Class Form1Tests
    Implements IDisposable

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
            f.countdownTimer_Tick(Nothing, EventArgs.Empty)
        Next
    End Sub

    Public Sub New()
        System.IO.File.Delete(logFilename)
        form = Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        System.IO.File.Delete(logFilename)
    End Sub

    <Fact>
    Public Sub OpensAndLoadsTodaysLog()
        form.Dispose()
        System.IO.File.WriteAllLines(logFilename, {"1 Completed 00:05:00", "2 Completed 00:05:00"})
        form = Open()

        Assert.Equal("00:00:00", form.LabelTime.Text)
        Assert.Equal({"1 Completed 00:05:00", "2 Completed 00:05:00"}, form.ListBoxLog.Items.Cast(Of String)())
    End Sub
End Class
