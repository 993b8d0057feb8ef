''' <summary>
''' Checks the edge choice and the matrix rows. Switching Pt between its K and L3 edges resets the
''' photon energy, the target mu and the matrix mu at the new wavelength, and the L3 edge is refused
''' for Fe. A second test types a matrix row and compares its mu with XrayAbsCalc.Victreen at the
''' shared rmd. It also checks that each row opens the next one only after its content is typed.
''' </summary>
Public Class EdgeAndMatrixTests

    <Fact>
    Sub EdgeL3AndKAreWorkedOutAgainAndL3IsRefusedBelowZ50()
        Dim f = Sample(Open(), "Pt", "1", "O", "")
        Dim kEdgeMatrixMu = f.txtMant1.Text
        Assert.Equal("78.3768", f.lblPhotonEnergy.Text.Trim())
        Choose(f.optEdgeL3)
        Assert.Equal(-10, kl)
        Assert.Equal("11.5617", f.lblPhotonEnergy.Text.Trim())
        Assert.Equal({"6.17", "-20"}, {f.txtMan0_mu.Text.Trim(), f.txtExp0_mu.Text.Trim()})
        ' The matrix mu changes with the edge, and it comes back to its K value afterwards.
        Assert.NotEqual(kEdgeMatrixMu, f.txtMant1.Text)
        Choose(f.optEdgeK)
        Assert.Equal("78.3768", f.lblPhotonEnergy.Text.Trim())
        Assert.Equal(kEdgeMatrixMu, f.txtMant1.Text)

        Type(f.txtElement0, "Fe")
        Dim said = Choose(f.optEdgeL3)
        Assert.Equal("L3-edge data does not exist for Z < 50", said.Single())
        Assert.True(f.optEdgeK.Checked)
        Assert.Equal({10, 7.1109}, {kl, Val(f.lblPhotonEnergy.Text)})
        f.Close()
    End Sub

    <Fact>
    Sub MatrixRowGivesMuAtTheTargetEdgeAndOpensTheNextRow()
        Dim f = Open()
        Type(f.txtElement0, "Fe")
        Type(f.txtContent0, "2")
        Assert.True(f.txtElement1.Visible)
        Type(f.txtElement1, "O")
        Dim dc As Integer, am As Double
        ' O is Z 8; the form shows a leading space and the first six characters of the mantissa.
        XrayAbsCalc.Victreen(8, rmd, dc, am)
        Assert.Equal(" " & Left(Trim(Str(am)), 6), f.txtMant1.Text)
        Assert.Equal(dc, CInt(f.txtExp1.Text))
        Assert.False(f.txtElement2.Visible)
        Type(f.txtContent1, "3")
        Assert.True(f.txtElement2.Visible)
        Type(f.txtElement2, "Qq")
        Assert.Equal(Color.Red, f.txtElement2.ForeColor)
        f.Close()
    End Sub

End Class
