Public Class QuitTests

    <Fact>
    Sub QuitEndsTheProgram()
        ' Ui.Main starts the program through its Sub Main and chooses File > Quit.
        ' Under Xvfb a new process now and then finds no display: it is started again.
        Dim p As Process = Nothing, errors As String = ""
        For attempt = 1 To 3
            p = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Project1.Tests.exe") & """") With {.UseShellExecute = False, .RedirectStandardError = True})
            Dim reading = p.StandardError.ReadToEndAsync()
            Assert.True(p.WaitForExit(60000))
            errors = reading.Result
            If Not errors.Contains("Could not open display") Then Exit For
        Next
        Assert.True(0 = p.ExitCode, errors)
    End Sub

End Class
