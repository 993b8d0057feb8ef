''' <summary>
''' Checks how contents are read as atomic or weight fractions. The radio buttons set I_aw_t and
''' I_aw_m to 10 or -10 and show the atomic-content labels only for weight contents. Typed weights
''' are checked both on those labels and in the shared xa array. Other tests cover the refusal of a
''' target fraction, the emptying of matrix contents on a kind change, the BN weight that follows
''' the BN thickness, and the substrate thickness limit.
''' </summary>
Public Class ContentTests

    <Fact>
    Sub WeightContentsAreTurnedIntoAtomicOnes()
        Dim f = Open()
        Choose(f.optTgtMassCnt)
        Choose(f.optMrxMassCnt)
        Assert.Equal({-10, -10}, {I_aw_t, I_aw_m})
        Assert.Equal({"weight content", "weight content"}, {f.lblAtmOrWgtCntTgt.Text, f.lblAtmOrWgtCntMrx.Text})
        Assert.True(f.lblAtmCntTgt.Visible And f.lblAtmCntMrx.Visible)
        ' 55.85 weight parts of Fe and 24 of O are about 1 and 1.5 moles, so with O at 1 the Fe is
        ' 1/1.5. The label cuts this to .666, while xa(0) keeps 0.6667.
        Sample(f, "Fe", "55.85", "O", "24")
        ' scaled so that the scarcest matrix element comes out as 1
        Assert.Equal({" .666", " 1"}, {f.lblAtomicCont0.Text, f.lblAtomicCont1.Text})
        Assert.Equal(0.6667, xa(0), 4)
        f.Close()
    End Sub

    <Fact>
    Sub TargetMassFractionGivesItsAtomicContentAndRefusesOneOrMore()
        Dim f = Open()
        Choose(f.optTgtMassCnt)
        Sample(f, "Fe", "0.7", "O", "1")
        ' As a weight fraction, 0.7 Fe leaves 0.3 for O: 0.7/55.85 against 0.3/16 is 0.01253 to
        ' 0.01875, about .6685 Fe per O.
        Assert.Equal(" .6685", f.lblAtomicCont0.Text)

        ' 0.995 is refused with a single message, and the box is emptied.
        Dim said = Type(f.txtContent0, "0.995")
        Assert.Equal(" content must be less than 1 and positive ", said.Single())
        Assert.Equal("", f.txtContent0.Text)

        ' back to atomic contents: the target content is read as an atomic one
        Type(f.txtContent0, "0.5")
        Choose(f.optTgtAtomCnt)
        ' xa(0) then holds the typed 0.5 as it stands.
        Assert.Equal({10, 0.5}, {I_aw_t, xa(0)})
        Assert.False(f.lblAtmCntTgt.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub MatrixKindChangeEmptiesMatrixContentsAndMixedKindsRefuseSwap()
        ' A change of matrix kind empties the matrix content and its xa entry but keeps the
        ' element name.
        Dim f = Sample(Open(), "Fe", "1", "O", "3")
        Choose(f.optMrxMassCnt)
        Assert.Equal("", f.txtContent1.Text)
        Assert.Equal(0.0, xa(1))
        Assert.Equal("O", f.txtElement1.Text)

        ' With the target atomic and the matrix by weight, the change of target is refused and the
        ' swap box stays hidden.
        Dim said = Click(f.cmdChangeTarget)
        Assert.Equal("all elements must be atomic or weight content", said.Single())
        Assert.False(f.chkSwapElmt1.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub BNThicknessGivesWeightAndAbsorptionAndClearsResults()
        Dim f = Sample(Open(), "Cu", "1", "O", "1")
        Click(f.cmdCalculation)
        Assert.Equal("1.923", f.lblTotalMut.Text.Trim())
        ' A new BN thickness recomputes the BN weight at once and clears the recommended weight
        ' and the total mu t.
        Type(f.txtBNthickness, "0.5")
        Assert.Equal("86.78", f.lblBNweight.Text.Trim())
        Assert.Equal({"", ""}, {f.lblRecommendedWeight.Text, f.lblTotalMut.Text})
        Assert.Equal({"32.0", ".386"}, {f.lblDMutFilm.Text, f.lblTotMutFilm.Text})
        f.Close()
    End Sub

    <Fact>
    Sub SubstrateThicknessClearsItsMutAndTurnsRedBelowTheLimit()
        Dim f = Open()
        Choose(f.optSubstrate)
        ' With the substrate form, the matrix row opens even though the target content is typed
        ' empty.
        Sample(f, "Cu", "", "Si", "1")
        Assert.True(f.txtElement1.Visible)
        Type(f.txtPelletDiameter, "2.33")
        Type(f.txtSubstrateThickness, "0.5")
        Click(f.cmdCalculation)
        Assert.NotEqual("", f.lblSubstrateMut.Text)
        ' 1E-6 mm is below the 1E-5 limit, so the substrate mu t is emptied and the box turns red
        ' before any click.
        Type(f.txtSubstrateThickness, "0.000001")
        Assert.Equal("", f.lblSubstrateMut.Text)
        Assert.Equal(Color.Red, f.txtSubstrateThickness.ForeColor)
        Assert.Equal({"check the thickness of substrate"}, Click(f.cmdCalculation))
        Type(f.txtSubstrateThickness, "0.5")
        Assert.Equal(Color.Black, f.txtSubstrateThickness.ForeColor)
        f.Close()
    End Sub

End Class
