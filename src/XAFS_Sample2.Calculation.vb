' Event handlers for one part of the XAFS_Sample2 form: they check a sample's composition,
' estimate the sample amount and absorption values, and show the results in labels.
' cmdCalculation_Click reads form-level arrays (a, xa, mu, mp) for components 0 to nc, with the
' target element at index 0. It builds weighted sums, stores their ratio in the form-level rto,
' and picks one of four thickness bands from rto. In each band BNabs is called and its result is
' read back from lblTotMutFilm, so BNabs must fill that label before it is read. The pfc value
' then picks a follow-up calculation for a film or a substrate. The two checkbox handlers keep at
' most one swap box checked and clear the total result when the BN option changes.
Option Strict Off
Option Explicit On
Partial Friend Class XAFS_Sample2
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label88 As System.Windows.Forms.Label
    Public WithEvents Label89 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents lblI1Abs As System.Windows.Forms.Label
    Public WithEvents lblI0Abs As System.Windows.Forms.Label
    Public WithEvents lblMirrorAngle_Recom As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_1 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_2 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_4 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_3 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_8 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_7 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_6 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_5 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents lbl_cm2_9 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
#End Region
    '
    Private Sub chkIncludeBNabsForEstimation_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIncludeBNabsForEstimation.CheckStateChanged
        ' The total is only cleared here, not recomputed, so lblTotalMut stays empty until
        ' Calculation is clicked again with the new BN setting.
        Call Rcln()
        lblTotalMut.Text = ""
    End Sub
    '
    Private Sub chkSwapElmt_1_9_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSwapElmt1.CheckStateChanged, _
                                                                                                                 chkSwapElmt2.CheckStateChanged, _
                                                                                                                 chkSwapElmt3.CheckStateChanged, _
                                                                                                                 chkSwapElmt4.CheckStateChanged, _
                                                                                                                 chkSwapElmt5.CheckStateChanged, _
                                                                                                                 chkSwapElmt6.CheckStateChanged, _
                                                                                                                 chkSwapElmt7.CheckStateChanged, _
                                                                                                                 chkSwapElmt8.CheckStateChanged, _
                                                                                                                 chkSwapElmt9.CheckStateChanged
        Dim CheckBox1 As New CheckBox
        Dim rChkBox As Control
        ' Option Strict Off lets the Object sender be assigned straight to a CheckBox variable;
        ' the cast is checked only at run time.
        CheckBox1 = sender
        ' Checking a box unchecks the others, so at most one swap box stays checked. Unchecking
        ' a box, which also runs this handler, leaves the others as they are.
        For Each rChkBox In Me.Panel1.Controls
            If rChkBox IsNot sender And CheckBox1.Checked Then
                ' Every control in Panel1 must be a CheckBox, or this cast throws an
                ' InvalidCastException.
                CType(rChkBox, CheckBox).Checked = False
            End If
        Next
        ' Any change to a swap box shows the Swap button and hides Change Target, so only one of
        ' the two actions is offered at a time.
        cmdSwap.Visible = True
        cmdChangeTarget.Visible = False
    End Sub
    '
    Private Sub cmdCalculation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCalculation.Click
        Dim A_tgt As Double
        Dim M As Double
        Dim i As Integer
        Dim mu_sum As Double
        Dim A_sum As Double
        Dim rec_w As Double
        Dim FCW As Double
        Dim FDM As Double
        Dim FDMF As String
        Dim ck As Integer
        Dim cl As Integer
        Dim sub_m As Double
        Dim mybn As Double
        Dim myt As Double
        mu_sum = 0
        A_sum = 0
        ck = 0
        cl = 0
        Call Rcln()
        ' For the substrate mode (pfc = -100), a content below 1e-6 at index 1 counts as missing
        ' and stops the calculation before any label changes.
        If pfc = -100 And xa(1) < 0.000001 Then
            MsgBox("input content of substrate  ", MsgBoxStyle.Exclamation)
            Exit Sub
            'substrate is set at position, 1
        End If
        ' Val returns 0 for text that is not numeric, so a blank or non-numeric target content
        ' fails this check just like a near-zero one.
        If txtElement0.Text = "" Or Val(txtContent0.Text) < 10 ^ -16 Then
            MsgBox("insufficient parameter !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' diameter check 20090605
        If SS < 0.1 Then
            MsgBox("diameter must be >= 1", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' main calculation start 20090528, 20090605
        If intAN_target < 1 Then
            MsgBox("no such element for target", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' Atomic numbers 1 to 19 are rejected here; exactly 20 passes and only gets a warning
            ' after the results are shown.
            If intAN_target < 20 Then
                MsgBox("too light elemet for target", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        ' Each component adds 10 to cl and either adds or subtracts 10 from ck, so ck equals cl
        ' only if every component passes both checks. Each component that fails shows its own
        ' message box.
        For i = 0 To nc
            If mu(i) < 0 Then
                MsgBox("myu must be positive ", MsgBoxStyle.Exclamation)
                ck = ck - 10
            Else
                ck = ck + 10
            End If
            cl = cl + 10
        Next i
        For i = 0 To nc
            If a(i) < 1 Then
                MsgBox("wrong name of element", MsgBoxStyle.Exclamation)
                ck = ck - 10
            Else
                ck = ck + 10
            End If
            cl = cl + 10
        Next i
        ' If any component failed, the else branch clears the result labels instead of leaving old
        ' values on screen.
        If ck = cl Then
            For i = 0 To nc
                ' end check 20090605
                A_sum = A_sum + a(i) * xa(i)
                ' A_sum is the content-weighted sum of a. mu_sum is the content-weighted sum of
                ' mu, where each mu(i) is scaled by 10 to the power mp(i).
                mu_sum = mu_sum + mu(i) * xa(i) * 10 ^ mp(i)
            Next i
            ' Only the target's content times its own d_mu0 value, scaled by 10^d_mp0, goes into
            ' the numerator, so rto is the target's share of the total. For example, A_tgt = 20
            ' and mu_sum = 100 give rto = 0.2.
            A_tgt = xa(0) * d_mu0 * 10 ^ d_mp0 ' for instable target! 20090605
            rto = A_tgt / mu_sum
            ' paste calculating  20090522,20090528 20090605
            Select Case rto
                ' Select Case takes the first case that matches, so each later band only sees rto
                ' at or above the earlier limits (rtdx, then rtpd, then 0.25).
                Case Is < rtdx
                    ' very  thick getter ???? revise 20090528 20090605
                    M = tmdx ' fixed values 20090605
                    ' Recommended weight from thickness M: M times 1000 times SS times A_sum,
                    ' divided by Avogadro's number times mu_sum.
                    FCW = M * 1000 * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)
                    ' Rounds to two decimals: 3.456 becomes 0.01 * Int(346.1) = 3.46.
                    FCW = 0.01 * Int(FCW * 100 + 0.5)
                    Call BNabs()
                    ' BNabs writes its result into lblTotMutFilm, and that text is read back here
                    ' as the BN contribution to the total.
                    mybn = Val(lblTotMutFilm.Text)
                    myt = M + mybn
                    ' Int truncates instead of rounding, so a positive total of 1.2349 is shown as
                    ' 1.234. Str adds a leading space to positive numbers.
                    lblTotalMut.Text = Str(Int(myt * 1000) / 1000)
                    M = Int(M * 1000 + 0.5) / 1000
                    lblMut.Text = Str(M)
                    FDM = 0.001 * Int(rto * M * 1000 + 0.5)
                    lblDMut.Text = Str(FDM)
                    lblRecommendedWeight.Text = Str(FCW)
                    Call SetStatusAndColor("unsuitable")
                    FDM = rto * tmdx
                    M = tmdx
                    FDM = Int(FDM * 1000 + 0.5) * 0.001
                    FCW = 1000 * M * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)

                    FCW = 0.01 * Int(FCW * 100 + 0.5) ' caution   revise 20090605
                    Call BNabs()
                    mybn = Val(lblTotMutFilm.Text)
                    myt = M + mybn
                    M = Int(M * 1000 + 0.5) / 1000
                    ' revise 20090605
                    lblTotalMut.Text = Str(Int(myt * 1000) / 1000)
                    lblMut.Text = Str(M)
                    lblDMut.Text = Str(FDM)
                    lblRecommendedWeight.Text = Str(FCW)
                    ' This second pass repeats the same values with tmdx. The status it leaves is
                    ' "XANES only", replacing the "unsuitable" set just above, unless the BN cap
                    ' below changes it again.
                    Call SetStatusAndColor("XANES only")
                    ' When sample plus BN is thicker than tmdx and the BN box is checked, the
                    ' sample thickness is reduced to tmdx minus the BN part. The step, the weight
                    ' and the status are then recomputed from the reduced thickness.
                    If myt > tmdx Then
                        If chkIncludeBNabsForEstimation.CheckState = CheckState.Checked Then
                            M = tmdx - mybn
                            FDM = 0.001 * Int(rto * M * 1000 + 0.5)
                            FCW = M * 1000 * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)
                            FCW = 0.01 * Int(FCW * 100 + 0.5)
                            M = 0.001 * Int(M * 1000 + 0.5)
                            lblTotalMut.Text = Str(tmdx)
                            lblMut.Text = Str(M)
                            lblDMut.Text = Str(FDM)
                            lblRecommendedWeight.Text = Str(FCW)
                            If FDM < 0.05 Then Call SetStatusAndColor("unsuitable")
                        Else
                            ' With the box unchecked, only a warning is shown, and the labels keep
                            ' the uncapped values set above.
                            MsgBox("Too thick BN", MsgBoxStyle.Exclamation)
                        End If
                    End If
                Case Is < (rtpd) ' paste
                    ' thick for pasting or general ones
                    FDM = 0.2
                    ' In this band the step is fixed at 0.2 and the thickness follows from it; for
                    ' example, rto = 0.1 gives M = 0.2 / 0.1 = 2.
                    M = FDM / rto
                    FCW = M * 1000 * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)
                    FCW = 0.01 * Int(FCW * 100 + 0.5)
                    Call BNabs()
                    mybn = Val(lblTotMutFilm.Text)
                    myt = M + mybn
                    lblTotalMut.Text = Str(Int(myt * 1000) / 1000)
                    lblMut.Text = Str(Int(1000 * M) / 1000)
                    lblDMut.Text = Str(FDM)
                    lblRecommendedWeight.Text = Str(FCW)
                    Call SetStatusAndColor("challenging for EXAFS")
                    ' Same capping as in the first band, but the limit here is tmdu, and the
                    ' status is chosen from the recomputed step.
                    If myt > tmdu Then
                        If chkIncludeBNabsForEstimation.CheckState = CheckState.Checked Then
                            M = tmdu - mybn
                            FDM = 0.001 * Int(rto * M * 1000 + 0.5)
                            FCW = M * 1000 * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)
                            FCW = 0.01 * Int(FCW * 100 + 0.5)
                            M = 0.001 * Int(M * 1000 + 0.5)
                            lblTotalMut.Text = Str(tmdu)
                            lblMut.Text = Str(M)
                            lblDMut.Text = Str(FDM)
                            lblRecommendedWeight.Text = Str(FCW)
                            If FDM < 0.05 Then
                                Call SetStatusAndColor("unsuitable")
                            ElseIf FDM < 0.2 Then
                                Call SetStatusAndColor("XANES only")
                                lblStatus.Text = "XANES only"
                            End If
                        Else
                            MsgBox("Too thick BN", MsgBoxStyle.Exclamation)
                        End If
                    End If
                ' Between rtpd and 0.25 the thickness is fixed at tmpd, and the step is that
                ' thickness times rto.
                Case Is < (0.25)
                    'slightly thick
                    M = tmpd
                    FCW = 1000 * M * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)
                    FCW = 0.01 * Int(FCW * 100 + 0.5)

                    Call SetStatusAndColor("suitable for EXAFS")
                    lblRecommendedWeight.Text = Str(FCW)
                    Call BNabs()
                    mybn = Val(lblTotMutFilm.Text)
                    myt = M + mybn
                    lblTotalMut.Text = Str(Int(myt * 1000) / 1000)
                    lblMut.Text = Str(M)
                    FDM = 0.001 * Int(rto * M * 1000 + 0.5)
                    FDMF = Str(FDM)
                    lblDMut.Text = FDMF
                    If myt > tmdu Then
                        If chkIncludeBNabsForEstimation.CheckState = CheckState.Checked Then
                            M = tmdu - mybn
                            FDM = 0.001 * Int(rto * M * 1000 + 0.5)
                            FCW = M * 1000 * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)
                            ' In the capped case the weight is rounded to three decimals, while
                            ' the uncapped path above rounds it to two.
                            FCW = 0.001 * Int(FCW * 1000 + 0.5)
                            M = 0.001 * Int(M * 1000 + 0.5)
                            lblTotalMut.Text = Str(tmdu)
                            lblMut.Text = Str(M)
                            lblDMut.Text = Str(FDM)
                            lblRecommendedWeight.Text = Str(FCW)
                            ' Status from the capped step: below 0.05 unsuitable, below 0.2 XANES
                            ' only, below 0.28 challenging, and anything higher suitable.
                            Select Case FDM
                                Case Is < (0.05) : Call SetStatusAndColor("unsuitable")
                                Case Is < (0.2) : Call SetStatusAndColor("XANES only")
                                Case Is < (0.28) : Call SetStatusAndColor("challenging for EXAFS")
                                Case Else : Call SetStatusAndColor("suitable for EXAFS")

                            End Select
                        Else
                            MsgBox("Too thick BN", MsgBoxStyle.Exclamation)
                        End If
                    End If
                Case Else
                    ' This is the weight formula with M = mu_sum / A_tgt, which is 1 / rto, so the
                    ' weight is the one that gives a step of 1.
                    FCW = 1000 * SS * A_sum / (6.022 * 10 ^ 23 * A_tgt)
                    FCW = 0.01 * Int(FCW * 100 + 0.5)
                    Call SetStatusAndColor("good for EXAFS")
                    lblRecommendedWeight.Text = Str(FCW)
                    ' Thickness is 1 / rto rounded to three decimals; for example, rto = 0.5 gives
                    ' 0.001 * Int(2000.5) = 2.
                    M = 0.001 * Int(1000 / rto + 0.5)
                    Call BNabs()
                    mybn = Val(lblTotMutFilm.Text)
                    myt = M + mybn
                    lblTotalMut.Text = Str(Int(myt * 1000) / 1000)
                    lblMut.Text = Str(M)
                    ' The step is always shown as 1 here unless the BN cap below replaces it.
                    lblDMut.Text = Str(1.0)
                    If myt > tmdu Then
                        If chkIncludeBNabsForEstimation.CheckState = CheckState.Checked Then
                            M = tmdu - mybn
                            FDM = 0.001 * Int(rto * M * 1000 + 0.5)
                            FCW = M * 1000 * SS * A_sum / (6.022 * 10 ^ 23 * mu_sum)
                            FCW = 0.001 * Int(FCW * 1000 + 0.5)
                            M = 0.001 * Int(M * 1000 + 0.5)
                            lblTotalMut.Text = Str(tmdu)
                            lblMut.Text = Str(M)
                            lblDMut.Text = Str(FDM)
                            lblRecommendedWeight.Text = Str(FCW)
                            Select Case FDM
                                Case Is < (0.05) : Call SetStatusAndColor("unsuitable")
                                Case Is < (0.2) : Call SetStatusAndColor("XANES only")
                                Case Is < (0.28) : Call SetStatusAndColor("challenging for EXAFS")
                                Case Is < 1 : Call SetStatusAndColor("suitable for EXAFS")
                                Case Else : Call SetStatusAndColor("good for EXAFS")
                            End Select
                        Else
                            MsgBox("Too thick BN", MsgBoxStyle.Exclamation)
                        End If
                    End If
            End Select ' replacement ends 20090528,20090605
            '**********  calculation of thickness of substrate  program starts
            Select Case pfc
                ' After the band calculation, pfc picks a film or substrate follow-up. FCW here is
                ' the last weight computed in whichever band ran.
                Case Is = -10
                    ' calculation of thickness of film 20080621
                    lblRecommendedWeight.Text = "" '????? revise  20090528
                    ' A density below 0.1 blocks the film result, and the weight label stays blank
                    ' after being cleared just above.
                    If mass_density < 0.1 Then
                        MsgBox(" input correct density (preset value is too small)", MsgBoxStyle.Exclamation)
                    Else
                        ' Converts the weight into a film thickness using the density, rounded to
                        ' four decimals. For example, FCW = 3.46 and density 2 give 0.0173.
                        rec_w = 0.01 * FCW / mass_density
                        rec_w = Int(rec_w * 10000 + 0.5) / 10000
                        lblRecommendedWeight.Text = Str(rec_w)
                        ' The text-changed handler is called directly so that the values that
                        ' depend on film thickness are refreshed without any typing by the user.
                        Call txtFilmthickness_TextChanged(txtFilmthickness, New System.EventArgs())
                    End If
                Case Is = -100
                    ' The checks run in order and only the first failing one is reported, so the
                    ' substrate value is computed only when all of them pass.
                    If nc = 0 Then
                        MsgBox("input elements of substrate", MsgBoxStyle.Exclamation)
                    ElseIf Val(txtSubstrateThickness.Text) < 10 ^ -5 Then
                        MsgBox("check the thickness of substrate", MsgBoxStyle.Exclamation)
                    ElseIf mass_density < 0.1 Then
                        MsgBox(" input correct density (preset value is too small)", MsgBoxStyle.Exclamation)
                    Else
                        '  input check  finished by 20090528  program starts
                        sub_m = 0.1 * Val(txtSubstrateThickness.Text) * mass_density * 6.022E+23 * (mu_sum - xa(0) * mu(0) * 10 ^ mp(0)) / (A_sum - xa(0) * a(0))
                        ' The sub_m value computed above removes the target's terms from both
                        ' sums, so only the substrate components give its mu*t. The thickness is
                        ' multiplied by 0.1, and the result is rounded to three decimals.
                        sub_m = Int(sub_m * 1000 + 0.5) / 1000
                        lblSubstrateMut.Text = Str(sub_m)
                    End If
            End Select ' revision end 20090528,20090605
            '*****************************************************
            '      calculation of thickness of substrate  20090522
            '*****************************************************'
        Else
            ' When any component fails validation, all result labels are cleared, including the
            ' film labels that BNabs would otherwise fill.
            lblRecommendedWeight.Text = ""
            lblStatus.Text = ""
            lblDMut.Text = ""
            lblMut.Text = ""
            lblTotalMut.Text = ""
            lblDMutFilm.Text = ""
            lblTotMutFilm.Text = ""
        End If
        ' Calcium-level targets (atomic number exactly 20) are still calculated, but a reliability
        ' warning is shown after the results.
        If intAN_target = 20 Then
            MsgBox("not sufficient reliablity ", MsgBoxStyle.Exclamation)
        End If

    End Sub
    '
End Class
