''' <summary>
''' Checks what a user sees after opening the form: the single start-up notice and the pellet
''' defaults, the fields filled when a target symbol is typed, and the Help and Version menu items,
''' whose viewer and About box are answered without a person.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartShowsNoticeAndPelletDefaults()
        Dim f = Open()
        Assert.Equal("XAFS_Sample", f.Text)
        Assert.Single(Messages)
        Assert.Contains("bug", Messages(0))
        Assert.True(f.optPellet.Checked)
        Assert.True(f.optEdgeK.Checked)
        Assert.Equal("10.0", f.txtPelletDiameter.Text)
        Assert.Equal("1.0", f.txtBNthickness.Text)
        f.Close()
    End Sub

    <Fact>
    Sub TargetFillsEdgeGasesAndLimits()
        Dim f = Open()
        Type(f.txtElement0, "Cu")
        Assert.Equal({"3.04", "-20", "2.66", "-20"}, {f.txtMan0_mu.Text.Trim(), f.txtExp0_mu.Text.Trim(), f.txtMant0_Dmu.Text.Trim(), f.txtExp0_Dmu.Text.Trim()})
        Assert.Equal("8.98", f.lblPhotonEnergy.Text.Trim())
        Assert.Equal("1.3807", f.lblWavelength.Text.Trim())
        Assert.Equal("N2 100", f.lblI0gas.Text.Trim())
        Assert.Equal("N2 70 Ar 30", f.lblI1gas.Text.Trim())
        Assert.Equal({"10.1", "78.2"}, {f.lblI0Abs.Text, f.lblI1Abs.Text})
        Assert.Equal({0.05, 0.039, 5.2}, {rtpd, rtdu, tmdu})
        Assert.Equal(Color.Black, f.txtElement0.ForeColor)
        ' An unknown symbol turns the box red and sets intAN_target to -10, the same code name_Z
        ' gives for it.
        Type(f.txtElement0, "Xx")
        Assert.Equal(Color.Red, f.txtElement0.ForeColor)
        Assert.Equal(-10, intAN_target)
        f.Close()
    End Sub

    <Fact>
    Sub HelpOpensIndexAndVersionShowsAboutBox()
        Dim f = Open()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(dir)
        Dim viewer = IO.Path.Combine(dir, "viewer")
        ' The viewer is a shell script that copies the page it receives to shown.html, so the test
        ' can read what Help opened.
        IO.File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "cp ""$1"" " & dir & "/shown.html" & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Assert.Empty(Answering(Sub() f.HelpToolStripMenuItem1.PerformClick()))
        Dim shown = IO.Path.Combine(dir, "shown.html")
        ' Polls up to 100 times at 50 ms, about 5 seconds, since the viewer runs in its own
        ' process.
        For i = 1 To 100
            If IO.File.Exists(shown) Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Assert.Contains("<h1>XAFS_Sample</h1>", IO.File.ReadAllText(shown))

        ' Cleared first so that a value left by an earlier test cannot pass the check; the timer
        ' in Answering fills it from the About box.
        AboutText = Nothing
        Answering(Sub() f.VersionToolStripMenuItem.PerformClick())
        Assert.StartsWith("XAFS_Sample  version ", AboutText)
        f.Close()
    End Sub

End Class
