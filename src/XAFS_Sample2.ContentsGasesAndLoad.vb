' Turns per-element mass content into normalized atomic ratios for display, chooses
' thickness-limit constants and ion chamber gas mixtures from an X-ray energy, and loads a saved
' sample description into the form. The form-level count nc is the index of the last used
' component slot and governs every step: wctoac reads xw and a for slots 0 to nc and writes xa,
' rescan_content replays the content handler for slots 1 to nc, and loading sets nc before filling
' the matching boxes. rt_limit returns two limits through its parameters and leaves four more in
' form fields. Loading clears the form, then reads the file strictly in sequence, so the file
' layout must match that sequence.
Partial Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes xa(j) as moles per gram of each component divided by the smallest moles-per-gram
    ''' value among components 1 to nc, then shows the rounded ratios in the atomic content labels
    ''' for slots 0 to nc.
    ''' </summary>
    Private Sub wctoac()
        Dim k, j As Integer
        Dim AWTmol As Double

        '  Calculate molar content and display

        Dim Sum_WT, AWTtemp, AtomicContent As Double

        Sum_WT = 0
        ' Starting value for the minimum search; if every ratio for components 1 to nc exceeds
        ' 500, the divisor stays 500.
        AWTmol = 500.0

        ' Component 0 is skipped by the k > 0 test below, so the divisor is the smallest xw/a
        ' among the other components only.
        For k = 0 To nc
            Sum_WT = Sum_WT + xw(k)           ' Sum of molecular content for moles/gram calculation below
            AWTtemp = xw(k) / a(k)  ' Divide by At. Wt. i.e. get moles/gram
            ' Keeps the running minimum of xw(k)/a(k) for k from 1 up.
            If AWTmol > AWTtemp And k > 0 Then AWTmol = AWTtemp
        Next k
        ' With a single component there is nothing to compare, so component 0 divides by its own
        ' value and its ratio comes out as 1.
        If (nc = 0) Then AWTmol = xw(0) / a(0)
        ' Example with nc = 1, xw = (10, 20) and a = (50, 40): component 1 gives 0.5, which
        ' becomes the divisor, so xa(0) = 0.2 / 0.5 = 0.4 and xa(1) = 1.
        For j = 0 To nc
            xa(j) = xw(j) / a(j) / AWTmol ' Calculate moles/gram for each element
        Next


        '  Calculate and display atomic content
        AtomicContent = xa(0)
        ' Rounds half up to four decimals; Str puts a leading space in front of a positive number,
        ' so Left(..., 5) keeps that space plus four characters, e.g. 1.2345 is shown as " 1.23".
        AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
        lblAtomicCont0.Visible = True
        lblAtomicCont0.Text = Strings.Left(Str(AtomicContent), 5)

        ' Each further label is updated and made visible only when nc reaches its slot; labels for
        ' slots above nc are not hidden or changed here.
        If nc > 0 Then
            AtomicContent = xa(1)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont1.Visible = True
            lblAtomicCont1.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 1 Then
            AtomicContent = xa(2)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont2.Visible = True
            lblAtomicCont2.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 2 Then
            AtomicContent = xa(3)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont3.Visible = True
            lblAtomicCont3.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 3 Then
            AtomicContent = xa(4)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont4.Visible = True
            lblAtomicCont4.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 4 Then
            AtomicContent = xa(5)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont5.Visible = True
            lblAtomicCont5.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 5 Then
            AtomicContent = xa(6)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont6.Visible = True
            lblAtomicCont6.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 6 Then
            AtomicContent = xa(7)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont7.Visible = True
            lblAtomicCont7.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 7 Then
            AtomicContent = xa(8)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont8.Visible = True
            lblAtomicCont8.Text = Strings.Left(Str(AtomicContent), 5)

        End If

        If nc > 8 Then
            AtomicContent = xa(9)
            AtomicContent = Int(10000 * AtomicContent + 0.5) / 10000
            lblAtomicCont9.Visible = True
            lblAtomicCont9.Text = Strings.Left(Str(AtomicContent), 5)

        End If

    End Sub

    ''' <summary>
    ''' Picks six constants from the energy band: rtpd and rtdu go back through the parameters,
    ''' while rtdx, tmpd, tmdu and tmdx are written to form fields. Bands are tested from low to
    ''' high with strict less-than, so the first match wins and an energy of exactly 6.0 falls into
    ''' the 6 to 7 band.
    ''' </summary>
    Private Sub rt_limit(ByVal Energy As Double, ByRef rtpd As Double, ByRef rtdu As Double)
        ' Thickness limit by absorption and by ratio between I0 and I1 (= T1)
        If Energy < 6.0 Then
            ' Below 6.0 every value is set here, e.g. an energy of 5 gives rtpd 0.067 and rtdu
            ' 0.048.
            rtpd = 0.067 : rtdu = 0.048 : rtdx = 0.014
            tmpd = 3.0 : tmdu = 4.0 : tmdx = 3.6
            Exit Sub
        End If
        If Energy < 7.0 Then
            rtpd = 0.061 : rtdu = 0.044 : rtdx = 0.012
            tmpd = 3.3 : tmdu = 4.6 : tmdx = 4.2
            Exit Sub
        End If
        If Energy < 8.0 Then
            rtpd = 0.055 : rtdu = 0.041 : rtdx = 0.0115
            tmpd = 3.7 : tmdu = 4.9 : tmdx = 4.5
            Exit Sub
        End If
        If Energy < 12.0 Then
            rtpd = 0.05 : rtdu = 0.039 : rtdx = 0.011
            tmpd = 4.0 : tmdu = 5.2 : tmdx = 4.8
            Exit Sub
        End If
        If Energy < 32.0 Then
            rtpd = 0.048 : rtdu = 0.037 : rtdx = 0.01
            tmpd = 4.2 : tmdu = 5.4 : tmdx = 5.0
            Exit Sub
        End If
        ' Energies of 32.0 and above reuse the same six values as the 8 to 12 band.
        rtpd = 0.05 : rtdu = 0.039 : rtdx = 0.011
        tmpd = 4.0 : tmdu = 5.2 : tmdx = 4.8
        Exit Sub

    End Sub

    ''' <summary>
    ''' Reruns the content text handler for each visible content box from 1 to nc, as if its text
    ''' had just changed; content box 0 is not replayed here.
    ''' </summary>
    Private Sub rescan_content()

        ' Each call passes the text box itself as sender, so the handler can tell which slot to
        ' recompute.
        If nc > 0 Then txtContent_1_9_TextChanged(txtContent1, New System.EventArgs)
        If nc > 1 Then txtContent_1_9_TextChanged(txtContent2, New System.EventArgs)
        If nc > 2 Then txtContent_1_9_TextChanged(txtContent3, New System.EventArgs)
        If nc > 3 Then txtContent_1_9_TextChanged(txtContent4, New System.EventArgs)
        If nc > 4 Then txtContent_1_9_TextChanged(txtContent5, New System.EventArgs)
        If nc > 5 Then txtContent_1_9_TextChanged(txtContent6, New System.EventArgs)
        If nc > 6 Then txtContent_1_9_TextChanged(txtContent7, New System.EventArgs)
        If nc > 7 Then txtContent_1_9_TextChanged(txtContent8, New System.EventArgs)
        If nc > 8 Then txtContent_1_9_TextChanged(txtContent9, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' Chooses the gas mixtures for the I0 and I1 ion chambers from the energy and shows each
    ''' mixture's name and its absorption from XrayAbsCalc.XrayAbsByIC, formatted with one decimal
    ''' place. Thresholds are tested from high to low with strict greater-than, so an energy exactly
    ''' on a boundary, such as 66, gets the lower band's gases. For example, an energy of 10 first
    ''' passes the 8.5 test, giving N2 100 for I0 and N2 70 Ar 30 for I1.
    ''' </summary>
    Private Sub ICgas(ByVal Energy As Double)
        ' I0

        If Energy > 66 Then 'above 66 is Kr 100
            ' Label text and the four percentage arguments to XrayAbsByIC correspond in the order
            ' He, N2, Ar, Kr, as in "He 50 N2 50" passing 50, 50, 0, 0; any change to a mixture
            ' has to update both together.
            lblI0gas.Text = "   Kr 100   "
            lblI1gas.Text = "   Kr 100   "
            ' I0 calls pass 17 and I1 calls pass 31 as the sixth argument, with the same trailing
            ' string in every call.
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 0, 100, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 0, 100, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 56 Then '56 to 66 are Ar 25 and Kr 75
            lblI0gas.Text = "Ar 25 Kr 75"
            lblI1gas.Text = "   Kr 100   "
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 25, 75, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 0, 100, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 46 Then '46 to 56 are Ar 50 and Kr 50
            lblI0gas.Text = "Ar 50 Kr 50"
            lblI1gas.Text = "   Kr 100   "
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 50, 50, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 0, 100, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 34 Then '34 to 46 are Ar 75 and Kr 25
            lblI0gas.Text = "Ar 75 Kr 25"
            lblI1gas.Text = "   Kr 100   "
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 75, 25, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 0, 100, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 32.5 Then '32.5 to 34 are Ar 75 and Kr 25, and Ar 30 and Kr 70
            lblI0gas.Text = "Ar 75 Kr 25"
            lblI1gas.Text = "Ar 30 Kr 70"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 75, 25, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 30, 70, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 30 Then '30 to 32.5 is Ar 100 and Ar 30 and Kr 70
            lblI0gas.Text = "   Ar 100   "
            lblI1gas.Text = "Ar 30 Kr 70"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 100, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 30, 70, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 26 Then '26 to 30 is Ar 100 and Ar 50 and Kr 50
            lblI0gas.Text = "   Ar 100   "
            lblI1gas.Text = "Ar 50 Kr 50"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 100, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 50, 50, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 22.5 Then '22.5 to 26 is Ar 100 and Ar 70 and Kr 30
            lblI0gas.Text = "   Ar 100   "
            lblI1gas.Text = "Ar 70 Kr 30"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 100, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 70, 30, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 20.5 Then '20.5 to 22.5 is Ar 100 and Ar 80 and Kr 20
            lblI0gas.Text = "   Ar 100   "
            lblI1gas.Text = "Ar 80 Kr 20"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 100, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 80, 20, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 19.5 Then '19.5 to 20.5 is N2 and Ar 50 and Ar 80 and Kr 20
            lblI0gas.Text = "N2 50 Ar 50"
            lblI1gas.Text = "Ar 80 Kr 20"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 50, 50, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 80, 20, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 15.5 Then '15.5 to 19.5 is N2 and Ar 50 and Ar 100
            lblI0gas.Text = "N2 50 Ar 50"
            lblI1gas.Text = "  Ar 100  "
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 50, 50, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 100, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 12.4 Then '12.4 to 15.5 is N2 and Ar 25 and Ar 100
            lblI0gas.Text = "N2 75 Ar 25"
            lblI1gas.Text = "   Ar 100 "
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 75, 25, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 0, 100, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 11.4 Then '11.4 to 12.4 is N2 and Ar 25, N2 and Ar 70
            lblI0gas.Text = "N2 75 Ar 25"
            lblI1gas.Text = "N2 30 Ar 70"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 75, 25, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 30, 70, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 10.4 Then '10.4 to 11.4 is N2 100 and N2 50 and Ar 50
            lblI0gas.Text = "  N2 100  "
            lblI1gas.Text = "N2 50 Ar 50"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 100, 0, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 50, 50, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 8.5 Then '8.5 to 10.4 is N2 100 and N2 70 and Ar 30
            lblI0gas.Text = "  N2 100  "
            lblI1gas.Text = "N2 70 Ar 30"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 100, 0, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 70, 30, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 7.75 Then '7.75 (P-K edge) to 8.5 is N2 100 and N2 80 and Ar 20
            lblI0gas.Text = "  N2 100  "
            lblI1gas.Text = "N2 80 Ar 20"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 100, 0, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 80, 20, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 6.5 Then '6.5 (Ca) to 7.75 is N2 100 and N2 85 and Ar 15
            lblI0gas.Text = "  N2 100  "
            lblI1gas.Text = "N2 85 Ar 15"
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 100, 0, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 85, 15, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 5.6 Then '5.6 to 6.5 is He 50 and N2 50, and N2 100
            lblI0gas.Text = "He 50 N2 50"
            lblI1gas.Text = "  N2 100  "
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 50, 50, 0, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 100, 0, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        If Energy > 4.5 Then '4.5 to 5.6 is He 70 and N2 30 and N2 100
            lblI0gas.Text = "He 70 N2 30"
            lblI1gas.Text = "  N2 100  "
            lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 70, 30, 0, 0, 17, "Obvaren"), "##.#")
            lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 0, 100, 0, 0, 31, "Obvaren"), "##.#")
            Exit Sub
        End If
        ' Reached only for energies of 4.5 and below, where both chambers use He and N2 mixtures.
        lblI0gas.Text = "He 70 N2 30"
        lblI1gas.Text = "He 30 N2 70"
        lblI0Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 70, 30, 0, 0, 17, "Obvaren"), "##.#")
        lblI1Abs.Text = Format(XrayAbsCalc.XrayAbsByIC(Energy, 30, 70, 0, 0, 31, "Obvaren"), "##.#")
        Exit Sub
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Shows the about box modally; the menu waits until it is closed.
    ''' </summary>
    Private Sub VersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads a sample file in a fixed order: target atom/mass flag, edge flag, matrix atom/mass
    ''' flag, sample form code, component count, one element and content pair for each component
    ''' from 0 up, and finally two free fields whose meaning depends on the sample form code.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        Dim nc_1, I_aw_m_1, I_aw_t_1, kl_1, pfc_1 As Integer
        Dim rec1, rec2, rec3, filename, unknownContent As String
        ' A cancelled dialog leaves the form and every field untouched.
        If CommonDialog2Open.ShowDialog() <> DialogResult.OK Then Exit Sub ' open a data file to input
        filename = CommonDialog2Open.FileName ' name the data file
        ' An empty name sets Imsg_sw to 10 and returns before anything is cleared.
        If filename = "" Then
            Imsg_sw = 10
            Exit Sub
        End If

        ' The form is cleared before reading, and the steps below set only the controls the file
        ' names, so everything else keeps the state the clear leaves.
        cmdAllClear_Click(cmdAllClear, New System.EventArgs) ' clear the screen

        FileOpen(2, filename, OpenMode.Input)
        Try
        ' The first five values go into locals, so a read failure here leaves I_aw_t, kl, I_aw_m
        ' and pfc as they were.
        Input(2, I_aw_t_1)
        Input(2, kl_1)
        Input(2, I_aw_m_1)
        Input(2, pfc_1)

        ' From here until the Finally block, Imsg_sw stays -10, so it holds -10 while the option
        ' and text assignments below run.
        Imsg_sw = -10
        Input(2, nc_1)

        ' Copied to the form fields only after all five header values have been read.
        I_aw_t = I_aw_t_1
        kl = kl_1
        I_aw_m = I_aw_m_1
        pfc = pfc_1

        ' A positive flag selects atom count and zero or negative selects mass count; the matrix
        ' flag below follows the same rule.
        If I_aw_t > 0 Then
            optTgtAtomCnt.Checked = True
            optTgtMassCnt.Checked = False
        Else
            optTgtAtomCnt.Checked = False
            optTgtMassCnt.Checked = True
        End If
        If I_aw_m > 0 Then
            optMrxAtomCnt.Checked = True
            optMrxMassCnt.Checked = False
        Else
            optMrxAtomCnt.Checked = False
            optMrxMassCnt.Checked = True
        End If
        ' Only 10 (pellet), -10 (foil) and -100 (substrate) are recognized; each also calls its
        ' CheckedChanged handler directly, and any other code leaves the form options as the clear
        ' set them.
        If pfc = 10 Then
            optPellet.Checked = True
            optFoil.Checked = False
            optSubstrate.Checked = False
            optPellet_CheckedChanged(optPellet, New System.EventArgs)
        ElseIf pfc = -10 Then
            optPellet.Checked = False
            optFoil.Checked = True
            optSubstrate.Checked = False
            optFoil_CheckedChanged(optFoil, New System.EventArgs)
        ElseIf pfc = -100 Then
            optPellet.Checked = False
            optFoil.Checked = False
            optSubstrate.Checked = True
            optSubstrate_CheckedChanged(optSubstrate, New System.EventArgs)
        End If

        rec1 = ""
        rec2 = ""

        ' Component 0 is always read, even when nc_1 is 0.
        Input(2, rec1) : Input(2, rec2)
        txtElement0.Text = rec1
        txtContent0.Text = rec2

        ' nc is updated before the element and content boxes are filled, so anything reacting to
        ' those text changes sees the file's count.
        nc = nc_1

        ' Each level reads one more element and content pair and shows its boxes, so nc_1 = 3
        ' reads pairs 1, 2 and 3 after pair 0; reading stops at slot 9.
        If nc_1 > 0 Then
            Input(2, rec1) : Input(2, rec2)
            txtElement1.Text = rec1
            txtContent1.Text = rec2
            txtElement1.Visible = True
            txtContent1.Visible = True
            If nc_1 > 1 Then
                Input(2, rec1) : Input(2, rec2)
                txtElement2.Text = rec1
                txtContent2.Text = rec2
                txtElement2.Visible = True
                txtContent2.Visible = True
                If nc_1 > 2 Then
                    Input(2, rec1) : Input(2, rec2)
                    txtElement3.Text = rec1
                    txtContent3.Text = rec2
                    txtElement3.Visible = True
                    txtContent3.Visible = True
                    If nc_1 > 3 Then
                        Input(2, rec1) : Input(2, rec2)
                        txtElement4.Text = rec1
                        txtContent4.Text = rec2
                        txtElement4.Visible = True
                        txtContent4.Visible = True
                        If nc_1 > 4 Then
                            Input(2, rec1) : Input(2, rec2)
                            txtElement5.Text = rec1
                            txtContent5.Text = rec2
                            txtElement5.Visible = True
                            txtContent5.Visible = True
                            If nc_1 > 5 Then
                                Input(2, rec1)
                                Input(2, rec2)
                                txtElement6.Text = rec1
                                txtContent6.Text = rec2
                                txtElement6.Visible = True
                                txtContent6.Visible = True
                                If nc_1 > 6 Then
                                    Input(2, rec1) : Input(2, rec2)
                                    txtElement7.Text = rec1
                                    txtContent7.Text = rec2
                                    txtElement7.Visible = True
                                    txtContent7.Visible = True
                                    If nc_1 > 7 Then
                                        Input(2, rec1) : Input(2, rec2)
                                        txtElement8.Text = rec1
                                        txtContent8.Text = rec2
                                        txtElement8.Visible = True
                                        txtContent8.Visible = True
                                        If nc_1 > 8 Then
                                            Input(2, rec1) : Input(2, rec2)
                                            txtElement9.Text = rec1
                                            txtContent9.Text = rec2
                                            txtElement9.Visible = True
                                            txtContent9.Visible = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' A positive edge flag selects the K edge; zero or negative selects L3.
        If kl > 0 Then
            optEdgeK.Checked = True
            optEdgeL3.Checked = False
        Else
            optEdgeK.Checked = False
            optEdgeL3.Checked = True
        End If

        unknownContent = ""
        rec3 = ""

        ' These two fields come after the last component pair, so a file with fewer pairs than its
        ' count shifts them.
        Input(2, unknownContent) : Input(2, rec3)

        ' Pellet (10) and foil (-10) codes store pellet diameter then BN thickness; the substrate
        ' code (-100) stores substrate thickness then pellet diameter, so the same field lands in
        ' different boxes depending on pfc.
        If pfc > -50 Then
            txtPelletDiameter.Text = unknownContent
            txtBNthickness.Text = rec3
        Else
            txtSubstrateThickness.Text = unknownContent
            txtPelletDiameter.Text = rec3
        End If

        nc = nc_1

        Catch ex As Exception
            ' A short or malformed file stops the reading. The form keeps what was read so far.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        Finally
        ' File number 2 stays open from FileOpen until this close, which also follows a failed read.
        FileClose(2)
        ' Runs after a successful or failed read, so element box 0 is editable either way.
        txtElement0.Enabled = True

        ' Imsg_sw returns to 10 whether or not every value could be read.
        Imsg_sw = 10
        End Try
    End Sub

End Class
