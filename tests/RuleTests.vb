''' <summary>
''' Checks single calculation rules: the limits rtpd and tmdu set by typing a target, the boundary
''' of the private ICgas, the codes name_Z gives for unknown, one-letter and padded symbols, and the
''' order and split of the values that myu_d_myu and Victreen return.
''' </summary>
Public Class RuleTests

    <Theory>
    <InlineData("Ti", 0.067, 4.0)>
    <InlineData("Mo", 0.048, 5.4)>
    <InlineData("Pt", 0.05, 5.2)>
    Sub ThicknessLimitsFollowTheEnergyBand(element As String, pasteLimit As Double, muLimit As Double)
        Dim f = Open()
        Type(f.txtElement0, element)
        Assert.Equal({pasteLimit, muLimit}, {rtpd, tmdu})
        f.Close()
    End Sub

    <Fact>
    Sub IonChamberGasesTakeTheLowerBandOnItsBoundary()
        Dim f = Open()
        Dim icgas = GetType(XAFS_Sample2).GetMethod("ICgas", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' At exactly 66.0, ICgas keeps the lower gas pair, while 66.01 already moves I0 to "Kr
        ' 100", so the boundary value belongs to the lower band.
        icgas.Invoke(f, {66.0})
        Assert.Equal({"Ar 25 Kr 75", "Kr 100"}, {f.lblI0gas.Text.Trim(), f.lblI1gas.Text.Trim()})
        icgas.Invoke(f, {66.01})
        Assert.Equal("Kr 100", f.lblI0gas.Text.Trim())
        f.Close()
    End Sub

    <Fact>
    Sub UnknownTwoLetterSymbolGivesMinusTen()
        Dim z As Integer, m As Double
        XrayAbsCalc.name_Z("Xx", z, m)
        Assert.Equal({-10, -10}, {z, m})
        XrayAbsCalc.name_Z("Q", z, m)
        Assert.Equal({0, 0}, {z, m})
        XrayAbsCalc.name_Z(" Fe ", z, m)
        Assert.Equal({26, 55.85}, {z, m})
    End Sub

    <Fact>
    Sub EdgeOfReLiesBetweenWAndOs()
        Dim e, mu, dmu As Double, p, dp As Integer
        For Each edge In {10, -10}
            Dim values As New List(Of Double)
            For z = 74 To 76
                XrayAbsCalc.myu_d_myu(z, edge, e, mu, p, dmu, dp)
                ' Each value is rebuilt as mantissa × 10^power, so values holds mu and dmu at
                ' indices 0-1 for z 74, 2-3 for z 75 and 4-5 for z 76.
                values.AddRange({mu * 10 ^ p, dmu * 10 ^ dp})
            Next
            ' For both edge arguments, z 75 must lie between z 76 at the low end and z 74 at the
            ' high end.
            Assert.InRange(values(2), values(4), values(0))
            Assert.InRange(values(3), values(5), values(1))
        Next
    End Sub

    <Fact>
    Sub VictreenSplitsMantissaAndExponent()
        Dim p As Integer, mant As Double
        ' Ar at 10 keV: 4.0845E-21
        XrayAbsCalc.Victreen(18, 1.239852, p, mant)
        Assert.Equal(-21, p)
        Assert.Equal(4.0845, mant, 3)
    End Sub

End Class
