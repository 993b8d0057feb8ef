' Handles typed input for the sample composition grid, which has row 0 plus nine element rows.
' Each row has a name, a content and a mantissa/exponent pair, and these are read into the shared
' arrays a, mu, mp, xa and xw. Each TextChanged handler maps its sender to a row index by control
' name, parses the text with Val and colours the box red or black by a range check. It then calls
' newline or newline0, which check the whole row and reveal the next element box. Element and
' content edits call Rcln first so stale result labels are blanked, and nc tracks which row is
' treated as the last one in use.
Imports VB = Microsoft.VisualBasic

Partial Friend Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared handler for the nine element-name boxes. It picks the row's companion controls by
    ''' sender name and looks the name up with XrayAbsCalc.name_Z. It then fills the row's mantissa
    ''' and exponent from XrayAbsCalc.Victreen, and keeps or clears the row's content depending on
    ''' whether the element's mass really changed. Blanking the name resets the row instead.
    ''' </summary>
    Private Sub txtElement_1_9_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtElement9.TextChanged, txtElement8.TextChanged, txtElement7.TextChanged, txtElement6.TextChanged, txtElement5.TextChanged, txtElement4.TextChanged, txtElement3.TextChanged, txtElement2.TextChanged, txtElement1.TextChanged

        Dim en, am As Double
        Dim i, dc As Integer
        Dim ip As Double
        Dim intChanged As Integer
        Dim strName As String
        Dim CountChanged As Integer
        Dim txtSource As New System.Windows.Forms.TextBox
        Dim txtcontChanged As New System.Windows.Forms.TextBox
        Dim txtMan As New System.Windows.Forms.TextBox
        Dim txtExp As New System.Windows.Forms.TextBox
        Dim txtAtmCntLbl As New System.Windows.Forms.Label
        Dim txtx10Lbl As New System.Windows.Forms.Label
        Dim txtcmLbl As New System.Windows.Forms.Label
        Dim enext, newname As String
        Dim am2 As Double
        ' Two separate guards: the designer's IsInitializing and the form's own initializing flag.
        ' Either one suppresses all work.
        If Me.IsInitializing Then Exit Sub
        If (initializing = True) Then
            Exit Sub
        End If

        ' The sender can only be one of the nine boxes in the Handles list, so exactly one Case
        ' below matches and intChanged lands in 1 to 9.
        txtSource = eventSender
        strName = txtSource.Name
        Select Case strName
            Case txtElement1.Name
                intChanged = 1
                txtcontChanged = txtContent1
                txtMan = txtMant1
                txtExp = txtExp1
                txtAtmCntLbl = lblAtomicCont1
                txtx10Lbl = lblX10_1
                txtcmLbl = lbl_cm2_1

            Case txtElement2.Name
                intChanged = 2
                txtcontChanged = txtContent2
                txtMan = txtMant2
                txtExp = txtExp2
                txtAtmCntLbl = lblAtomicCont2
                txtx10Lbl = lblX10_2
                txtcmLbl = lbl_cm2_2

            Case txtElement3.Name
                intChanged = 3
                txtcontChanged = txtContent3
                txtMan = txtMant3
                txtExp = txtExp3
                txtAtmCntLbl = lblAtomicCont3
                txtx10Lbl = lblX10_3
                txtcmLbl = lbl_cm2_3

            Case txtElement4.Name
                intChanged = 4
                txtcontChanged = txtContent4
                txtMan = txtMant4
                txtExp = txtExp4
                txtAtmCntLbl = lblAtomicCont4
                txtx10Lbl = lblX10_4
                txtcmLbl = lbl_cm2_4

            Case txtElement5.Name
                intChanged = 5
                txtcontChanged = txtContent5
                txtMan = txtMant5
                txtExp = txtExp5
                txtAtmCntLbl = lblAtomicCont5
                txtx10Lbl = lblX10_5
                txtcmLbl = lbl_cm2_5

            Case txtElement6.Name
                intChanged = 6
                txtcontChanged = txtContent6
                txtMan = txtMant6
                txtExp = txtExp6
                txtAtmCntLbl = lblAtomicCont6
                txtx10Lbl = lblX10_6
                txtcmLbl = lbl_cm2_6

            Case txtElement7.Name
                intChanged = 7
                txtcontChanged = txtContent7
                txtMan = txtMant7
                txtExp = txtExp7
                txtAtmCntLbl = lblAtomicCont7
                txtx10Lbl = lblX10_7
                txtcmLbl = lbl_cm2_7

            Case txtElement8.Name
                intChanged = 8
                txtcontChanged = txtContent8
                txtMan = txtMant8
                txtExp = txtExp8
                txtAtmCntLbl = lblAtomicCont8
                txtx10Lbl = lblX10_8
                txtcmLbl = lbl_cm2_8

            Case txtElement9.Name
                intChanged = 9
                txtcontChanged = txtContent9
                txtMan = txtMant9
                txtExp = txtExp9
                txtAtmCntLbl = lblAtomicCont9
                txtx10Lbl = lblX10_9
                txtcmLbl = lbl_cm2_9

        End Select
        If Me.IsInitializing Then Exit Sub
        ' The earlier nc is saved because nc is set to this row during the lookup, and the last
        ' line of this method sets it to the larger of the two.
        CountChanged = nc
        ' en keeps the row's old mass before the lookup overwrites a(intChanged), so the two
        ' masses can be compared below.
        en = a(intChanged)
        enext = txtcontChanged.Text     'save content for given element
        newname = Trim(txtSource.Text)

        If newname <> "" Then
            nc = intChanged

            txtMan.Visible = True
            txtExp.Visible = True
            txtcontChanged.Visible = True
            txtx10Lbl.Visible = True
            txtcmLbl.Visible = True
            chkIncludeBNabsForEstimation.CheckState = System.Windows.Forms.CheckState.Checked


            ' A name change makes any shown result stale, so the result labels are blanked before
            ' anything is recalculated.
            Rcln()

            ' name_Z fills i and am from the typed name. An i below 1 leaves the row only marked
            ' red, with its arrays and boxes untouched.
            XrayAbsCalc.name_Z(newname, i, am)

            If i < 1 Then       'wrong name of element
                txtSource.ForeColor = Color.Red
            Else
                txtSource.ForeColor = Color.Black

                ' Victreen fills dc and am2 for element number i at rmd. Writing them into txtMan
                ' and txtExp raises those boxes' TextChanged handlers, which store mu and mp and
                ' call newline for this row.
                XrayAbsCalc.Victreen(i, rmd, dc, am2)
                ' For element numbers above 83 the matrix is cleared by running the clear button's
                ' click handler directly.
                If (i > 83) Then cmdClearMatrix_Click(cmdClearMatrix, New System.EventArgs())
                ' Only six characters of the trimmed Str text are kept and a space is put in
                ' front. For example, 1.2345678 is shown as " 1.2345".
                txtMan.Text = " " & VB.Left(Trim(Str(am2)), 6)
                txtExp.Text = Str(dc)
                a(intChanged) = am
                ' The content survives only when the mass barely moved or the row had no element
                ' before. For example, old 55.85 and new 58.93 gives ip 3.08 with en above 0.9, so
                ' the content is cleared; an old mass of 0 keeps the typed content.
                ip = Math.Abs(en - am)
                If (ip > 0.001) And en > 0.9 Then
                    'Range identified by name will not be the same
                    txtcontChanged.Text = ""
                Else
                    txtcontChanged.Text = enext
                End If
            End If
        Else
            ' Writing "" re-raises this handler only if the box held blanks, and that second pass
            ' takes this same branch with nothing left to change.
            txtSource.Text = ""
            a(intChanged) = 0
            txtMan.Text = ""
            txtExp.Text = "" : txtAtmCntLbl.Text = ""
        End If
        ' nc ends as the larger of its earlier value and this row, overriding the nc = intChanged
        ' above. For example, with nc at 3, editing row 2 leaves 3 and editing row 5 gives 5.
        If (CountChanged < intChanged) Then nc = intChanged Else nc = CountChanged
    End Sub

    ''' <summary>
    ''' Shared handler for the mantissa boxes of rows 0 to 9. It stores Val of the text in mu(row)
    ''' before the initializing check, so values written during setup still reach mu. A negative
    ''' value only turns the box red; otherwise the row is rechecked by newline0 or newline.
    ''' </summary>
    Private Sub txtMan_0_9_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMant2.TextChanged, txtMant3.TextChanged, txtMant1.TextChanged, txtMant4.TextChanged, txtMant5.TextChanged, txtMant9.TextChanged, txtMant8.TextChanged, txtMant7.TextChanged, txtMant6.TextChanged, txtMan0_mu.TextChanged
        Dim i As Integer
        Dim txtMan As New System.Windows.Forms.TextBox

        If Me.IsInitializing Then Exit Sub
        txtMan = eventSender
        Select Case txtMan.Name
            Case Me.txtMan0_mu.Name
                i = 0
            Case Me.txtMant1.Name
                i = 1
            Case Me.txtMant2.Name
                i = 2
            Case Me.txtMant3.Name
                i = 3
            Case Me.txtMant4.Name
                i = 4
            Case Me.txtMant5.Name
                i = 5
            Case Me.txtMant6.Name
                i = 6
            Case Me.txtMant7.Name
                i = 7
            Case Me.txtMant8.Name
                i = 8
            Case Me.txtMant9.Name
                i = 9
        End Select
        ' Val reads the leading number and skips spaces, so the " 1.2345" written by the element
        ' handler parses as 1.2345. Text with no number gives 0, which passes the sign check.
        mu(i) = Val(txtMan.Text)
        If (initializing = True) Then
            Exit Sub
        End If
        If mu(i) < 0 Then
            txtMan.ForeColor = Color.Red  'Set font color
        Else
            txtMan.ForeColor = Color.Black  'Set font color
            If i = 0 Then
                newline0()
            Else
                newline(i)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the exponent boxes. The whole-number exponent is stored in mp(row), and the
    ''' row is rechecked only when the exponent lies inside the accepted range.
    ''' </summary>
    Private Sub txtExp_0_9_mu_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtExp3.TextChanged, txtExp2.TextChanged, txtExp1.TextChanged, txtExp4.TextChanged, txtExp5.TextChanged, txtExp9.TextChanged, txtExp8.TextChanged, txtExp7.TextChanged, txtExp6.TextChanged, txtExp0_mu.TextChanged
        Dim i As Integer
        Dim txtExp As New System.Windows.Forms.TextBox

        If Me.IsInitializing Then Exit Sub
        txtExp = eventSender
        Select Case txtExp.Name
            Case Me.txtExp0_mu.Name
                i = 0
            Case Me.txtExp1.Name
                i = 1
            Case Me.txtExp2.Name
                i = 2
            Case Me.txtExp3.Name
                i = 3
            Case Me.txtExp4.Name
                i = 4
            Case Me.txtExp5.Name
                i = 5
            Case Me.txtExp6.Name
                i = 6
            Case Me.txtExp7.Name
                i = 7
            Case Me.txtExp8.Name
                i = 8
            Case Me.txtExp9.Name
                i = 9
        End Select
        ' CInt rounds the parsed value, so "-20.6" is stored as -21.
        mp(i) = CInt(Val(txtExp.Text))
        If (initializing = True) Then
            Exit Sub
        End If
        ' This box turns red outside -30 to -17, the range that newline and newline0 accept.
        If mp(i) > -17 Or mp(i) < -30 Then
            txtExp.ForeColor = Color.Red  'Set font color
        Else
            txtExp.ForeColor = Color.Black  'Set font color
            If i = 0 Then
                newline0()
            Else
                newline(i)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the Δμ mantissa of row 0 in d_mu0 with no check here; newline0 is the one that
    ''' rejects values of zero or less.
    ''' </summary>
    Private Sub txtMant0_Dmu_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMant0_Dmu.TextChanged
        d_mu0 = Val(txtMant0_Dmu.Text)
        If (initializing = True) Then
            Exit Sub
        End If
        newline0()
    End Sub

    ''' <summary>
    ''' Parses the Δμ exponent of row 0 into d_mp0 and applies the same -30 to -17 bounds as the μ
    ''' exponents. newline0 is skipped when they fail.
    ''' </summary>
    Private Sub txtExp0_Dmu_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtExp0_Dmu.TextChanged
        d_mp0 = CInt(Val(txtExp0_Dmu.Text))
        If (initializing = True) Then Exit Sub
        If d_mp0 > -17 Or d_mp0 < -30 Then
            Me.txtExp0_Dmu.ForeColor = Color.Red  'Set font color
            Exit Sub
        Else
            Me.txtExp0_Dmu.ForeColor = Color.Black  'Set font color
        End If
        newline0()

    End Sub

    ''' <summary>
    ''' One box with two meanings chosen by pfc. Above 0 it is a diameter that sets the area SS and
    ''' refreshes the film weight. Otherwise SS is fixed at 1 and the text is read as mass_density,
    ''' shown red below 0.5.
    ''' </summary>
    Private Sub txtPelletDiameter_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPelletDiameter.TextChanged
        If pfc > 0 Then
            dia = Val(txtPelletDiameter.Text) / 10
            ' SS = π·d²/4. For example, typing 13 gives dia 1.3 and SS ≈ 1.327. SS below 0.1
            ' means a typed value under about 3.57.
            SS = Math.PI / 4 * dia * dia
            If SS < 0.1 Then
                txtPelletDiameter.ForeColor = Color.Red  'Set font color
                Exit Sub
            Else
                txtPelletDiameter.ForeColor = Color.Black  'Set font color
            End If
            ' BNweight runs only for an area of at least 0.1, so the weight label keeps its
            ' previous text while the box is red.
            BNweight()
        Else
            ' In this mode nothing else is recalculated; only SS, mass_density and the box colour
            ' change.
            SS = 1
            mass_density = Val(txtPelletDiameter.Text)
            If mass_density < 0.5 Then
                txtPelletDiameter.ForeColor = Color.Red  'Set font color
                Exit Sub
            Else
                txtPelletDiameter.ForeColor = Color.Black  'Set font color
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handler for row 0's content, whose meaning depends on flags. With pfc below -50 the box is
    ''' hidden and xa(0) is fixed at 1. Otherwise I_aw_t and I_aw_m choose among three readings: a
    ''' fraction xt converted by target_a_c, a weight content xw(0) converted by wctoac, or a direct
    ''' atomic content xa(0).
    ''' </summary>
    Private Sub txtContent0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtContent0.TextChanged
        If Me.IsInitializing Then Exit Sub
        If (initializing = True) Then
            Exit Sub
        End If
        chkIncludeBNabsForEstimation.CheckState = System.Windows.Forms.CheckState.Checked

        Rcln()

        If pfc < -50 Then
            lblAtmOrWgtCntTgt.Visible = False
            txtContent0.Visible = False
            xa(0) = 1
            ' Row 0 is rechecked only while nc is 0, that is while no element row has been taken
            ' as the current one.
            If nc = 0 Then newline0()
            Exit Sub
        Else
            lblAtmOrWgtCntTgt.Visible = True
        End If


        ' target only

        If I_aw_t < 0 Then
            ' atoms case
            If I_aw_m > 0 Then
                'mass case
                xt = Val(txtContent0.Text)   'if showing atomic content then target content
                ' These limits match target_a_c, which shows a message and blanks the box when
                ' they fail, so an out-of-range fraction does not stay in the box.
                If xt > 0.99 Or xt < 0 Then
                    txtContent0.ForeColor = Color.Red  'Set font color
                Else
                    txtContent0.ForeColor = Color.Black  'Set font color
                End If
                target_a_c()

                If nc = 0 Then newline0()



            Else
                xw(0) = Val(txtContent0.Text)   ' if showing weight content then target content
                ' Weight contents below 1e-6 count as missing; wctoac and newline0 run only above
                ' that.
                If xw(0) < 0.000001 Then
                    txtContent0.ForeColor = Color.Red  'Set font color
                Else
                    txtContent0.ForeColor = Color.Black  'Set font color
                    wctoac()
                    If nc = 0 Then newline0()
                End If
            End If

        Else


            ' In direct atomic mode only negative values are refused and zero is accepted. xw(0)
            ' then simply mirrors xa(0).
            xa(0) = Val(txtContent0.Text)
            If xa(0) < 0.0 Then
                txtContent0.ForeColor = Color.Red  'Set font color
            Else
                txtContent0.ForeColor = Color.Black  'Set font color
                If nc = 0 Then newline0()

                ' BNabs runs after Rcln has emptied lblMut, so its total here equals the film
                ' value alone.
                BNabs()
                xw(0) = xa(0)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for the contents of rows 1 to 9. When I_aw_m is below 0 the box is a weight
    ''' content xw converted through wctoac. Otherwise it is an atomic content xa, copied into xw,
    ''' and when I_aw_t is below 0 target_a_c recomputes xa(0) from the new sums.
    ''' </summary>
    Private Sub txtContent_1_9_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtContent9.TextChanged, txtContent8.TextChanged, txtContent7.TextChanged, txtContent6.TextChanged, txtContent5.TextChanged, txtContent4.TextChanged, txtContent3.TextChanged, txtContent2.TextChanged, txtContent1.TextChanged
        Dim i As Integer
        Dim txtcontChanged As New System.Windows.Forms.TextBox
        txtcontChanged = eventSender
        'HERE IS THE ROUTINE SHOWING CONTENTS
        If (initializing = True) Then
            Exit Sub
        End If
        Select Case txtcontChanged.Name
            Case txtContent1.Name
                i = 1
            Case txtContent2.Name
                i = 2
            Case txtContent3.Name
                i = 3
            Case txtContent4.Name
                i = 4
            Case txtContent5.Name
                i = 5
            Case txtContent6.Name
                i = 6
            Case txtContent7.Name
                i = 7
            Case txtContent8.Name
                i = 8
            Case txtContent9.Name
                i = 9
        End Select

        Rcln()
        chkIncludeBNabsForEstimation.CheckState = System.Windows.Forms.CheckState.Checked

        If I_aw_m < 0 Then
            xw(i) = Val(txtcontChanged.Text)
            If xw(i) < 0.000001 Then
                txtcontChanged.ForeColor = Color.Red  'Set font color
            Else
                txtcontChanged.ForeColor = Color.Black  'Set font color
                wctoac()
                ' newline runs only for the row nc points at, so editing an earlier row neither
                ' moves nc back nor reveals boxes.
                If nc = i Then newline(i)
            End If
        Else
            xa(i) = Val(txtcontChanged.Text)
            If xa(i) < 0.0 Then
                txtcontChanged.ForeColor = Color.Red  'Set font color
            Else
                txtcontChanged.ForeColor = Color.Black  'Set font color
                xw(i) = xa(i)
                If I_aw_t < 0 Then target_a_c()    ' change in one of contents means change in target content, only if not editing targat content
                If nc = i Then newline(i)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks one row and, if it passes, shows the next row's element box. A row counts as complete
    ''' only when its content, mantissa and exponent boxes all hold non-blank text. Only then does
    ''' nc move to this row and the checks run in order (name, mu, exponent, content), with each
    ''' failure stopping at one message.
    ''' </summary>
    Private Sub newline(ByVal intChanged As Integer)
        Dim txtcontChanged As New System.Windows.Forms.TextBox
        Dim txtMan As New System.Windows.Forms.TextBox
        Dim txtExp As New System.Windows.Forms.TextBox
        Dim txtElement As New System.Windows.Forms.TextBox
        Dim n As Integer
        If Me.IsInitializing Then Exit Sub
        ' Entering a content in a box will bring to focus to the element box in the next row
        ' also it assignes valuas to nc and xa(nc) for calculations
        ' always a(nc) is atomic mass for actinde and lantanide and average atomic mass for others calculated in wbill

        Select Case intChanged 'set refrences
            ' Row 9 has no Case, so the locals keep fresh empty TextBoxes. n below is then 0, and
            ' the method returns without touching nc.
            Case 1
                txtcontChanged = txtContent1
                txtMan = txtMant1
                txtExp = Me.txtExp1
                txtElement = txtElement2
            Case 2
                txtcontChanged = txtContent2
                txtMan = txtMant2
                txtExp = Me.txtExp2
                txtElement = txtElement3
            Case 3
                txtcontChanged = txtContent3
                txtMan = txtMant3
                txtExp = Me.txtExp3
                txtElement = txtElement4
            Case 4
                txtcontChanged = txtContent4
                txtMan = txtMant4
                txtExp = Me.txtExp4
                txtElement = txtElement5
            Case 5
                txtcontChanged = txtContent5
                txtMan = txtMant5
                txtExp = Me.txtExp5
                txtElement = txtElement6
            Case 6
                txtcontChanged = txtContent6
                txtMan = txtMant6
                txtExp = Me.txtExp6
                txtElement = txtElement7
            Case 7
                txtcontChanged = txtContent7
                txtMan = txtMant7
                txtExp = Me.txtExp7
                txtElement = txtElement8
            Case 8
                txtcontChanged = txtContent8
                txtMan = txtMant8
                txtExp = Me.txtExp8
                txtElement = txtElement9
        End Select
        n = Len(Trim(txtcontChanged.Text))
        ' The product of trimmed lengths is zero when any box is blank. For example, "0.5", "1.23"
        ' and "-20" give 3*4*3 = 36, and the checks go ahead.
        n = n * Len(Trim(txtMan.Text)) * Len(Trim(txtExp.Text))
        If n <= 0 Then Exit Sub
        nc = intChanged
        ' A blanked element name stores 0 in a(nc), so a row whose name was cleared stops at this
        ' message.
        If a(nc) < 1 Then
            MsgBox("wrong name of element ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        ElseIf mu(nc) < 0 Then
            MsgBox("mu must be positive", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        ElseIf mp(nc) > -17 Or mp(nc) < -30 Then
            MsgBox("-30< mp < -17 ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            txtExp.ForeColor = Color.Red  'Set font color
        Else
            txtMan.ForeColor = Color.Black  'Set font color
            If xa(nc) < 0.0 Then
                MsgBox("content must be positive ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                txtElement.Visible = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sets nc to 0 before anything else, so every call makes row 0 the current row even when it
    ''' then exits early. All five row-0 boxes must hold non-blank text before any check runs.
    ''' </summary>
    Private Sub newline0()
        ' This  sub is similar to sub newline but for + or - delta mu lines.
        Dim en, dmu As Double
        Dim n As Integer
        nc = 0
        n = Len(Trim(txtContent0.Text))
        n = n * Len(Trim(txtMan0_mu.Text)) * Len(Trim(txtExp0_mu.Text))
        n = n * Len(Trim(txtMant0_Dmu.Text)) * Len(Trim(Me.txtExp0_Dmu.Text))
        If n <= 0 Then Exit Sub
        If a(0) < 1 Then
            MsgBox("wrong name of element ???", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        ElseIf mu(0) < 0 Then
            MsgBox("mu must be positive", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        ElseIf mp(0) > -17 Or mp(0) < -30 Then
            MsgBox("-30< mp < -17 ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            txtExp0_mu.ForeColor = Color.Red  'Set font color
        Else
            txtExp0_mu.ForeColor = Color.Black  'Set font color

            If xa(0) < 0.0 Then
                MsgBox("content must be Non-negative ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            ElseIf d_mu0 <= 0 Then
                MsgBox("d_mu must be positive", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            ElseIf d_mp0 > -17 Or d_mp0 < -30 Then
                MsgBox("-30< d_mp < -17", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' Full values are rebuilt from mantissa and power of ten. For example, μ 2.5 with
                ' -20 gives 2.5e-20, and Δμ 3 with -20 gives 3e-20, which is larger and resets the
                ' boxes.
                en = mu(0) * 10 ^ mp(0)
                dmu = d_mu0 * 10 ^ d_mp0
                If dmu > en Then
                    MsgBox("Δμ > μa is impossible ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    ' A single space still raises each box's handler. The mantissa handlers call
                    ' newline0 again, which stops at once because trimmed lengths make n zero. The
                    ' exponent handlers read 0, which is outside -30 to -17, and turn red.
                    txtMan0_mu.Text = " "
                    Me.txtMant0_Dmu.Text = " "
                    txtExp0_mu.Text = " "
                    Me.txtExp0_Dmu.Text = " "
                Else
                    txtElement1.Visible = True
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Blanks every result label so that old results are not left showing against new inputs.
    ''' </summary>
    Private Sub Rcln()
        lblRecommendedWeight.Text = ""
        lblDMut.Text = ""
        lblMut.Text = ""
        lblStatus.Text = ""
        lblDMutFilm.Text = ""
        lblTotMutFilm.Text = ""
        lblTotalMut.Text = ""
    End Sub

    ''' <summary>
    ''' Calls Victreen with 5 and 7 at rmd and sums the two mantissa·10^exponent values. It scales
    ''' that sum by a tenth of the thickness text and fixed factors to get mutFilm. The colours then
    ''' follow tmdu: red when the film alone exceeds it, magenta when film plus lblMut does, black
    ''' otherwise.
    ''' </summary>
    Private Sub BNabs()
        Dim percent, absB, absBN, absN, mant As Double
        Dim expo As Integer
        XrayAbsCalc.Victreen(5, rmd, expo, mant)
        absB = mant * 10 ^ expo
        XrayAbsCalc.Victreen(7, rmd, expo, mant)
        absN = mant * 10 ^ expo
        absBN = absB + absN
        Dim mutFilm As Double = 0.1 * Val(txtBNthickness.Text) * absBN * 6.022E+23 * 2.21 / 24.82
        ' Val of an emptied lblMut gives 0, so after Rcln the total is the film value alone.
        Dim mutTotal As Double = mutFilm + Val(lblMut.Text)
        If mutFilm > tmdu Then
            lblDMutFilm.ForeColor = Color.Red  'Set font color
            lblBNweight.ForeColor = Color.Red
            lblTotMutFilm.ForeColor = Color.Red
            txtBNthickness.ForeColor = Color.Red
        ElseIf mutTotal > tmdu Then
            lblDMutFilm.ForeColor = Color.Magenta
            lblBNweight.ForeColor = Color.Magenta
            lblTotMutFilm.ForeColor = Color.Magenta
            txtBNthickness.ForeColor = Color.Magenta
        Else
            lblDMutFilm.ForeColor = Color.Black
            lblBNweight.ForeColor = Color.Black
            lblTotMutFilm.ForeColor = Color.Black
            txtBNthickness.ForeColor = Color.Black
        End If
        ' Rounded to three decimals, then cut to four characters. For example, 1.23456 becomes
        ' 1.235 and is shown as "1.23".
        lblTotMutFilm.Text = VB.Left(Trim(Str(Int(1000 * mutFilm + 0.5) / 1000)), 4)
        ' percent is 100·(1 − e^−mutFilm), the part not transmitted. For example, mutFilm 0.1
        ' gives 9.516..., which rounds to 9.516 and is shown as "9.51".
        percent = 100 * (1 - 1 / Math.Exp(mutFilm))
        lblDMutFilm.Text = VB.Left(Trim(CStr(Int(percent * 1000 + 0.5) / 1000)), 4)
    End Sub

    ''' <summary>
    ''' Marks the thickness red below 1e-8 and shows SS·2.21·100·thickness cut to five characters.
    ''' For example, SS 1.327 and thickness 0.01 give 2.93267, shown as "2.932".
    ''' </summary>
    Private Sub BNweight()
        txtBNthickness.ForeColor = Color.Black
        If Val(txtBNthickness.Text) < 0.00000001 Then
            txtBNthickness.ForeColor = Color.Red  'Set font color
        Else
            txtBNthickness.ForeColor = Color.Black  'Set font color
        End If
        lblBNweight.Text = "  " & VB.Left(Trim(Str(SS * 2.21 * 100 * Val(txtBNthickness.Text))), 5)
    End Sub

    ''' <summary>
    ''' Converts the target fraction xt into atomic content xa(0) by solving xt = xa(0)·a(0) /
    ''' (xa(0)·a(0) + sumMass). That gives xa(0) = xt/(1−xt)·sumMass/a(0), and the 0.99 cap keeps
    ''' 1−xt at least 0.01.
    ''' </summary>
    Private Sub target_a_c()
        If xt > 0.99 Or xt < 0 Then
            MsgBox(" content must be less than 1 and positive ", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            ' Clearing the box re-enters txtContent0_TextChanged, which reparses the empty box
            ' before xt is reset here.
            txtContent0.Text = ""
            xt = 0
        End If
        Dim i As Integer
        Dim sumMass As Double = 0
        For i = 1 To 9
            sumMass = sumMass + xa(i) * a(i)
        Next
        ' When sumMass is 0.1 or less, xa(0) and its label are left as they were. For example, xt
        ' 0.2, sumMass 100 and a(0) 50 give 0.25·2 = 0.5.
        If sumMass > 0.1 Then
            lblAtomicCont0.Visible = True
            xa(0) = xt / (1 - xt) * (sumMass / a(0))
            Dim shown As Double
            ' Values below 10 keep four decimals and larger ones two. For example, 0.123456 rounds
            ' to 0.1235 and 12.3456 rounds to 12.35.
            If xa(0) < 10 Then
                shown = Int(10000 * xa(0) + 0.5) / 10000
            Else
                shown = Int(100 * xa(0) + 0.5) / 100
            End If
            lblAtomicCont0.Text = Str(shown)
        End If
    End Sub

    ''' <summary>
    ''' Empties every content box and atomic label in rows 1 to 9, then zeroes xa(1..9). Clearing
    ''' the boxes raises their content handlers, and the loop makes xa end at zero whatever those
    ''' handlers stored.
    ''' </summary>
    Private Sub Rcnt_m()
        txtContent1.Text = ""
        txtContent2.Text = ""
        txtContent3.Text = ""
        txtContent4.Text = ""
        txtContent5.Text = ""
        txtContent6.Text = ""
        txtContent7.Text = ""
        txtContent8.Text = ""
        txtContent9.Text = ""
        lblAtomicCont1.Text = ""
        lblAtomicCont2.Text = ""
        lblAtomicCont3.Text = ""
        lblAtomicCont4.Text = ""
        lblAtomicCont5.Text = ""
        lblAtomicCont6.Text = ""
        lblAtomicCont7.Text = ""
        lblAtomicCont8.Text = ""
        lblAtomicCont9.Text = ""
        Dim i As Integer
        For i = 1 To 9
            xa(i) = 0
        Next
    End Sub

End Class
