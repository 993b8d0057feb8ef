Public Class QuitTests

    <Fact>
    Sub QuitEndsTheProgram()
        ' Ui.Main opens the form and chooses File > Quit; it exits with 3 if the program goes on.
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Project1.Tests.exe") & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Assert.True(p.WaitForExit(60000))
        Assert.True(0 = p.ExitCode, p.StandardError.ReadToEnd())
    End Sub

End Class
