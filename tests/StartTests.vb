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

End Class
