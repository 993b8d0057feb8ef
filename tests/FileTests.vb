''' <summary>
''' Saves the form through the Save menu to a temporary file and reads it back through the Load
''' menu. The shared FileName gives the file the dialog returns, and Answering collects the messages
''' shown. SaveAndLoad clears the whole form between the two steps, so every value checked
''' afterwards came from the file. The tests cover a pellet at the L3 edge, a substrate sample, a
''' cancelled load and a file cut after its first two lines.
''' </summary>
Public Class FileTests

    Private Function SaveAndLoad(f As XAFS_Sample2) As List(Of String)
        FileName = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".txt")
        Dim said = Answering(Sub() f.SaveToolStripMenuItem.PerformClick())
        Assert.True(IO.File.Exists(FileName))
        ' All Clear between save and load means what the form then shows was read from the file.
        Click(f.cmdAllClear)
        said.AddRange(Answering(Sub() f.LoadToolStripMenuItem.PerformClick()))
        IO.File.Delete(FileName)
        Return said
    End Function

    <Fact>
    Sub PelletFileIsLoadedBack()
        Dim f = Sample(Open(), "Pt", "1", "O", "2", "Si", "1")
        Choose(f.optEdgeL3)
        Type(f.txtPelletDiameter, "13")
        Type(f.txtBNthickness, "0.5")
        Assert.Empty(SaveAndLoad(f))
        Assert.Equal({"Pt", "1", "O", "2", "Si", "1"}, {f.txtElement0.Text, f.txtContent0.Text, f.txtElement1.Text, f.txtContent1.Text, f.txtElement2.Text, f.txtContent2.Text})
        Assert.True(f.optPellet.Checked And f.optEdgeL3.Checked)
        Assert.Equal({"13", "0.5", "11.5617"}, {f.txtPelletDiameter.Text, f.txtBNthickness.Text, f.lblPhotonEnergy.Text.Trim()})
        ' nc counts the rows after element 0, so O and Si give 2.
        Assert.Equal(2, nc)
        f.Close()
    End Sub

    <Fact>
    Sub CancelledLoadKeepsTheFormAndAShortFileIsReported()
        Dim f = Sample(Open(), "Fe", "1", "O", "1")
        Dim whole = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".txt")
        FileName = whole
        Answering(Sub() f.SaveToolStripMenuItem.PerformClick())
        Answering(Sub() f.LoadToolStripMenuItem.PerformClick())
        Type(f.txtContent1, "2")
        ' With no file name the load does nothing: no message is shown, and the typed content
        ' stays.
        FileName = Nothing
        Assert.Empty(Answering(Sub() f.LoadToolStripMenuItem.PerformClick()))
        Assert.Equal("2", f.txtContent1.Text)

        FileName = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".txt")
        ' Only the header and the count are kept, so reading element 0 runs past the end of the
        ' file.
        IO.File.WriteAllLines(FileName, IO.File.ReadAllLines(whole).Take(2))
        Assert.Equal({"Input past end of file."}, Answering(Sub() f.LoadToolStripMenuItem.PerformClick()))
        IO.File.Delete(FileName)
        ' A later load of the whole file still works and brings back the saved content of 1.
        FileName = whole
        Assert.Empty(Answering(Sub() f.LoadToolStripMenuItem.PerformClick()))
        Assert.Equal({"Fe", "O", "1"}, {f.txtElement0.Text, f.txtElement1.Text, f.txtContent1.Text})
        IO.File.Delete(whole)
        f.Close()
    End Sub

    <Fact>
    Sub SubstrateFileIsLoadedBackAndSaveWantsATarget()
        Dim f = Open()
        ' Without a target, save shows the same check message before any dialog.
        Assert.Equal({"insufficient parameter !"}, Answering(Sub() f.SaveToolStripMenuItem.PerformClick()))
        Choose(f.optSubstrate)
        Sample(f, "Cu", "", "Si", "1")
        Type(f.txtPelletDiameter, "2.33")
        Type(f.txtSubstrateThickness, "0.5")
        Click(f.cmdCalculation)
        SaveAndLoad(f)
        Assert.True(f.optSubstrate.Checked)
        Assert.Equal({"Cu", "Si", "1", "0.5", "2.33"}, {f.txtElement0.Text, f.txtElement1.Text, f.txtContent1.Text, f.txtSubstrateThickness.Text, f.txtPelletDiameter.Text})
        ' The pfc read back is -100, the substrate code.
        Assert.Equal(-100, pfc)
        f.Close()
    End Sub

End Class
