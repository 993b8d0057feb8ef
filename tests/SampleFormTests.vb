''' <summary>
''' Drives the three sample forms through their radio buttons. It checks what each choice does to
''' the labels, the visible boxes and the shared values pfc and xa. It also checks the foil
''' calculation, including how film thickness scales the results and the held copy that survives a
''' switch to the substrate form.
''' </summary>
Public Class SampleFormTests

    <Fact>
    Sub FormChoiceSetsLabelsAndBoxes()
        Dim f = Open()
        Choose(f.optFoil)
        Assert.Equal(-10, pfc)
        Assert.Equal({"density", "g/cm3", "recommended thickness", "mm"}, {f.lblDiameterOfPellet.Text, f.lbl_mm_or_gcm3.Text, f.lblRecommendedWeightTitle.Text, f.lblMmOrMg.Text})
        Assert.True(f.txtFilmthickness.Visible)
        Assert.False(f.txtBNthickness.Visible)
        Assert.Equal("", f.txtFilmthickness.Text)

        Choose(f.optSubstrate)
        Assert.Equal(-100, pfc)
        Assert.Equal("Substrate", f.lblMatrixOrSubstrate.Text)
        Assert.True(f.txtSubstrateThickness.Visible)
        Assert.False(f.txtContent0.Visible)
        Assert.Equal(1.0, xa(0))
        ' The calculate button must stay clear of the substrate thickness box, which only this
        ' choice shows.
        Assert.False(f.cmdCalculation.Bounds.IntersectsWith(f.txtSubstrateThickness.Bounds))

        Choose(f.optPellet)
        Assert.Equal(10, pfc)
        Assert.Equal({"diameter of pellet", "mm", "recommended weight", "mg"}, {f.lblDiameterOfPellet.Text, f.lbl_mm_or_gcm3.Text, f.lblRecommendedWeightTitle.Text, f.lblMmOrMg.Text})
        Assert.True(f.txtBNthickness.Visible)
        Assert.True(f.txtContent0.Visible)
        f.Close()
    End Sub

    <Fact>
    Sub FilmThicknessScalesTheFoilAndIsHeldForTheSubstrate()
        Dim f = Sample(Open(), "Cu", "1", "O", "1")
        Choose(f.optFoil)
        Type(f.txtPelletDiameter, "8.9")
        Click(f.cmdCalculation)
        Assert.Equal(".0056", f.lblRecommendedWeight.Text.Trim())
        Assert.Equal({"1.151", "1"}, {f.lblMut.Text.Trim(), f.lblDMut.Text.Trim()})
        ' 0.0112 is twice the recommended .0056, so both film values double: 1 becomes 2 and 1.151
        ' becomes 2.302.
        Type(f.txtFilmthickness, "0.0112")
        Assert.Equal({"2", "2.302"}, {f.lblDMutFilm.Text.Trim(), f.lblTotMutFilm.Text.Trim()})

        ' With the hold box ticked, the film results and the thickness must survive the switch to
        ' the substrate form.
        Choose(f.chkHoldFilmStatus)
        Choose(f.optSubstrate)
        Assert.Equal({"2", "2.302", "0.0112"}, {f.lblHldFS_DmutFilm.Text.Trim(), f.lblHldFS_TotMutFilm.Text.Trim(), f.lblHldFS_FilmThickness.Text})
        f.Close()
    End Sub

End Class
