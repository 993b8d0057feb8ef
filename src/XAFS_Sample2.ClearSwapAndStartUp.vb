' Resets, swaps and initializes the inputs of the sample form: a target row 0 and nine matrix rows
' 1 to 9, each with element, content, mantissa and exponent boxes. Load calls In_active, which
' blanks and hides the matrix rows, seeds the arrays for indices 0 to 9, and ends by running
' cmdAllClear_Click, which in turn runs cmdClearMatrix_Click, so the values those handlers write
' are the ones left at startup. Swapping takes two clicks: cmdChangeTarget_Click shows the first
' nc of nine checkboxes, then cmdSwap_Click exchanges the first checked row's texts with row 0 and
' hides the boxes again. The clear, swap and edge handlers all call Rcln, the clear handlers also
' call SampleForm, and the edge buttons re-run the target element handler.
Partial Friend Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one color for the verdict and applies it to the status label and the four result
    ''' labels, so they always match. Only the five listed strings have a color; any other string
    ''' leaves varColor at its default Color.Empty, while the status text is still written.
    ''' </summary>
    Private Sub SetStatusAndColor(strStatus As String)
        Dim varColor As System.Drawing.Color

        Select Case strStatus
            Case "unsuitable"
                varColor = Color.Red
            Case "XANES only"
                varColor = Color.Orange
            Case "challenging for EXAFS"
                varColor = Color.Brown
            Case "suitable for EXAFS"
                varColor = Color.Green
            Case "good for EXAFS"
                varColor = Color.Blue
        End Select
        lblRecommendedWeight.ForeColor = varColor
        lblDMut.ForeColor = varColor
        lblMut.ForeColor = varColor
        lblStatus.Text = strStatus
        lblStatus.ForeColor = varColor
        lblTotalMut.ForeColor = varColor

    End Sub

	''' <summary>
	''' Empties all nine matrix rows. Content, mantissa, exponent and both unit labels are hidden in
	''' every row, but row 1's element box keeps its visibility so a first matrix element can still
	''' be typed. Ends with Rcln and SampleForm so dependent values are worked out from the empty
	''' matrix.
	''' </summary>
	Private Sub cmdClearMatrix_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdClearMatrix.Click


        nc = 0
        ' Matrix counts go back to atomic mode; I_aw_m = 10 is the value paired with optMrxAtomCnt
        ' here and in In_active, and cmdChangeTarget_Click compares its sign with I_aw_t.
        optMrxAtomCnt.Checked = True
        optMrxMassCnt.Checked = False
        I_aw_m = 10

        txtElement1.Text = ""
        txtContent1.Text = ""
        txtMant1.Text = ""
        txtExp1.Text = ""
        txtContent1.Visible = False
        txtMant1.Visible = False
        txtExp1.Visible = False
        lblX10_1.Visible = False
        lbl_cm2_1.Visible = False


        txtElement2.Text = ""
        txtContent2.Text = ""
        txtMant2.Text = ""
        txtExp2.Text = ""
        ' From row 2 on the element box is hidden too, unlike row 1.
        txtElement2.Visible = False
        txtContent2.Visible = False
        txtMant2.Visible = False
        txtExp2.Visible = False
        lblX10_2.Visible = False
        lbl_cm2_2.Visible = False


        txtElement3.Text = ""
        txtContent3.Text = ""
        txtMant3.Text = ""
        txtExp3.Text = ""
        txtElement3.Visible = False
        txtContent3.Visible = False
        txtMant3.Visible = False
        txtExp3.Visible = False
        lblX10_3.Visible = False
        lbl_cm2_3.Visible = False


        txtElement4.Text = ""
        txtContent4.Text = ""
        txtMant4.Text = ""
        txtExp4.Text = ""
        txtElement4.Visible = False
        txtContent4.Visible = False
        txtMant4.Visible = False
        txtExp4.Visible = False
        lblX10_4.Visible = False
        lbl_cm2_4.Visible = False


        txtElement5.Text = ""
        txtContent5.Text = ""
        txtMant5.Text = ""
        txtExp5.Text = ""
        txtElement5.Visible = False
        txtContent5.Visible = False
        txtMant5.Visible = False
        txtExp5.Visible = False
        lblX10_5.Visible = False
        lbl_cm2_5.Visible = False


        txtElement6.Text = ""
        txtContent6.Text = ""
        txtMant6.Text = ""
        txtExp6.Text = ""
        txtElement6.Visible = False
        txtContent6.Visible = False
        txtMant6.Visible = False
        txtExp6.Visible = False
        lblX10_6.Visible = False
        lbl_cm2_6.Visible = False


        txtElement7.Text = ""
        txtContent7.Text = ""
        txtMant7.Text = ""
        txtExp7.Text = ""
        txtElement7.Visible = False
        txtContent7.Visible = False
        txtMant7.Visible = False
        txtExp7.Visible = False
        lblX10_7.Visible = False
        lbl_cm2_7.Visible = False


        txtElement8.Text = ""
        txtContent8.Text = ""
        txtMant8.Text = ""
        txtExp8.Text = ""
        txtElement8.Visible = False
        txtContent8.Visible = False
        txtMant8.Visible = False
        txtExp8.Visible = False
        lblX10_8.Visible = False
        lbl_cm2_8.Visible = False


        txtElement9.Text = ""
        txtContent9.Text = ""
        txtMant9.Text = ""
        txtExp9.Text = ""
        txtElement9.Visible = False
        txtContent9.Visible = False
        txtMant9.Visible = False
        txtExp9.Visible = False
        lblX10_9.Visible = False
        lbl_cm2_9.Visible = False

        ' With nc at 0, cmdChangeTarget_Click shows no swap boxes until nc is raised again.
        nc = 0
        Call Rcln()
        lblBNweight.ForeColor = Color.Black
        txtBNthickness.ForeColor = Color.Black
        ' BN thickness returns to 1.0 with black text, and the BN absorption box is re-checked so
        ' estimates include it again.
        txtBNthickness.Text = "1.0" '2015/08/20
        chkIncludeBNabsForEstimation.CheckState = CheckState.Checked
        ' The BN thickness and a substrate's target content follow the sample form.
        Call SampleForm()


    End Sub

	''' <summary>
	''' Full reset: target row, edge, sample form, content modes and photon energy display, then the
	''' matrix through cmdClearMatrix_Click, and last the film labels.
	''' </summary>
	Private Sub cmdAllClear_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdAllClear.Click


        ' Imsg_sw is held at -10 for the whole reset and set to 10 only at the end, so anything
        ' that reads it during the clear sees -10.
        Imsg_sw = -10

        ' kl and pfc are written alongside the radio buttons they pair with, because checking a
        ' button that is already checked raises no CheckedChanged, so its handler would not set
        ' them.
        kl = 10
        optEdgeL3.Checked = False
        optEdgeK.Checked = True
        chkIncludeBNabsForEstimation.CheckState = CheckState.Checked

        pfc = 10
        optPellet.Checked = True
        nc = 0

        ' Both modes atomic gives TgtMtx_sw = 10 * 10 = 100, which passes the sign check in
        ' cmdChangeTarget_Click.
        I_aw_t = 10
        I_aw_m = 10
        optTgtAtomCnt.Checked = True

        txtElement0.Text = ""
        txtContent0.Text = ""
        txtMan0_mu.Text = ""
        txtExp0_mu.Text = ""
        txtMant0_Dmu.Text = ""
        txtExp0_Dmu.Text = ""

        lblPhotonEnergy.Text = ""
        lblWavelength.Text = ""


        ' Hidden here because cmdClearMatrix_Click leaves row 1's element box visibility alone;
        ' after a full clear all nine matrix element boxes are hidden.
        txtElement1.Visible = False

        ' Runs the matrix clear directly, which also calls Rcln, resets the BN thickness and runs
        ' SampleForm; the thickness is written again just below.
        Call cmdClearMatrix_Click(cmdClearMatrix, New EventArgs())

        lblDMutFilm.Text = ""
        lblTotMutFilm.Text = ""
        txtBNthickness.Text = "1.0"
        Imsg_sw = 10

    End Sub

	''' <summary>
	''' Clears the target row and every result label, returns to the K edge, and blanks each matrix
	''' row's mantissa and exponent boxes while keeping its element and content text, so the matrix
	''' composition survives a target change.
	''' </summary>
	Private Sub cmdClearTarget_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdClearTarget.Click


        optTgtAtomCnt.Checked = True
        optTgtMassCnt.Checked = False
        I_aw_t = 10
        txtElement0.Text = ""
        txtContent0.Text = ""

        lblRecommendedWeight.Text = ""
        lblDMut.Text = ""
        lblMut.Text = ""
        lblStatus.Text = ""
        lblDMutFilm.Text = ""
        lblTotMutFilm.Text = ""

        ' kl is set directly as well, since checking optEdgeK when it is already checked raises no
        ' CheckedChanged.
        kl = 10
        optEdgeL3.Checked = False
        optEdgeK.Checked = True
        lblBNweight.ForeColor = Color.Black
        txtBNthickness.ForeColor = Color.Black
        txtBNthickness.Text = "1.0" '2015/08/20
        ' Rcln runs before the BN box and the matrix mantissa and exponent boxes are reset;
        ' SampleForm runs last.
        Call Rcln()

        chkIncludeBNabsForEstimation.CheckState = CheckState.Checked

        txtMant1.Text = ""
        txtMant2.Text = ""
        txtMant3.Text = ""
        txtMant4.Text = ""
        txtMant5.Text = ""
        txtMant6.Text = ""
        txtMant7.Text = ""
        txtMant8.Text = ""
        txtMant9.Text = ""

        txtExp1.Text = ""
        txtExp2.Text = ""
        txtExp3.Text = ""
        txtExp4.Text = ""
        txtExp5.Text = ""
        txtExp6.Text = ""
        txtExp7.Text = ""
        txtExp8.Text = ""
        txtExp9.Text = ""
        Call SampleForm()

    End Sub

	''' <summary>
	''' Exchanges the element and content text of the first checked matrix row with the target row.
	''' The ElseIf chain means only the lowest-numbered checked box counts: with boxes 2 and 5
	''' checked, row 2 is swapped and row 5 is ignored.
	''' </summary>
	Private Sub cmdSwap_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdSwap.Click

        ' Target values are captured before any write so the exchange never reads its own output.
        Dim Elmt0, Cntnt0 As String
        Elmt0 = txtElement0.Text
        Cntnt0 = txtContent0.Text

        If chkSwapElmt1.CheckState = CheckState.Checked Then
            ' A row whose a value is under 40 is refused. In_active seeds every a(k) with 1e-9, so
            ' a row whose a has not been set since startup is refused. The refusal re-runs
            ' cmdChangeTarget_Click, which re-shows and unchecks the boxes.
            If a(1) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement1.Text
                tempCntnt = txtContent1.Text
                txtElement1.Text = Elmt0
                txtContent1.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If

        ElseIf chkSwapElmt2.CheckState = CheckState.Checked Then
            If a(2) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement2.Text
                tempCntnt = txtContent2.Text
                txtElement2.Text = Elmt0
                txtContent2.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If
        ElseIf chkSwapElmt3.CheckState = CheckState.Checked Then
            If a(3) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement3.Text
                tempCntnt = txtContent3.Text
                txtElement3.Text = Elmt0
                txtContent3.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If
        ElseIf chkSwapElmt4.CheckState = CheckState.Checked Then
            If a(4) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement4.Text
                tempCntnt = txtContent4.Text
                txtElement4.Text = Elmt0
                txtContent4.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If

        ElseIf chkSwapElmt5.CheckState = CheckState.Checked Then
            If a(5) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement5.Text
                tempCntnt = txtContent5.Text
                txtElement5.Text = Elmt0
                txtContent5.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If
        ElseIf chkSwapElmt6.CheckState = CheckState.Checked Then
            If a(6) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement6.Text
                tempCntnt = txtContent6.Text
                txtElement6.Text = Elmt0
                txtContent6.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If
        ElseIf chkSwapElmt7.CheckState = CheckState.Checked Then
            If a(7) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement7.Text
                tempCntnt = txtContent7.Text
                txtElement7.Text = Elmt0
                txtContent7.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If
        ElseIf chkSwapElmt8.CheckState = CheckState.Checked Then
            If a(8) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement8.Text
                tempCntnt = txtContent8.Text
                txtElement8.Text = Elmt0
                txtContent8.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If
        ElseIf chkSwapElmt9.CheckState = CheckState.Checked Then
            If a(9) < 40 Then
                MsgBox("too light element", MsgBoxStyle.Exclamation)
                Call cmdChangeTarget_Click(cmdChangeTarget, New EventArgs())
            Else
                Dim tempElmt, tempCntnt As String
                tempElmt = txtElement9.Text
                tempCntnt = txtContent9.Text
                txtElement9.Text = Elmt0
                txtContent9.Text = Cntnt0
                txtElement0.Text = tempElmt
                txtContent0.Text = tempCntnt
            End If
        Else
            ' Reached when none of the nine boxes is checked; the closing steps below still run.
            MsgBox("No exchanging target and matrix", MsgBoxStyle.Exclamation)
        End If

        ' Every path, refusal and no-selection included, ends here: Rcln runs, the nine boxes and
        ' cmdSwap are hidden, and cmdChangeTarget is shown for the next swap, so boxes re-shown by
        ' a refusal are hidden again.
        Call Rcln()
        chkSwapElmt1.Visible = False
        chkSwapElmt2.Visible = False
        chkSwapElmt3.Visible = False
        chkSwapElmt4.Visible = False
        chkSwapElmt5.Visible = False
        chkSwapElmt6.Visible = False
        chkSwapElmt7.Visible = False
        chkSwapElmt8.Visible = False
        chkSwapElmt9.Visible = False
        cmdChangeTarget.Visible = True
        cmdSwap.Visible = False

    End Sub

	''' <summary>
	''' First step of a swap: shows and unchecks the boxes for matrix rows 1 to nc. Each block exits
	''' once nc is reached, so nc = 3 shows boxes 1 to 3, nc of 9 or more shows all nine, and nc of
	''' 0 or less shows none.
	''' </summary>
	Private Sub cmdChangeTarget_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmdChangeTarget.Click

        Dim TgtMtx_sw As Integer


        ' The product is negative only when I_aw_t and I_aw_m have opposite signs, for example 10
        ' * -10 = -100, so both must share a sign before any box is offered.
        TgtMtx_sw = I_aw_t * I_aw_m
        If TgtMtx_sw < 0 Then
            MsgBox("all elements must be atomic or weight content", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If nc <= 0 Then
            Exit Sub
        End If

        chkSwapElmt1.Visible = True
        ' Each shown box starts unchecked so an earlier choice among the shown rows does not carry
        ' into cmdSwap_Click.
        chkSwapElmt1.Checked = False
        If nc <= 1 Then
            Exit Sub
        End If

        chkSwapElmt2.Visible = True
        chkSwapElmt2.Checked = False
        If nc <= 2 Then
            Exit Sub
        End If

        chkSwapElmt3.Visible = True
        chkSwapElmt3.Checked = False
        If nc <= 3 Then
            Exit Sub
        End If

        chkSwapElmt4.Visible = True
        chkSwapElmt4.Checked = False
        If nc <= 4 Then
            Exit Sub
        End If

        chkSwapElmt5.Visible = True
        chkSwapElmt5.Checked = False
        If nc <= 5 Then
            Exit Sub
        End If

        chkSwapElmt6.Visible = True
        chkSwapElmt6.Checked = False
        If nc <= 6 Then
            Exit Sub
        End If

        chkSwapElmt7.Visible = True
        chkSwapElmt7.Checked = False
        If nc <= 7 Then
            Exit Sub
        End If

        chkSwapElmt8.Visible = True
        chkSwapElmt8.Checked = False
        If nc <= 8 Then
            Exit Sub
        End If

        chkSwapElmt9.Visible = True
        chkSwapElmt9.Checked = False


    End Sub

	''' <summary>
	''' Sets initializing to True, runs In_active to build the starting state, then shows a notice
	''' before clearing the flag, so any handler that checks initializing sees True for every
	''' programmatic change made during startup.
	''' </summary>
	Private Sub XAFS_Sample2_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strTemp, strTemp1, strTemp2 As String
        Dim bstrTerminationDate As Date = New Date(2008, 4, 1)
        Dim nowDate As Date = Date.Now()
        ' span is the fixed date minus the current time; once that moment has passed it is
        ' negative, and its Days, Hours and Minutes carry the same sign.
        Dim span As TimeSpan = bstrTerminationDate - nowDate
        Dim sHeute As String

        initializing = True

        sHeute = "未解決のbugがある可能性をご承知の上、ご利用ください。 "
        strTemp1 = "利用期限：" & bstrTerminationDate.Date.ToString("yyyy年M月d日") & "午前0時まで。"
        strTemp2 = " (期限まで残り" & span.Days.ToString() & "日" & span.Hours.ToString() & "時間" & span.Minutes.ToString() & "分）"
        strTemp = "期限ぎれです。最新版をダウンロードしてください。"


        Call In_active()


        ' MsgBox is modal, so initializing stays True until the user closes the notice.
        Call MsgBox(sHeute, vbExclamation)
        initializing = False
    End Sub

    ''' <summary>
    ''' Puts the form in its startup state: resets globals, blanks and hides the nine matrix rows,
    ''' sets the labels for pellet mode, seeds the arrays, and finally runs cmdAllClear_Click.
    ''' Values written by that call override earlier ones here, so pfc ends at 10 rather than 100
    ''' and the BN box ends checked.
    ''' </summary>
    Private Sub In_active()

        Dim k As Integer

        rto = 1 '2015/08/20
        kl = 10 '2015/08/20
        pfc = 100 '2015/08/20
        nc = 0
        rmd = 1

        ' Fixed pixel position for the calculate button in this layout.
        cmdCalculation.Top = 273
        txtSubstrateThickness.Visible = False
        lblThickness.Visible = False
        lblAtmOrWgtCntMrx.Visible = True
        cmdChangeTarget.Visible = True

        optTgtMassCnt.Enabled = True
        optMrxMassCnt.Enabled = True

        ' Row 0's box is blanked first and its empty text copied into rows 1 to 9, so all ten
        ' start equal.
        txtElement0.Text = ""
        txtElement1.Text = txtElement0.Text
        txtElement2.Text = txtElement0.Text
        txtElement3.Text = txtElement0.Text
        txtElement4.Text = txtElement0.Text
        txtElement5.Text = txtElement0.Text
        txtElement6.Text = txtElement0.Text
        txtElement7.Text = txtElement0.Text
        txtElement8.Text = txtElement0.Text
        txtElement9.Text = txtElement0.Text
        txtBNthickness.Text = "1.0" '2015/08/20

        txtElement1.Visible = False
        txtElement2.Visible = False
        txtElement3.Visible = False
        txtElement4.Visible = False
        txtElement5.Visible = False
        txtElement6.Visible = False
        txtElement7.Visible = False
        txtElement8.Visible = False
        txtElement9.Visible = False

        txtMan0_mu.Text = ""
        txtMant1.Text = txtMan0_mu.Text
        txtMant2.Text = txtMan0_mu.Text
        txtMant3.Text = txtMan0_mu.Text
        txtMant4.Text = txtMan0_mu.Text
        txtMant5.Text = txtMan0_mu.Text
        txtMant6.Text = txtMan0_mu.Text
        txtMant7.Text = txtMan0_mu.Text
        txtMant8.Text = txtMan0_mu.Text
        txtMant9.Text = txtMan0_mu.Text
        txtMant1.Visible = False
        txtMant2.Visible = False
        txtMant3.Visible = False
        txtMant4.Visible = False
        txtMant5.Visible = False
        txtMant6.Visible = False
        txtMant7.Visible = False
        txtMant8.Visible = False
        txtMant9.Visible = False

        txtExp0_mu.Text = ""
        txtExp1.Text = txtExp0_mu.Text
        txtExp2.Text = txtExp0_mu.Text
        txtExp3.Text = txtExp0_mu.Text
        txtExp4.Text = txtExp0_mu.Text
        txtExp5.Text = txtExp0_mu.Text
        txtExp6.Text = txtExp0_mu.Text
        txtExp7.Text = txtExp0_mu.Text
        txtExp8.Text = txtExp0_mu.Text
        txtExp9.Text = txtExp0_mu.Text
        txtExp1.Visible = False
        txtExp2.Visible = False
        txtExp3.Visible = False
        txtExp4.Visible = False
        txtExp5.Visible = False
        txtExp6.Visible = False
        txtExp7.Visible = False
        txtExp8.Visible = False
        txtExp9.Visible = False

        txtContent0.Text = ""
        txtContent1.Text = txtContent0.Text
        txtContent2.Text = txtContent0.Text
        txtContent3.Text = txtContent0.Text
        txtContent4.Text = txtContent0.Text
        txtContent5.Text = txtContent0.Text
        txtContent6.Text = txtContent0.Text
        txtContent7.Text = txtContent0.Text
        txtContent8.Text = txtContent0.Text
        txtContent9.Text = txtContent0.Text
        txtContent1.Visible = False
        txtContent2.Visible = False
        txtContent3.Visible = False
        txtContent4.Visible = False
        txtContent5.Visible = False
        txtContent6.Visible = False
        txtContent7.Visible = False
        txtContent8.Visible = False
        txtContent9.Visible = False

        lblMutOfSubstrate.Visible = False
        lblSubstrateMut.Visible = False
        lblMirrorAngle_lower.Text = ""
        lblMirrorAngle_higher.Text = ""
        lblMirrorAngle_Recom.Text = ""
        lblI0gas.Text = ""
        lblI1gas.Text = ""
        lblI0Abs.Text = ""
        lblI1Abs.Text = ""
        lblDMutFilm.Text = ""
        lblTotMutFilm.Text = ""
        txtFilmthickness.Text = ""
        txtSubstrateThickness.Text = ""
        lblSubstrateMut.Text = ""
        lblHldFS_DmutFilm.Text = ""
        lblHldFS_TotMutFilm.Text = ""
        lblHldFS_FilmThickness.Text = ""
        lblHoldFilmStatus.Visible = False
        lblHldFS_DmutFilm.Visible = False
        lblHldFS_TotMutFilm.Visible = False
        lblHldFS_FilmThickness.Visible = False
        txtFilmthickness.Visible = False
        chkHoldFilmStatus.Visible = False
        ' False converts to 0, which is CheckState.Unchecked.
        chkHoldFilmStatus.CheckState = False
        optEdgeL3.Checked = False
        optEdgeK.Checked = True
        optPellet.Checked = True
        optFoil.Checked = False
        optTgtAtomCnt.Checked = True
        optTgtMassCnt.Checked = False
        optMrxAtomCnt.Checked = True
        optMrxMassCnt.Checked = False

        I_aw_t = 10
        I_aw_m = 10
        txtMant0_Dmu.Text = ""
        txtExp0_Dmu.Text = txtMant0_Dmu.Text

        lblRecommendedWeight.Text = ""
        lblDMut.Text = ""
        lblMut.Text = ""
        lblStatus.Text = ""
        txtPelletDiameter.Text = "10.0"
        lblX10_1.Visible = False
        lblX10_2.Visible = False
        lblX10_3.Visible = False
        lblX10_4.Visible = False
        lblX10_5.Visible = False
        lblX10_6.Visible = False
        lblX10_7.Visible = False
        lblX10_8.Visible = False
        lblX10_9.Visible = False
        lbl_cm2_1.Visible = False
        lbl_cm2_2.Visible = False
        lbl_cm2_3.Visible = False
        lbl_cm2_4.Visible = False
        lbl_cm2_5.Visible = False
        lbl_cm2_6.Visible = False
        lbl_cm2_7.Visible = False
        lbl_cm2_8.Visible = False
        lbl_cm2_9.Visible = False
        lblDiameterOfPellet.Text = "diameter of pellet"
        lblRecommendedWeightTitle.Text = "recommended weight"
        lblMmOrMg.Text = "mg"
        chkIncludeBNabsForEstimation.Visible = True

        lblTotalMutTitle.Visible = True
        lblAbsByBNOrDmutfilm.Visible = True
        lblBNThickness.Visible = True
        lblMmorMg2.Visible = True
        lblMmOrMg3.Visible = True
        lblPercent.Visible = True
        lblTotMutFilm.Visible = True
        lblBNweightTitle.Visible = True
        lblFix.Visible = True

        lblEffMutOrTotMutFilm.Visible = True
        txtBNthickness.Visible = True
        lblBNweight.Visible = True
        lblDMutFilm.Visible = True
        lblTotMutFilm.Visible = True
        lblTotalMut.Visible = True
        lblAtmCntMrx.Visible = False
        lblAtmCntTgt.Visible = False
        lblAtomicCont0.Visible = False
        lblAtomicCont1.Visible = False
        lblAtomicCont2.Visible = False
        lblAtomicCont3.Visible = False
        lblAtomicCont4.Visible = False
        lblAtomicCont5.Visible = False
        lblAtomicCont6.Visible = False
        lblAtomicCont7.Visible = False
        lblAtomicCont8.Visible = False
        lblAtomicCont9.Visible = False
        ' Indices 0 to 9 cover the target row and the nine matrix rows; a(k) starts at 1e-9, below
        ' the threshold of 40 that cmdSwap_Click tests.
        For k = 0 To 9
            xa(k) = 0
            a(k) = 0.000000001
            mu(k) = 0
            mp(k) = 0
        Next k
        d_mp0 = 0
        d_mu0 = -1
        chkSwapElmt1.Visible = False
        chkSwapElmt2.Visible = False
        chkSwapElmt3.Visible = False
        chkSwapElmt4.Visible = False
        chkSwapElmt5.Visible = False
        chkSwapElmt6.Visible = False
        chkSwapElmt7.Visible = False
        chkSwapElmt8.Visible = False
        chkSwapElmt9.Visible = False
        cmdSwap.Visible = False
        txtFilmthickness.Visible = False

        ' Unchecked here, but cmdAllClear_Click, called below, checks it again.
        chkIncludeBNabsForEstimation.CheckState = CheckState.Unchecked
        ' Called directly because setting Text to the value it already holds raises no
        ' TextChanged, so the pellet handler might not otherwise run with 10.0.
        Call txtPelletDiameter_TextChanged(txtPelletDiameter, New EventArgs())


        ' Val("1.0") gives 1, so the label shows SS * 221 for the default thickness. Str puts a
        ' leading space before a positive number, Trim removes it, and Left keeps at most 5
        ' characters, truncating rather than rounding: 12.3456 becomes 12.34.
        lblBNweight.Text = "  " & Microsoft.VisualBasic.Left(Trim(Str(SS * 2.21 * 100 * Val(txtBNthickness.Text))), 5) '2015/08/20
        ' Runs last, so its resets override several values set above.
        Call cmdAllClear_Click(cmdAllClear, New EventArgs())


    End Sub

	''' <summary>
	''' Handles both edge buttons; a switch raises CheckedChanged on the button being cleared and on
	''' the one being set, and the cleared one exits at once so the work runs a single time.
	''' </summary>
	Private Sub opt_K_L3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optEdgeL3.CheckedChanged, optEdgeK.CheckedChanged

        Dim rbtn As RadioButton
        rbtn = CType(sender, RadioButton)
        If rbtn.Checked = False Then
            Exit Sub
        End If
        ' Rcln runs before kl is written.
        Call Rcln()

        If rbtn Is optEdgeK Then
            kl = 10
        ElseIf rbtn Is optEdgeL3 Then
            ' L3 is refused when intAN_target is below 50. Setting optEdgeK.Checked then raises
            ' this handler again for optEdgeK, which sets kl to 10, runs Rcln and re-runs the
            ' target handler, so this call only needs to exit.
            If intAN_target < 50 Then
                MsgBox("L3-edge data does not exist for Z < 50", MsgBoxStyle.Exclamation)
                kl = 10
                optEdgeK.Checked = True
                Exit Sub
            End If

            ' -10 is the kl value paired with optEdgeL3, and 10 goes with optEdgeK.
            kl = -10
        End If

        ' The target handler works the matrix rows out again at the new edge.
        Call txtElement0_TextChanged(txtElement0, New EventArgs())

    End Sub

End Class
