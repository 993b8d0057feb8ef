Partial Friend Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a name change in the target row 0. It looks up the element and fills the target's mu
    ''' and delta mu for the edge kl, the edge energy and wavelength, the thickness limits and the
    ''' ion-chamber gases.
    ''' </summary>
    Private Sub txtElement0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtElement0.TextChanged
        Dim i, mp_max, dp_mu As Integer
        Dim am, en, mu_max, d_mu As Double
        Dim newname As String
        If Me.IsInitializing Then Exit Sub
        If (initializing = True) Then
            Exit Sub
        End If

        newname = Trim(txtElement0.Text)
        Rcln()
        If newname <> "" Then
            chkIncludeBNabsForEstimation.CheckState = System.Windows.Forms.CheckState.Checked
            XrayAbsCalc.name_Z(newname, i, am)
            intAN_target = i
            a(0) = am
            If i < 1 Then       'wrong name of element
                txtElement0.ForeColor = Color.Red
            Else
                txtElement0.ForeColor = Color.Black
                ' myu_d_myu leaves the energy at 0 for an element it has no edge for.
                XrayAbsCalc.myu_d_myu(i, kl, en, mu_max, mp_max, d_mu, dp_mu)
                If en > 0 Then
                    ' The mantissa of mu is emptied first and filled last, so that newline0 checks
                    ' mu against delta mu only when all four boxes hold the new edge.
                    txtMan0_mu.Text = ""
                    txtExp0_mu.Text = Str(mp_max)
                    txtMant0_Dmu.Text = Str(d_mu)
                    txtExp0_Dmu.Text = Str(dp_mu)
                    txtMan0_mu.Text = Str(mu_max)
                    lblPhotonEnergy.Text = Str(en)
                    ' 12398.52 / eV is the wavelength in angstrom that Victreen takes.
                    rmd = 12398.52 / (en * 1000)
                    lblWavelength.Text = Str(Int(rmd * 10000 + 0.5) / 10000)
                    Call rt_limit(en, rtpd, rtdu)
                    Call ICgas(en)
                    ' Matrix rows are recalculated at the new wavelength in order, and the loop stops
                    ' at the first empty element box, so a row after a gap keeps its old values.
                    For Each txtElement As TextBox In {txtElement1, txtElement2, txtElement3, txtElement4, txtElement5, txtElement6, txtElement7, txtElement8, txtElement9}
                        If txtElement.Text = "" Then Exit For
                        Call txtElement_1_9_TextChanged(txtElement, New System.EventArgs())
                    Next
                End If
            End If
        Else
            intAN_target = 0
            a(0) = 0
            txtMan0_mu.Text = ""
            txtExp0_mu.Text = ""
            txtMant0_Dmu.Text = ""
            txtExp0_Dmu.Text = ""
        End If
    End Sub

    Private Sub optPellet_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPellet.CheckedChanged
        If optPellet.Checked = False Then Exit Sub
        pfc = 10
        Call SampleForm()
    End Sub

    Private Sub optFoil_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFoil.CheckedChanged
        If optFoil.Checked = False Then Exit Sub
        pfc = -10
        Call SampleForm()
    End Sub

    Private Sub optSubstrate_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSubstrate.CheckedChanged
        If optSubstrate.Checked = False Then Exit Sub
        ' A film worked out as a foil is held for the substrate when "hold film status" is ticked.
        If pfc = -10 And chkHoldFilmStatus.CheckState = CheckState.Checked Then
            lblHldFS_DmutFilm.Text = lblDMutFilm.Text
            lblHldFS_TotMutFilm.Text = lblTotMutFilm.Text
            lblHldFS_FilmThickness.Text = txtFilmthickness.Text
        End If
        pfc = -100
        Call SampleForm()
    End Sub

    ''' <summary>
    ''' Sets the labels and the boxes shown for the sample form in pfc: 10 is a pellet with its BN
    ''' holder, -10 a foil with its film thickness and -100 a film on a substrate.
    ''' </summary>
    Private Sub SampleForm()
        Dim pellet, foil, substrate As Boolean
        pellet = (pfc > 0)
        foil = (pfc = -10)
        substrate = (pfc = -100)
        Call Rcln()

        If pellet Then
            lblDiameterOfPellet.Text = "diameter of pellet"
            lbl_mm_or_gcm3.Text = "mm"
            lblAbsByBNOrDmutfilm.Text = "absorption by BN"
            lblEffMutOrTotMutFilm.Text = "effective μt"
        Else
            lblDiameterOfPellet.Text = "density"
            lbl_mm_or_gcm3.Text = "g/cm3"
            lblAbsByBNOrDmutfilm.Text = "Δμt of film"
            lblEffMutOrTotMutFilm.Text = "μt of film"
        End If
        If foil Then
            lblRecommendedWeightTitle.Text = "recommended thickness"
            lblMmOrMg.Text = "mm"
        Else
            lblRecommendedWeightTitle.Text = "recommended weight"
            lblMmOrMg.Text = "mg"
        End If
        If substrate Then
            lblMatrixOrSubstrate.Text = "Substrate"
            lblMutOfSubstrate.BringToFront()
            lblSubstrateMut.BringToFront()
            cmdCalculation.Top = txtSubstrateThickness.Bottom + 2
        Else
            lblMatrixOrSubstrate.Text = "Matrix"
            cmdCalculation.Top = 273
        End If

        ' the BN holder of a pellet; a foil or a substrate has none, so its BN thickness is 0
        If pellet Then txtBNthickness.Text = "1.0" Else txtBNthickness.Text = "0"
        chkIncludeBNabsForEstimation.Visible = pellet
        lblTotalMutTitle.Visible = pellet
        lblTotalMut.Visible = pellet
        lblBNThickness.Visible = pellet
        txtBNthickness.Visible = pellet
        lblBNweightTitle.Visible = pellet
        lblBNweight.Visible = pellet
        lblMmOrMg3.Visible = pellet
        lblPercent.Visible = pellet
        lblFix.Visible = pellet
        ' the film of a foil, in the place of the BN thickness
        txtFilmthickness.Visible = foil
        chkHoldFilmStatus.Visible = foil
        lblHoldFilmStatus.Visible = foil
        lblMmorMg2.Visible = Not substrate
        lblDMutFilm.Visible = Not substrate
        lblTotMutFilm.Visible = Not substrate
        ' the substrate, and the film held from the foil
        txtSubstrateThickness.Visible = substrate
        lblThickness.Visible = substrate
        lblMutOfSubstrate.Visible = substrate
        lblSubstrateMut.Visible = substrate
        lblHldFS_DmutFilm.Visible = substrate
        lblHldFS_TotMutFilm.Visible = substrate
        lblHldFS_FilmThickness.Visible = substrate

        If substrate Then
            ' The target content is fixed at 1; txtContent0_TextChanged hides its box.
            txtContent0.Text = "1"
            Call txtContent0_TextChanged(txtContent0, New System.EventArgs())
        Else
            txtContent0.Visible = True
        End If
        Call txtPelletDiameter_TextChanged(txtPelletDiameter, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Scales the recommended film thickness and its mu t and delta mu t to the typed thickness.
    ''' </summary>
    Private Sub txtFilmthickness_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFilmthickness.TextChanged
        Dim ft, rt As Double
        ft = Val(txtFilmthickness.Text)
        rt = Val(lblRecommendedWeight.Text)
        If ft <= 0 Or rt <= 0 Then
            lblDMutFilm.Text = ""
            lblTotMutFilm.Text = ""
            Exit Sub
        End If
        lblDMutFilm.Text = Str(Int(1000 * Val(lblDMut.Text) * ft / rt + 0.5) / 1000)
        lblTotMutFilm.Text = Str(Int(1000 * Val(lblMut.Text) * ft / rt + 0.5) / 1000)
    End Sub

    ''' <summary>
    ''' A new BN thickness gives a new BN weight and absorption; results worked out with the old one
    ''' are cleared.
    ''' </summary>
    Private Sub txtBNthickness_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBNthickness.TextChanged
        If Me.IsInitializing Then Exit Sub
        If (initializing = True) Then
            Exit Sub
        End If
        Call Rcln()
        Call BNweight()
        Call BNabs()
    End Sub

    Private Sub txtSubstrateThickness_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSubstrateThickness.TextChanged
        lblSubstrateMut.Text = ""
        ' The calculation refuses a substrate thinner than 1E-5 mm.
        If Val(txtSubstrateThickness.Text) < 10 ^ -5 Then
            txtSubstrateThickness.ForeColor = Color.Red  'Set font color
        Else
            txtSubstrateThickness.ForeColor = Color.Black  'Set font color
        End If
    End Sub

    ''' <summary>
    ''' I_aw_t is 10 for an atomic and -10 for a weight content of the target. The matrix contents
    ''' are worked out again, and then the target content is read in its new meaning.
    ''' </summary>
    Private Sub optTgtAtomCnt_Mass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTgtAtomCnt.CheckedChanged, optTgtMassCnt.CheckedChanged
        If CType(sender, RadioButton).Checked = False Then Exit Sub
        If optTgtAtomCnt.Checked Then
            I_aw_t = 10
            lblAtmOrWgtCntTgt.Text = "atomic content"
        Else
            I_aw_t = -10
            lblAtmOrWgtCntTgt.Text = "weight content"
        End If
        ' The atomic content worked out from a weight content is shown beside it.
        lblAtmCntTgt.Visible = (I_aw_t < 0)
        lblAtomicCont0.Visible = (I_aw_t < 0)
        If (initializing = True) Then
            Exit Sub
        End If
        Call rescan_content()
        Call txtContent0_TextChanged(txtContent0, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' I_aw_m is 10 for atomic and -10 for weight contents of the matrix. The contents typed for
    ''' the other kind are emptied.
    ''' </summary>
    Private Sub optMrxAtomCnt_Mass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMrxAtomCnt.CheckedChanged, optMrxMassCnt.CheckedChanged
        If CType(sender, RadioButton).Checked = False Then Exit Sub
        If optMrxAtomCnt.Checked Then
            I_aw_m = 10
            lblAtmOrWgtCntMrx.Text = "atomic content"
        Else
            I_aw_m = -10
            lblAtmOrWgtCntMrx.Text = "weight content"
        End If
        lblAtmCntMrx.Visible = (I_aw_m < 0)
        If (initializing = True) Then
            Exit Sub
        End If
        Call Rcln()
        Call Rcnt_m()
    End Sub

End Class
