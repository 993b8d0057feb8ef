''' <summary>
''' Exercises swapping a matrix row into the target and the three clear buttons. Change Target shows
''' a tick box for each filled matrix row. Swap exchanges the ticked row with the target and works
''' the rows out again. Each clear button empties only its own part of the form, and All Clear also
''' resets the sample form to the pellet defaults.
''' </summary>
Public Class SwapAndClearTests

    <Fact>
    Sub SwapExchangesTheTickedRowWithTheTargetAndRefusesALightOne()
        Dim f = Sample(Open(), "Fe", "1", "O", "3", "Pt", "0.5")
        Click(f.cmdChangeTarget)
        ' Only two matrix rows are filled, so only their two swap boxes appear.
        Assert.True(f.chkSwapElmt1.Visible And f.chkSwapElmt2.Visible)
        Assert.False(f.chkSwapElmt3.Visible)
        Choose(f.chkSwapElmt2)
        Assert.Empty(Click(f.cmdSwap))
        Assert.Equal({"Pt", "0.5", "Fe", "1"}, {f.txtElement0.Text, f.txtContent0.Text, f.txtElement2.Text, f.txtContent2.Text})
        Assert.Equal("78.3768", f.lblPhotonEnergy.Text.Trim())
        ' the rows are worked out at the new target's edge
        Dim dc As Integer, am As Double
        XrayAbsCalc.Victreen(26, rmd, dc, am)
        ' Row 2 now holds Fe, so its values must equal Victreen for z 26 at rmd, within 0.0001.
        Assert.Equal({dc, am}, {mp(2), mu(2)}, New DoubleTolerance())
        Assert.False(f.chkSwapElmt2.Visible)

        Click(f.cmdChangeTarget)
        Choose(f.chkSwapElmt1)
        ' O in row 1 is refused with exactly one message, and the target stays Pt.
        Assert.Equal({"too light element"}, Click(f.cmdSwap))
        Assert.Equal("Pt", f.txtElement0.Text)
        Assert.Equal("O", f.txtElement1.Text)
        f.Close()
    End Sub

    Private Class DoubleTolerance
        Implements IEqualityComparer(Of Double)
        Public Overloads Function Equals(x As Double, y As Double) As Boolean Implements IEqualityComparer(Of Double).Equals
            Return Math.Abs(x - y) < 0.0001
        End Function
        Public Overloads Function GetHashCode(obj As Double) As Integer Implements IEqualityComparer(Of Double).GetHashCode
            ' A constant hash stops hashing from separating values that Equals treats as equal.
            Return 0
        End Function
    End Class

    <Fact>
    Sub ClearsEmptyWhatTheirCodeSays()
        Dim f = Sample(Open(), "Fe", "1", "O", "3", "Pt", "0.5")
        Click(f.cmdCalculation)
        Click(f.cmdClearTarget)
        Assert.Equal({"", "", "", ""}, {f.txtElement0.Text, f.txtContent0.Text, f.lblRecommendedWeight.Text, f.txtMant1.Text})
        Assert.Equal({"O", "3", "Pt"}, {f.txtElement1.Text, f.txtContent1.Text, f.txtElement2.Text})
        ' a new target gives the kept matrix rows their mu again
        Type(f.txtElement0, "Cu")
        Assert.NotEqual("", f.txtMant1.Text)

        Click(f.cmdClearMatrix)
        Assert.Equal({"", "", ""}, {f.txtElement1.Text, f.txtContent1.Text, f.txtElement2.Text})
        Assert.True(f.txtElement1.Visible)
        Assert.False(f.txtElement2.Visible)
        Assert.Equal({"Cu", 0}, {f.txtElement0.Text, CObj(nc)})

        Click(f.cmdAllClear)
        Assert.Equal({"", "", ""}, {f.txtElement0.Text, f.lblPhotonEnergy.Text, f.lblWavelength.Text})
        Assert.False(f.txtElement1.Visible)
        Assert.Equal("1.0", f.txtBNthickness.Text)
        f.Close()
    End Sub

    <Fact>
    Sub ClearsKeepTheSampleForm()
        Dim f = Open()
        Choose(f.optSubstrate)
        ' The empty content leaves txtContent0 untouched, and after Clear Target it must still
        ' read "1" in substrate mode.
        Sample(f, "Cu", "", "Si", "1")
        Click(f.cmdClearTarget)
        Assert.Equal("1", f.txtContent0.Text)
        Type(f.txtElement0, "Zn")
        Type(f.txtPelletDiameter, "2.33")
        Type(f.txtSubstrateThickness, "0.5")
        ' A full substrate calculation must run without any message and fill lblSubstrateMut.
        Assert.Empty(Click(f.cmdCalculation))
        Assert.NotEqual("", f.lblSubstrateMut.Text)

        Click(f.cmdAllClear)
        Assert.True(f.optPellet.Checked)
        Assert.Equal({"diameter of pellet", "1.0"}, {f.lblDiameterOfPellet.Text, f.txtBNthickness.Text})
        Assert.True(f.txtContent0.Visible)
        f.Close()
    End Sub

End Class
