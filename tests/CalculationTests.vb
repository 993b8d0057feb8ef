''' <summary>
''' Drives the form through its pellet, foil and substrate forms and checks what the calculation
''' button leaves on the labels: the recommended amount, mu t, delta mu t and the status verdict.
''' Each test opens its own form, types a sample, clicks cmdCalculation and closes the form at the
''' end. The message lists returned by Click show which inputs are refused. The theory ties each
''' status text to one colour, which must appear on both the status label and the recommended-weight
''' label.
''' </summary>
Public Class CalculationTests

    ''' <summary>
    ''' Builds the Fe2-O pellet that most tests share; oxygen sets the matrix share, which the
    ''' theory varies, and bn sets the thickness of the BN holder.
    ''' </summary>
    Private Function IronOxide(oxygen As String, Optional bn As String = "1.0") As XAFS_Sample2
        Dim f = Open()
        Type(f.txtBNthickness, bn)
        Sample(f, "Fe", "2", "O", oxygen)
        Return f
    End Function

    <Fact>
    Sub PelletFoilAndSubstrateAreWorkedOut()
        Dim f = IronOxide("3")
        Assert.Empty(Click(f.cmdCalculation))
        ' Fe2O3 in a pellet with 1.0 mm of BN gives 3.04 mg, mu t 1.152 and delta mu t 1.
        Assert.Equal({"3.04", "1.152", "1"}, {f.lblRecommendedWeight.Text.Trim(), f.lblMut.Text.Trim(), f.lblDMut.Text.Trim()})
        Assert.Equal("good for EXAFS", f.lblStatus.Text)
        Assert.Equal(Color.Blue, f.lblStatus.ForeColor)
        ' The total mu t is the sample's 1.152 plus the BN share shown in lblTotMutFilm, compared
        ' to three decimals.
        Assert.Equal(1.152 + Val(f.lblTotMutFilm.Text), Val(f.lblTotalMut.Text), 3)

        ' The foil keeps the composition, and the diameter box, now labelled density, takes 5.24
        ' g/cm3.
        Choose(f.optFoil)
        Type(f.txtPelletDiameter, "5.24")
        Click(f.cmdCalculation)
        ' 3.04 mg on the pellet's 0.785 cm2 is 3.87 mg/cm2, 0.0074 mm at 5.24 g/cm3
        Assert.Equal(".0074", f.lblRecommendedWeight.Text.Trim())

        ' The substrate form fixes the target content at 1 and reads the substrate thickness in
        ' mm.
        Choose(f.optSubstrate)
        Type(f.txtSubstrateThickness, "0.1")
        Click(f.cmdCalculation)
        ' O alone, 0.1 mm at 5.24 g/cm3: 0.1 * 0.1 * 5.24 * 6.022E23 * mu(O) / 16
        Assert.Equal(Int(0.01 * 5.24 * 6.022E+23 * mu(1) * 10 ^ mp(1) / 16 * 1000 + 0.5) / 1000, Val(f.lblSubstrateMut.Text))
        f.Close()
    End Sub

    <Fact>
    Sub FoilCarriesNoBN()
        ' At the Ti edge the pellet's 1.0 mm of BN alone would pass the mu t limit.
        Dim f = Open()
        Choose(f.optFoil)
        Sample(f, "Ti", "1", "O", "30")
        Type(f.txtPelletDiameter, "4.5")
        Click(f.cmdCalculation)
        Assert.Equal({".0388", "good for EXAFS"}, {f.lblRecommendedWeight.Text.Trim(), f.lblStatus.Text})
        ' After the matrix is cleared, the BN box still holds the 0 that the foil form gave it.
        Click(f.cmdClearMatrix)
        Assert.Equal("0", f.txtBNthickness.Text)
        f.Close()
    End Sub

    <Fact>
    Sub CalculationRefusesMissingOrLightTargetAndSmallPellet()
        Dim f = Open()
        ' With nothing typed, the calculation stops at its first check.
        Assert.Equal({"insufficient parameter !"}, Click(f.cmdCalculation))
        Type(f.txtElement0, "S")
        Type(f.txtContent0, "1")
        ' S is refused as a target.
        Assert.Equal({"too light elemet for target"}, Click(f.cmdCalculation))
        Type(f.txtElement0, "Fe")
        ' A diameter of 3 turns the box red at once; the click then refuses it and leaves the
        ' status empty.
        Type(f.txtPelletDiameter, "3")
        Assert.Equal(Color.Red, f.txtPelletDiameter.ForeColor)
        Assert.Equal({"diameter must be >= 1"}, Click(f.cmdCalculation))
        Assert.Equal("", f.lblStatus.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' More oxygen dilutes the Fe; at 20000 the BN absorption pushes XANES only to unsuitable, and
    ''' each status takes the colour at its place in the list.
    ''' </summary>
    <Theory>
    <InlineData("600", "0", "suitable for EXAFS")>
    <InlineData("3000", "0", "challenging for EXAFS")>
    <InlineData("20000", "0", "XANES only")>
    <InlineData("20000", "1.0", "unsuitable")>
    Sub StatusFollowsTheEdgeJumpShare(oxygen As String, bn As String, status As String)
        Dim f = IronOxide(oxygen, bn)
        Click(f.cmdCalculation)
        Assert.Equal(status, f.lblStatus.Text)
        Dim colour = {Color.Green, Color.Brown, Color.Orange, Color.Red}({"suitable for EXAFS", "challenging for EXAFS", "XANES only", "unsuitable"}.ToList().IndexOf(status))
        Assert.Equal(colour, f.lblStatus.ForeColor)
        Assert.Equal(colour, f.lblRecommendedWeight.ForeColor)
        f.Close()
    End Sub

End Class
