''' <summary>
''' Stateless helpers for element lookup, absorption-edge tables, Victreen-form cross-sections and
''' ionization-chamber absorption. Unsupported input is reported with a message box, and the routine
''' then returns normally. Callers must therefore check the returned values, because no exception is
''' raised.
''' </summary>
Module XrayAbsCalc

    ''' <summary>
    ''' Looks up atomic number and atomic weight from an element symbol. Only surrounding spaces are
    ''' trimmed, and matching is case-sensitive. An unknown two-letter symbol gives -10 for both
    ''' outputs. An empty, one-letter unknown, or longer string leaves both at 0.
    ''' </summary>
    Sub name_Z(ByRef strAtomI As String, ByRef intAzt As Integer, ByRef dblMn As Double) 'Va = Valiable, Az = atomic number, Mn= mass number 
        'to determine Az and Mn from atomic name
        ' 2009.04.18  translated from vb6 z_Mz_to_Azmn.
        Dim strAtom, strMainC, strSubC As String
        ' Reset first, so input matching neither table returns 0 instead of whatever the caller
        ' passed in.
        intAzt = 0
        ' The 0.0# literal carries the Double type character, so the reset value already has
        ' dblMn's type. The caller's previous weight is gone before any matching starts.
        dblMn = 0.0#

        ' Trim writes a new string into strAtom. strAtomI is ByRef but is never assigned, so the
        ' caller's text keeps any spaces it had. Only the trimmed copy is matched, so " Fe" and
        ' "Fe " both give 26 and 55.85.
        strAtom = Trim(strAtomI)

        ' Every case here is a single character, so a two-letter symbol never matches and both
        ' outputs stay 0 until the second table.
        strMainC = strAtom
        ' A one-letter symbol that is not listed, such as "A" or a lower-case "h", matches no Case
        ' here. Because it is one character long, it never reaches the second table either. Both
        ' outputs stay 0 and no message is shown. That 0 differs from the -10 an unknown
        ' two-letter symbol gets, so a caller that tests only for -10 will not see this case.
        Select Case strMainC
            Case "H"
                ' Hydrogen's Z of 1 falls in VictreenFunc's Z < 4 group. It also falls in
                ' myu_d_myu's too-light branch, which zeroes every edge output and shows a
                ' message.
                intAzt = 1
                dblMn = 1.00
            Case "B"
                intAzt = 5
                dblMn = 10.81
            Case "C"
                intAzt = 6
                dblMn = 12.01
            Case "N"
                ' LinearAbsCoef_Obvaren relies on this entry for nitrogen gas. It passes "N" in
                ' place of "N2" and so receives Z = 7 and weight 14.01.
                intAzt = 7
                dblMn = 14.01
            Case "O"
                intAzt = 8
                dblMn = 16.00
            Case "F"
                intAzt = 9
                dblMn = 19.00
            Case "P"
                intAzt = 15
                dblMn = 30.97
            Case "S"
                intAzt = 16
                dblMn = 32.07
            ' Potassium, Z = 19, is the heaviest single-letter entry below 20. myu_d_myu rejects
            ' it as too light, while VictreenFunc still returns a coefficient pair for it.
            Case "K"
                intAzt = 19
                dblMn = 39.10
            Case "V"
                ' Vanadium's Z = 23 ties to the K edge that myu_d_myu gives as 5.4637 keV. That is
                ' 12398.52 / 5463.7 = 2.2693 angstrom, matching the 2.2691 threshold VictreenFunc
                ' tests for Z = 23.
                intAzt = 23
                dblMn = 50.94
            Case "Y"
                intAzt = 39
                dblMn = 88.91
            Case "I"
                intAzt = 53
                dblMn = 126.9
            Case "W"
                ' W is kept here rather than in the two-letter table, which is why that table
                ' jumps from Ta (73) to Re (75).
                intAzt = 74
                dblMn = 183.8
            Case "U"
                intAzt = 92
                ' U returns Z = 92, above the 83 limit of myu_d_myu and VictreenFunc. Both show
                ' the heavy-element message for it, and VictreenFunc then falls back on its fixed
                ' 1.0E-20 pair.
                dblMn = 238.0
        End Select

        ' Only two-character input reaches this table.
        If Len(strAtom) = 2 Then
            ' By this point the single-letter Select has matched nothing, because every Case there
            ' is one character long. Each Case below therefore assigns over the 0 values set at
            ' the start. Case Else is reached only for two-character text that names no listed
            ' element.
            strSubC = strAtom
            Select Case strSubC
                Case "He"
                    intAzt = 2
                    ' He's Z = 2 shares VictreenFunc's Z < 4 coefficient pair with H and Li.
                    ' LinearAbsCoef_Obvaren divides by this 4.00 when it turns the per-atom value
                    ' into cm^2/g.
                    dblMn = 4.00
                Case "Li"
                    intAzt = 3
                    dblMn = 6.94
                Case "Be"
                    intAzt = 4
                    dblMn = 9.01
                Case "Ne"
                    intAzt = 10
                    dblMn = 20.18
                Case "Na"
                    intAzt = 11
                    dblMn = 22.99
                Case "Mg"
                    intAzt = 12
                    dblMn = 24.31
                Case "Al"
                    intAzt = 13
                    dblMn = 26.98
                Case "Si"
                    intAzt = 14
                    dblMn = 28.09

                ' P (15) and S (16) live in the one-letter table, so the atomic numbers here jump
                ' from Si's 14 to Cl's 17.
                Case "Cl"
                    intAzt = 17
                    dblMn = 35.45
                Case "Ar"
                    intAzt = 18
                    ' LinearAbsCoef_Obvaren looks argon up under its plain symbol. Its Z of 18
                    ' lies below VictreenFunc's edge-split range, so a single coefficient pair
                    ' serves every energy for argon.
                    dblMn = 39.95
                Case "Ca"
                    intAzt = 20
                    ' K (19), between Ar and Ca, comes from the one-letter table.
                    dblMn = 40.08

                Case "Sc"
                    intAzt = 21
                    dblMn = 44.96
                Case "Ti"
                    intAzt = 22
                    dblMn = 47.88

                Case "Cr"
                    intAzt = 24
                    ' V (23) is in the one-letter table, hence the step from Ti's 22 to Cr's 24.
                    dblMn = 52.00
                Case "Mn"
                    intAzt = 25
                    dblMn = 54.94
                Case "Fe"
                    intAzt = 26
                    dblMn = 55.85
                Case "Co"
                    intAzt = 27
                    dblMn = 58.93
                Case "Ni"
                    intAzt = 28
                    dblMn = 58.69
                Case "Cu"
                    intAzt = 29
                    dblMn = 63.55
                Case "Zn"
                    intAzt = 30
                    dblMn = 65.39
                Case "Ga"
                    intAzt = 31
                    dblMn = 69.72
                Case "Ge"
                    intAzt = 32
                    dblMn = 72.61
                Case "As"
                    intAzt = 33
                    dblMn = 74.92
                Case "Se"
                    intAzt = 34
                    dblMn = 78.96
                Case "Br"
                    intAzt = 35
                    dblMn = 79.9
                Case "Kr"
                    intAzt = 36
                    ' Kr's Z = 36 and weight 83.8 feed LinearAbsCoef_Obvaren's krypton path. There
                    ' VictreenFunc switches coefficient pairs at 0.86552 angstrom, close to
                    ' 14.3239 keV.
                    dblMn = 83.8
                Case "Rb"
                    intAzt = 37
                    dblMn = 85.47
                Case "Sr"
                    intAzt = 38
                    dblMn = 87.62

                ' Y (39) is in the one-letter table, so the numbers step from Sr's 38 to Zr's 40.
                Case "Zr"
                    intAzt = 40
                    dblMn = 91.22
                Case "Nb"
                    intAzt = 41
                    dblMn = 92.91
                Case "Mo"
                    intAzt = 42
                    dblMn = 95.94
                Case "Tc"
                    intAzt = 43
                    dblMn = 99.0
                Case "Ru"
                    intAzt = 44
                    dblMn = 101.1
                Case "Rh"
                    intAzt = 45
                    dblMn = 102.9
                Case "Pd"
                    intAzt = 46
                    dblMn = 106.4
                Case "Ag"
                    intAzt = 47
                    dblMn = 107.9
                Case "Cd"
                    intAzt = 48
                    dblMn = 112.4
                Case "In"
                    intAzt = 49
                    dblMn = 114.8
                Case "Sn"
                    intAzt = 50
                    dblMn = 118.7
                Case "Sb"
                    intAzt = 51
                    dblMn = 121.8
                Case "Te"
                    intAzt = 52
                    dblMn = 127.6

                ' I (53) sits in the one-letter table, hence the step from Te's 52 to Xe's 54.
                Case "Xe"
                    intAzt = 54
                    dblMn = 131.3
                Case "Cs"
                    intAzt = 55
                    dblMn = 132.9
                Case "Ba"
                    intAzt = 56
                    dblMn = 137.3
                Case "La"
                    intAzt = 57
                    dblMn = 138.9
                Case "Ce"
                    intAzt = 58
                    dblMn = 140.1
                Case "Pr"
                    intAzt = 59
                    dblMn = 140.9
                Case "Nd"
                    intAzt = 60
                    dblMn = 144.2
                Case "Pm"
                    intAzt = 61
                    dblMn = 145.0
                Case "Sm"
                    intAzt = 62
                    dblMn = 150.4
                Case "Eu"
                    intAzt = 63
                    dblMn = 151.96
                Case "Gd"
                    intAzt = 64
                    dblMn = 157.3
                Case "Tb"
                    intAzt = 65
                    dblMn = 158.9
                Case "Dy"
                    intAzt = 66
                    dblMn = 162.5
                Case "Ho"
                    intAzt = 67
                    dblMn = 164.9
                Case "Er"
                    intAzt = 68
                    dblMn = 167.3
                Case "Tm"
                    intAzt = 69
                    dblMn = 168.9
                Case "Yb"
                    intAzt = 70
                    dblMn = 173.04
                Case "Lu"
                    intAzt = 71
                    dblMn = 174.67

                Case "Hf"
                    intAzt = 72
                    dblMn = 178.5
                Case "Ta"
                    intAzt = 73
                    dblMn = 180.9

                ' W (74) sits in the one-letter table, hence the step from Ta's 73 to Re's 75.
                Case "Re"
                    intAzt = 75
                    dblMn = 186.2
                Case "Os"
                    intAzt = 76
                    dblMn = 190.2
                Case "Ir"
                    intAzt = 77
                    dblMn = 192.2
                Case "Pt"
                    intAzt = 78
                    dblMn = 195.1
                Case "Au"
                    intAzt = 79
                    dblMn = 197.0
                Case "Hg"
                    intAzt = 80
                    dblMn = 200.6
                Case "Tl"
                    intAzt = 81
                    dblMn = 204.4
                Case "Pb"
                    intAzt = 82
                    dblMn = 207.2
                Case "Bi"
                    intAzt = 83
                    dblMn = 209.4
                Case "Po"
                    intAzt = 84
                    dblMn = 210.0
                Case "At"
                    intAzt = 85
                    dblMn = 210.0
                Case "Rn"
                    intAzt = 86
                    dblMn = 222.0
                Case "Fr"
                    intAzt = 87
                    dblMn = 223.0
                Case "Ra"
                    intAzt = 88
                    dblMn = 226.0
                ' Ac sets only the atomic number, so the weight stays 0 after the message. A
                ' caller dividing by the returned weight gets no finite result.
                Case "Ac"
                    intAzt = 89
                    MsgBox("Ac is not supported", MsgBoxStyle.Exclamation)
                ' Th and Pa still receive both values, but their atomic numbers exceed 83. The
                ' edge and Victreen routines therefore reject them with a message.
                Case "Th"
                    intAzt = 90
                    dblMn = 232.0
                Case "Pa"
                    intAzt = 91
                    dblMn = 231.0

                ' -10 in both outputs marks an unknown two-letter symbol, as distinct from the 0
                ' left for other unmatched input.
                Case Else
                    intAzt = -10
                    ' If -10 is passed on within this module, it lands in myu_d_myu's Z < 20
                    ' branch and in VictreenFunc's Z < 4 branch. Neither routine treats it as a
                    ' separate error code.
                    dblMn = -10.0
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns the absorption-edge energy in keV, plus two coefficients, for atomic number intAzt.
    ''' intkl is both input and output: for Z = 50 to 83 a positive intkl selects the K edge and
    ''' anything else selects the L edge. Each coefficient is a mantissa with a separate
    ''' power-of-ten exponent: myu_max with intmp_max, d_myu with intdp_myu.
    ''' </summary>
    Sub myu_d_myu(ByVal intAzt As Integer, ByRef intkl As Integer, ByRef Energy As Double, ByRef myu_max As Double, ByRef intmp_max As Integer, ByRef d_myu As Double, ByRef intdp_myu As Integer)
        'in order to use this in Xray_Intensity_calculation   This Subroutine content is from PINT42_Photon_In_Target_1994ver1_01_Rev2. Sep 29, 1994.
        'dblEng = Energy ,  max_myu = myu_max, max_myu_pl = intmp_max, d_myu = d_myu,d_myu_pl = intdp_myu
        'max_myu_pl = intmp_max, d_myu_pl = intdp_myu
        Select Case intAzt
            ' All outputs except intkl are zeroed, and intkl keeps the caller's value.
            Case Is < 20
                ' These zeros overwrite whatever the caller held. The Z > 83 branch, by contrast,
                ' assigns nothing. An Energy of 0 after return is therefore the way to detect this
                ' case.
                Energy = 0.0#
                myu_max = 0.0#
                intmp_max = 0
                d_myu = 0.0#
                intdp_myu = 0
                MsgBox("too light element", MsgBoxStyle.Exclamation)
            ' For example, Ca's myu_max is 7.02 with exponent -20, which is 7.02E-20.
            Case 20 'Ca Azt = 20 Atom Weight = 40.08
                ' Up to Z = 49 only one edge is tabulated, and intkl is set to 10 whatever the
                ' caller passed. A request for an L edge here still returns K values, and a caller
                ' that passed 0 or less sees 10 come back.
                intkl = 10
                ' Energy is in keV. Dividing 12398.52 by it in eV gives the wavelength in angstrom
                ' that VictreenFunc compares against. For Z = 20, however, VictreenFunc applies
                ' one pair at every wavelength.
                Energy = 4.038
                myu_max = 7.02
                intmp_max = -20
                d_myu = 6.28
                intdp_myu = -20
            Case 21 'Sc Azt = 21 Atom Weight = 44.96
                intkl = 10
                ' Sc's 4.4886 keV gives 12398.52 / 4488.6 = 2.7622 angstrom. This matches the
                ' 2.762 threshold VictreenFunc uses for Z = 21, so the two tables place the edge
                ' at the same point.
                Energy = 4.4886
                myu_max = 6.27
                intmp_max = -20
                d_myu = 5.59
                intdp_myu = -20
            Case 22 'Ti Azt = 22 Atom Weight = 47.9
                intkl = 10
                Energy = 4.9643
                myu_max = 5.64
                intmp_max = -20
                d_myu = 5.02
                intdp_myu = -20
            Case 23 'V Azt = 23 Atom Weight = 50.9
                intkl = 10
                Energy = 5.4637
                myu_max = 5.11
                intmp_max = -20
                d_myu = 4.53
                intdp_myu = -20
            Case 24 'Cr Azt = 24 Atom Weight = 52
                intkl = 10
                Energy = 5.9886
                myu_max = 4.64
                intmp_max = -20
                d_myu = 4.11
                intdp_myu = -20
            Case 25 'Mn Azt = 25 Atom Weight = 54.9
                intkl = 10
                Energy = 6.5374
                myu_max = 4.24
                intmp_max = -20
                d_myu = 3.74
                intdp_myu = -20
            Case 26 'Fe Azt = 26 Atom Weight = 55.8
                intkl = 10
                Energy = 7.1109
                myu_max = 3.89
                intmp_max = -20
                d_myu = 3.43
                intdp_myu = -20
            Case 27 'Co Azt = 27 Atom Weight = 58.9
                intkl = 10
                Energy = 7.7093
                myu_max = 3.57
                intmp_max = -20
                d_myu = 3.14
                intdp_myu = -20
            Case 28 'Ni Azt = 28 Atom Weight = 58.7
                intkl = 10
                Energy = 8.3314
                myu_max = 3.29
                intmp_max = -20
                d_myu = 2.89
                intdp_myu = -20
            Case 28 'Ni Azt = 28 Atom Weight = 58.7
                intkl = 10
                Energy = 8.3314
                myu_max = 3.29
                intmp_max = -20
                d_myu = 2.89
                intdp_myu = -20
            Case 29 'Cu Azt = 29 Atom Weight = 63.5
                intkl = 10
                ' Cu's 8.98 keV corresponds to 12398.52 / 8980 = 1.3807 angstrom, against
                ' VictreenFunc's 1.3806 threshold for Z = 29.
                Energy = 8.98
                myu_max = 3.04
                intmp_max = -20
                d_myu = 2.66
                intdp_myu = -20
            Case 30 'Zn Azt = 30 Atom Weight = 65.4
                intkl = 10
                Energy = 9.661
                myu_max = 2.82
                intmp_max = -20
                d_myu = 2.47
                intdp_myu = -20
            Case 31 'Ga Azt = 31 Atom Weight = 69.7
                intkl = 10
                Energy = 10.3677
                myu_max = 2.63
                intmp_max = -20
                d_myu = 2.3
                intdp_myu = -20
            Case 32 'Ge Azt = 32 Atom Weight = 72.6
                intkl = 10
                Energy = 11.1032
                myu_max = 2.45
                intmp_max = -20
                d_myu = 2.13
                intdp_myu = -20
            Case 33 'As Azt = 33 Atom Weight = 74.9
                intkl = 10
                Energy = 11.8638
                myu_max = 2.28
                intmp_max = -20
                d_myu = 1.985
                intdp_myu = -20
            Case 34 'Se Azt = 34 Atom Weight = 79
                intkl = 10
                Energy = 12.654
                myu_max = 2.13
                intmp_max = -20
                d_myu = 1.852
                intdp_myu = -20
            Case 35 'Br Azt = 35 Atom Weight = 79.9
                intkl = 10
                Energy = 13.4698
                myu_max = 1.99
                intmp_max = -20
                d_myu = 1.723
                intdp_myu = -20
            Case 36 'Kr Azt = 36 Atom Weight = 83.8
                intkl = 10
                ' Kr's 14.3239 keV is also the Emk_endL constant of the krypton I0gas2 table. Its
                ' wavelength, 0.86558 angstrom, sits next to the 0.86552 threshold used by
                ' VictreenFunc and LinearAbsCoef_IPC.
                Energy = 14.3239
                myu_max = 1.86
                intmp_max = -20
                d_myu = 1.611
                intdp_myu = -20
            Case 37 'Rb Azt = 37 Atom Weight = 85.4
                intkl = 10
                Energy = 15.2018
                myu_max = 1.74
                intmp_max = -20
                d_myu = 1.503
                intdp_myu = -20
            Case 38 'Sr Azt = 38 Atom Weight = 87.6
                intkl = 10
                Energy = 16.1065
                myu_max = 1.64
                intmp_max = -20
                d_myu = 1.411
                intdp_myu = -20
            Case 39 'Y Azt = 39 Atom Weight = 88.9
                intkl = 10
                Energy = 17.0377
                myu_max = 1.54
                intmp_max = -20
                d_myu = 1.322
                intdp_myu = -20
            Case 40 'Zr Azt = 40 Atom Weight = 91.2
                intkl = 10
                Energy = 17.9981
                myu_max = 1.45
                intmp_max = -20
                d_myu = 1.242
                intdp_myu = -20
            Case 41 'Nb Azt = 41 Atom Weight = 92.9
                intkl = 10
                Energy = 18.9862
                myu_max = 1.37
                intmp_max = -20
                d_myu = 1.17
                intdp_myu = -20
            Case 42 'Mo Azt = 42 Atom Weight = 95.9
                intkl = 10
                Energy = 20.0033
                myu_max = 1.29
                intmp_max = -20
                d_myu = 1.1
                intdp_myu = -20
            Case 43 'Tc Azt = 43 Atom Weight = 99
                intkl = 10
                Energy = 21.0465
                myu_max = 1.22
                intmp_max = -20
                d_myu = 1.38
                intdp_myu = -20
            Case 44 'Ru Azt = 44 Atom Weight = 101.1
                intkl = 10
                Energy = 22.1185
                myu_max = 1.16
                intmp_max = -20
                ' d_myu's mantissa passes below 1 here, three elements before myu_max does at Ag.
                ' The two exponents therefore differ from Ru to Pd: for Ru, 1.16E-20 against
                ' 9.85E-21.
                d_myu = 9.85
                intdp_myu = -21
            Case 45 'Rh Azt = 45 Atom Weight = 102.9
                intkl = 10
                Energy = 23.2187
                myu_max = 1.1
                intmp_max = -20
                d_myu = 9.32
                intdp_myu = -21
            Case 46 'Pd Azt = 46 Atom Weight = 106.4
                intkl = 10
                Energy = 24.3473
                myu_max = 1.05
                intmp_max = -20
                d_myu = 8.89
                intdp_myu = -21
            ' The mantissa stays at 1 or above, so the exponent drops by one where the value would
            ' fall below 1. Pd gives 1.05E-20 and Ag gives 9.95E-21.
            Case 47 'Ag Azt = 47 Atom Weight = 107.9
                intkl = 10
                Energy = 25.5153
                myu_max = 9.95
                intmp_max = -21
                d_myu = 8.4
                intdp_myu = -21
            Case 48 'Cd Azt = 48 Atom Weight = 112.4
                intkl = 10
                Energy = 26.715
                myu_max = 9.45
                intmp_max = -21
                d_myu = 7.96
                intdp_myu = -21
            Case 49 'In Azt = 49 Atom Weight = 114.8
                intkl = 10
                Energy = 27.9409
                myu_max = 8.99
                intmp_max = -21
                d_myu = 7.56
                intdp_myu = -21
            Case 50 'Sn Azt = 50 Atom Weight = 118.7
                ' Sn and Sb reset intkl to 10 in the K branch. From Te on, the K branch leaves
                ' intkl as passed, and the L branch never changes it.
                If intkl > 0 Then
                    intkl = 10
                    Energy = 29.1936
                    myu_max = 8.57
                    intmp_max = -21
                    d_myu = 7.19
                    intdp_myu = -21
                Else
                    ' The L branch returns the lowest-energy L edge. 12398.52 / 3928.6 eV = 3.156
                    ' angstrom, which is the last threshold VictreenFunc tests for Z = 50. Beyond
                    ' it VictreenFunc uses its lowest-energy pair.
                    Energy = 3.9286
                    myu_max = 1.97
                    ' L-side coefficients carry exponent -19. Sn's L myu_max of 1.97E-19 is
                    ' therefore about 23 times its K value of 8.57E-21.
                    intmp_max = -19
                    d_myu = 1.39
                    intdp_myu = -19
                End If
            Case 51 'Sb Azt = 51 Atom Weight = 121.8
                ' A zero or negative intkl selects L. An uninitialised Integer, 0, thus gets the L
                ' edge from Z = 50 up. Below 50 the same 0 is replaced by 10 and gets the K edge.
                If intkl > 0 Then
                    intkl = 10
                    Energy = 30.485
                    myu_max = 8.17
                    intmp_max = -21
                    d_myu = 6.84
                    intdp_myu = -21
                Else
                    Energy = 4.1321
                    myu_max = 1.87
                    intmp_max = -19
                    d_myu = 1.31
                    intdp_myu = -19
                End If
            Case 52 'Te Azt = 52 Atom Weight = 127.6
                ' From here on, intkl is only read. A positive value such as 1 comes back
                ' unchanged, so intkl = 10 cannot serve as a K marker for Z of 52 or more; the
                ' test intkl > 0 can.
                If intkl > 0 Then
                    Energy = 31.81
                    myu_max = 7.79
                    intmp_max = -21
                    d_myu = 6.51
                    intdp_myu = -21
                Else
                    Energy = 4.3417
                    myu_max = 1.77
                    intmp_max = -19
                    d_myu = 1.236
                    intdp_myu = -19
                End If
            Case 53 'I Azt = 53 Atom Weight = 126.9
                If intkl > 0 Then
                    Energy = 33.1656
                    myu_max = 7.45
                    intmp_max = -21
                    d_myu = 6.22
                    intdp_myu = -21
                Else
                    Energy = 4.5586
                    myu_max = 1.68
                    intmp_max = -19
                    d_myu = 1.17
                    intdp_myu = -19
                End If
            Case 54 'Xe Azt = 54 Atom Weight = 131.3
                ' Xe lies between I and Cs: the mean of their values.
                If intkl > 0 Then
                    Energy = 34.5916
                    myu_max = 7.13
                    intmp_max = -21
                    d_myu = 5.935
                    intdp_myu = -21
                Else
                    Energy = 4.7819
                    myu_max = 1.6
                    intmp_max = -19
                    d_myu = 1.105
                    intdp_myu = -19
                End If
            Case 55 'Cs Azt = 55 Atom Weight = 132.9
                If intkl > 0 Then
                    Energy = 35.9863
                    myu_max = 6.81
                    intmp_max = -21
                    d_myu = 5.65
                    intdp_myu = -21
                Else
                    Energy = 5.0112
                    myu_max = 1.52
                    intmp_max = -19
                    d_myu = 1.04
                    intdp_myu = -19
                End If
            Case 56 ' Ba Azt = 56 Atom Weight = 137.3
                If intkl > 0 Then
                    Energy = 37.4506
                    myu_max = 6.53
                    intmp_max = -21
                    d_myu = 5.41
                    intdp_myu = -21
                Else
                    Energy = 5.2468
                    myu_max = 1.44
                    intmp_max = -19
                    ' In the L branch, d_myu falls below 1E-19 first at Ba. d_myu therefore
                    ' switches to exponent -20 (9.78E-20), while myu_max keeps -19 until Tb.
                    d_myu = 9.78
                    intdp_myu = -20
                End If
            Case 57 'La Azt = 57 Atom Weight = 138.9
                If intkl > 0 Then
                    Energy = 38.9324
                    myu_max = 6.26
                    intmp_max = -21
                    d_myu = 5.18
                    intdp_myu = -21
                Else
                    Energy = 5.4833
                    myu_max = 1.35
                    intmp_max = -19
                    d_myu = 9.05
                    intdp_myu = -20
                End If
            Case 58 'Ce Azt = 58 Atom Weight = 140.1
                If intkl > 0 Then
                    Energy = 40.4517
                    myu_max = 6.0
                    intmp_max = -21
                    d_myu = 4.95
                    intdp_myu = -21
                Else
                    Energy = 5.7237
                    myu_max = 1.31
                    intmp_max = -19
                    d_myu = 8.81
                    intdp_myu = -20
                End If
            Case 59 'Pr Azt = 59 Atom Weight = 140.9
                If intkl > 0 Then
                    Energy = 42.0003
                    myu_max = 5.76
                    intmp_max = -21
                    d_myu = 4.74
                    intdp_myu = -21
                Else
                    Energy = 5.963
                    myu_max = 1.26
                    intmp_max = -19
                    d_myu = 8.45
                    intdp_myu = -20
                End If
            Case 60 'Nd Azt = 60 Atom Weight = 144.2
                If intkl > 0 Then
                    Energy = 43.5723
                    myu_max = 5.53
                    intmp_max = -21
                    d_myu = 4.54
                    intdp_myu = -21
                Else
                    Energy = 6.2091
                    myu_max = 1.2
                    intmp_max = -19
                    d_myu = 7.99
                    intdp_myu = -20
                End If
            Case 61 'Pm Azt = 61 Atom Weight = 145
                If intkl > 0 Then
                    Energy = 45.1957
                    myu_max = 5.31
                    intmp_max = -21
                    d_myu = 4.35
                    intdp_myu = -21
                Else
                    Energy = 6.4601
                    myu_max = 1.15
                    intmp_max = -19
                    d_myu = 7.63
                    intdp_myu = -20
                End If
            Case 62 'Sm Azt = 62 Atom Weight = 150.4
                If intkl > 0 Then
                    Energy = 46.8472
                    myu_max = 5.11
                    intmp_max = -21
                    d_myu = 4.18
                    intdp_myu = -21
                Else
                    Energy = 6.717
                    myu_max = 1.11
                    intmp_max = -19
                    d_myu = 7.35
                    intdp_myu = -20
                End If
            Case 63 'Eu Azt = 63 Atom Weight = 152
                If intkl > 0 Then
                    Energy = 48.5174
                    myu_max = 4.92
                    intmp_max = -21
                    d_myu = 4.02
                    intdp_myu = -21
                Else
                    Energy = 6.9803
                    myu_max = 1.07
                    intmp_max = -19
                    d_myu = 7.08
                    intdp_myu = -20
                End If
            Case 64 'Gd Azt = 64 Atom Weight = 157.3
                If intkl > 0 Then
                    Energy = 50.2315
                    myu_max = 4.73
                    intmp_max = -21
                    d_myu = 3.85
                    intdp_myu = -21
                Else
                    Energy = 7.2429
                    myu_max = 1.02
                    intmp_max = -19
                    d_myu = 6.69
                    intdp_myu = -20
                End If
            Case 65 'Tb Azt = 65 Atom Weight = 158.9
                If intkl > 0 Then
                    Energy = 52.0013
                    myu_max = 4.56
                    intmp_max = -21
                    d_myu = 3.71
                    intdp_myu = -21
                Else
                    Energy = 7.5151
                    ' Tb is where the L myu_max crosses 1E-19: Gd gives 1.02E-19 and Tb gives
                    ' 9.88E-20. This follows the same mantissa-above-1 rule as the K values.
                    myu_max = 9.88
                    intmp_max = -20
                    d_myu = 6.47
                    intdp_myu = -20
                End If
            Case 66 'Dy Azt = 66 Atom Weight = 162.5
                If intkl > 0 Then
                    Energy = 53.7905
                    myu_max = 4.39
                    intmp_max = -21
                    d_myu = 3.56
                    intdp_myu = -21
                Else
                    Energy = 7.7894
                    myu_max = 9.51
                    intmp_max = -20
                    d_myu = 6.21
                    intdp_myu = -20
                End If
            Case 67 'Ho Azt = 67 Atom Weight = 164.9
                If intkl > 0 Then
                    Energy = 55.6172
                    myu_max = 4.23
                    intmp_max = -21
                    d_myu = 3.42
                    intdp_myu = -21
                Else
                    Energy = 8.0672
                    myu_max = 9.18
                    intmp_max = -20
                    d_myu = 5.98
                    intdp_myu = -20
                End If
            Case 68 'Er Azt = 68 Atom Weight = 167.3
                If intkl > 0 Then
                    Energy = 57.4843
                    myu_max = 4.08
                    intmp_max = -21
                    d_myu = 3.29
                    intdp_myu = -21
                Else
                    Energy = 8.357
                    myu_max = 8.85
                    intmp_max = -20
                    d_myu = 5.75
                    intdp_myu = -20
                End If
            Case 69 'Tm Azt = 69 Atom Weight = 168.9
                If intkl > 0 Then
                    Energy = 59.3757
                    myu_max = 3.94
                    intmp_max = -21
                    d_myu = 3.17
                    intdp_myu = -21
                Else
                    Energy = 8.6491
                    myu_max = 8.56
                    intmp_max = -20
                    d_myu = 5.55
                    intdp_myu = -20
                End If
            Case 70 'Yb Azt = 70 Atom Weight = 173.04
                If intkl > 0 Then
                    Energy = 61.3016
                    myu_max = 3.8
                    intmp_max = -21
                    d_myu = 3.05
                    intdp_myu = -21
                Else
                    Energy = 8.9436
                    myu_max = 8.25
                    intmp_max = -20
                    d_myu = 5.32
                    intdp_myu = -20
                End If
            Case 71 'Lu Azt = 71 Atom Weight = 174.67
                If intkl > 0 Then
                    Energy = 63.3017
                    myu_max = 3.67
                    intmp_max = -21
                    d_myu = 2.94
                    intdp_myu = -21
                Else
                    Energy = 9.2485
                    myu_max = 7.98
                    intmp_max = -20
                    d_myu = 5.14
                    intdp_myu = -20
                End If
            Case 72 'Hf Azt = 72 Atom Weight = 178.5
                If intkl > 0 Then
                    Energy = 65.3126
                    myu_max = 3.54
                    intmp_max = -21
                    d_myu = 2.83
                    intdp_myu = -21
                Else
                    Energy = 9.5572
                    myu_max = 7.7
                    intmp_max = -20
                    d_myu = 4.94
                    intdp_myu = -20
                End If
            Case 73 'Ta Azt = 73 Atom Weight = 180.9
                If intkl > 0 Then
                    Energy = 67.4005
                    myu_max = 3.42
                    intmp_max = -21
                    d_myu = 2.73
                    intdp_myu = -21
                Else
                    Energy = 9.8762
                    myu_max = 7.44
                    intmp_max = -20
                    d_myu = 4.76
                    intdp_myu = -20
                End If
            Case 74 'W Azt = 74 Atom Weight = 183.8
                If intkl > 0 Then
                    ' W's K edge is 12398.52 / 69505.2 eV = 0.17838 angstrom, and its L value is
                    ' 12398.52 / 10199.6 eV = 1.2156 angstrom. These match the first and last
                    ' thresholds VictreenFunc uses for Z = 74, 0.17837 and 1.2155.
                    Energy = 69.5052
                    myu_max = 3.3
                    intmp_max = -21
                    d_myu = 2.62
                    intdp_myu = -21
                Else
                    Energy = 10.1996
                    myu_max = 7.19
                    intmp_max = -20
                    d_myu = 4.58
                    intdp_myu = -20
                End If
            Case 75 'Re Azt = 75 Atom Weight = 186.2
                ' Re lies between W and Os: the mean of their values.
                If intkl > 0 Then
                    Energy = 71.6544
                    myu_max = 3.195
                    intmp_max = -21
                    d_myu = 2.53
                    intdp_myu = -21
                Else
                    Energy = 10.5306
                    myu_max = 6.88
                    intmp_max = -20
                    d_myu = 4.34
                    intdp_myu = -20
                End If
            Case 76 'Os Azt = 76 Atom Weight = 190.2
                If intkl > 0 Then
                    Energy = 73.8526
                    myu_max = 3.09
                    intmp_max = -21
                    d_myu = 2.44
                    intdp_myu = -21
                Else
                    Energy = 10.8675
                    myu_max = 6.57
                    intmp_max = -20
                    d_myu = 4.1
                    intdp_myu = -20
                End If
            Case 77 'Ir Azt = 77 Atom Weight = 192.2
                If intkl > 0 Then
                    Energy = 76.0965
                    myu_max = 2.98
                    intmp_max = -21
                    d_myu = 2.35
                    intdp_myu = -21
                Else
                    Energy = 11.2115
                    myu_max = 6.36
                    intmp_max = -20
                    d_myu = 3.95
                    intdp_myu = -20
                End If
            Case 78 'Pt Azt = 78 Atom Weight = 195.1
                If intkl > 0 Then
                    Energy = 78.3768
                    myu_max = 2.88
                    intmp_max = -21
                    d_myu = 2.26
                    intdp_myu = -21
                Else
                    Energy = 11.5617
                    myu_max = 6.17
                    intmp_max = -20
                    d_myu = 3.82
                    intdp_myu = -20
                End If
            Case 79 'Au Azt = 79 Atom Weight = 197.0
                If intkl > 0 Then
                    Energy = 80.7191
                    myu_max = 2.79
                    intmp_max = -21
                    d_myu = 2.19
                    intdp_myu = -21
                Else
                    Energy = 11.9208
                    myu_max = 5.99
                    intmp_max = -20
                    d_myu = 3.7
                    intdp_myu = -20
                End If
            Case 80 'Hg Azt = 80 Atom Weight = 200.6
                If intkl > 0 Then
                    Energy = 83.1052
                    myu_max = 2.7
                    intmp_max = -21
                    d_myu = 2.11
                    intdp_myu = -21
                Else
                    Energy = 12.2858
                    myu_max = 5.8
                    intmp_max = -20
                    d_myu = 3.57
                    intdp_myu = -20
                End If
            Case 81 'Tl Azt = 81 Atom Weight = 204.4
                If intkl > 0 Then
                    Energy = 85.5305
                    myu_max = 2.61
                    intmp_max = -21
                    d_myu = 2.03
                    intdp_myu = -21
                Else
                    Energy = 12.6597
                    myu_max = 5.61
                    intmp_max = -20
                    d_myu = 3.44
                    intdp_myu = -20
                End If
            Case 82 'Pb Azt = 82 Atom Weight = 207.2
                If intkl > 0 Then
                    ' Pb's K edge at 88.0014 keV is 0.14089 angstrom, next to VictreenFunc's
                    ' 0.14088 threshold for Z = 82.
                    Energy = 88.0014
                    myu_max = 2.53
                    intmp_max = -21
                    d_myu = 1.96
                    intdp_myu = -21
                Else
                    Energy = 13.0401
                    myu_max = 5.44
                    intmp_max = -20
                    d_myu = 3.32
                    intdp_myu = -20
                End If
            Case 83 'Bi Azt = 83 Atom Weight = 209.4 *
                If intkl > 0 Then
                    ' Bi, Z = 83, is the last tabulated element. name_Z can return values up to
                    ' 92, and any of those above 83 reach the branch below.
                    Energy = 90.5334
                    myu_max = 2.45
                    intmp_max = -21
                    d_myu = 1.9
                    intdp_myu = -21
                Else
                    Energy = 13.4261
                    myu_max = 5.28
                    intmp_max = -20
                    d_myu = 3.21
                    intdp_myu = -20
                End If
            ' Nothing is assigned here, so every ByRef output keeps the value it had on entry.
            Case Else
                ' A caller that reuses its variables across elements will, after this message,
                ' still hold the previous element's edge and coefficients. Energy therefore cannot
                ' detect this case the way it detects Z < 20.
                MsgBox("heavy elements (Z>83) are not supported", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    ''' <summary>
    ''' Returns (Ap + Bp * rmd) * rmd^3 for atomic number intAz. rmd is a wavelength in angstrom:
    ''' callers pass 12398.52 / energy in eV. Callers multiply the result by Avogadro's number over
    ''' the atomic weight to get cm^2/g, so it is used as a per-atom cross-section in cm^2.
    ''' </summary>
    Function VictreenFunc(ByVal intAz As Integer, ByVal rmd As Double) As Double
        'rmd = dblElementalEnegy
        Dim Ap_atomic, Ap_molecule As Double
        Dim Bp_atomic, Bp_molecule As Double
        Dim dblVicreenFunc As Double
        'Bp 3乗の項　Ap 4乗の項
        Select Case intAz
            ' This range also catches 0 and the negative codes name_Z returns for unknown symbols.
            ' Such input therefore gets the light-element coefficients rather than an error.
            Case Is < 4
                ' At rmd = 1.239852 (10 keV) this pair gives Ap + Bp * rmd = 1.69269E-24 -
                ' 2.9533E-25 = 1.3974E-24. The sum, and so the result, turns negative once rmd
                ' exceeds 1.69269 / 0.238192 = 7.106 angstrom, about 1.74 keV.
                Ap_atomic = 1.69269 * 10 ^ -24
                Bp_atomic = -2.38192 * 10 ^ -25
            Case 4
                Ap_atomic = 4.14257 * 10 ^ -24
                Bp_atomic = -1.01165 * 10 ^ -25
            Case 5
                Ap_atomic = 9.98235 * 10 ^ -24
                ' From B to O the Bp term is positive, so the rmd^4 part raises the value. From F
                ' onward it is negative and lowers the value.
                Bp_atomic = 2.13754 * 10 ^ -25
            Case 6
                Ap_atomic = 2.191776 * 10 ^ -23
                Bp_atomic = 5.910529 * 10 ^ -25
            Case 7
                Ap_atomic = 4.3358488 * 10 ^ -23
                Bp_atomic = 7.6696657 * 10 ^ -25
            Case 8
                Ap_atomic = 7.8152397 * 10 ^ -23
                Bp_atomic = 3.7049987 * 10 ^ -25
            Case 9
                Ap_atomic = 1.3092655 * 10 ^ -22
                ' 0 - x here is just the negative of x. Because ^ binds tighter than *, 1.0301076
                ' * 10 ^ -24 is formed first and then subtracted from 0. The result equals
                ' -1.0301076 * 10 ^ -24.
                Bp_atomic = 0 - 1.0301076 * 10 ^ -24
            Case 10
                Ap_atomic = 2.0693585 * 10 ^ -22
                Bp_atomic = 0 - 3.9436801 * 10 ^ -24
            Case 11
                Ap_atomic = 3.1224315 * 10 ^ -22
                Bp_atomic = 0 - 9.4181534 * 10 ^ -24
            Case 12
                Ap_atomic = 4.5554087 * 10 ^ -22
                Bp_atomic = 0 - 1.9815662 * 10 ^ -23
            Case 13
                Ap_atomic = 6.4243361 * 10 ^ -22
                Bp_atomic = 0 - 3.5592047 * 10 ^ -23
            Case 14
                Ap_atomic = 8.7604945 * 10 ^ -22
                Bp_atomic = 0 - 5.7266213 * 10 ^ -23
            Case 15
                Ap_atomic = 1.1637462 * 10 ^ -21
                Bp_atomic = 0 - 8.5710292 * 10 ^ -23
            Case 16
                Ap_atomic = 1.5225493 * 10 ^ -21
                Bp_atomic = 0 - 1.2839854 * 10 ^ -22
            Case 17
                Ap_atomic = 1.9505041 * 10 ^ -21
                Bp_atomic = 0 - 1.8305708 * 10 ^ -22
            Case 18
                Ap_atomic = 2.4523591 * 10 ^ -21
                Bp_atomic = 0 - 2.4948188 * 10 ^ -22
            Case 19
                Ap_atomic = 3.0331289 * 10 ^ -21
                Bp_atomic = 0 - 3.3150934 * 10 ^ -22
            Case 20
                Ap_atomic = 3.7024235 * 10 ^ -21
                ' Up to Z = 20, a single pair covers every wavelength and rmd is never tested
                ' against an edge.
                Bp_atomic = 0 - 4.3257995 * 10 ^ -22
            ' From Z = 21 the threshold is the K-edge wavelength in angstrom. Shorter wavelengths,
            ' meaning energies above the edge, use the larger coefficient pair. Fe's 1.74346
            ' matches 12398.52 / 7110.9 eV, the Fe edge energy in myu_d_myu.
            Case 21
                ' An rmd equal to the threshold fails the < test and takes the Else pair. The
                ' exact edge wavelength therefore counts as the low-energy side.
                If rmd < 2.762 Then
                    ' Across the edge, Sc's Ap grows about 11 times, from 3.97173E-22 to
                    ' 4.46783E-21. This gives the step in the result at 2.762 angstrom.
                    Ap_atomic = 4.46783 * 10 ^ -21
                    Bp_atomic = 0 - 5.5303 * 10 ^ -22
                Else
                    Ap_atomic = 3.97173 * 10 ^ -22
                    Bp_atomic = 0 - 2.6684 * 10 ^ -23
                End If
            Case 22
                If rmd < 2.49734 Then
                    Ap_atomic = 5.41623 * 10 ^ -21
                    Bp_atomic = 0 - 7.3815 * 10 ^ -22
                Else
                    Ap_atomic = 4.81953 * 10 ^ -22
                    Bp_atomic = 0 - 3.2086 * 10 ^ -23
                End If
            Case 23
                If rmd < 2.2691 Then
                    Ap_atomic = 6.51068 * 10 ^ -21
                    Bp_atomic = 0 - 9.7176 * 10 ^ -22
                Else
                    Ap_atomic = 5.8291 * 10 ^ -22
                    Bp_atomic = 0 - 3.9376 * 10 ^ -23
                End If
            Case 24
                If rmd < 2.0702 Then
                    Ap_atomic = 7.7789 * 10 ^ -21
                    Bp_atomic = 0 - 1.27104 * 10 ^ -21
                Else
                    Ap_atomic = 7.08779 * 10 ^ -22
                    Bp_atomic = 0 - 5.20328 * 10 ^ -23
                End If
            Case 25
                If rmd < 1.89643 Then
                    Ap_atomic = 9.1827 * 10 ^ -21
                    Bp_atomic = 0 - 1.62058 * 10 ^ -21
                Else
                    Ap_atomic = 8.46257 * 10 ^ -22
                    Bp_atomic = 0 - 6.437048 * 10 ^ -23
                End If
            Case 26
                If rmd < 1.74346 Then
                    Ap_atomic = 1.07925 * 10 ^ -20
                    Bp_atomic = 0 - 2.05725 * 10 ^ -21
                Else
                    ' Example for Fe at 6 keV: rmd = 2.06642 is above 1.74346, so this pair
                    ' applies. (1.00277E-21 - 7.88048E-23 * 2.06642) * 8.823805 = 7.4113E-21 per
                    ' atom. Times 6.02214E+23 / 55.85, that is 79.91 cm^2/g.
                    Ap_atomic = 1.00277 * 10 ^ -21
                    Bp_atomic = 0 - 7.88048 * 10 ^ -23
                End If
            Case 27
                If rmd < 1.60815 Then
                    Ap_atomic = 1.264295 * 10 ^ -20
                    Bp_atomic = 0 - 2.62242 * 10 ^ -21
                Else
                    Ap_atomic = 1.18225 * 10 ^ -21
                    Bp_atomic = 0 - 9.68461 * 10 ^ -23
                End If
            Case 28
                If rmd < 1.48807 Then
                    Ap_atomic = 1.47143 * 10 ^ -20
                    Bp_atomic = 0 - 3.30441 * 10 ^ -21
                Else
                    Ap_atomic = 1.37635 * 10 ^ -21
                    Bp_atomic = 0 - 1.13831 * 10 ^ -22
                End If
            Case 29
                If rmd < 1.3806 Then
                    ' Example for Cu at 10 keV: rmd = 1.239852 is below 1.3806, so this pair
                    ' applies. (1.69547E-20 - 4.05544E-21 * 1.239852) * 1.905941 = 2.2731E-20,
                    ' which Victreen splits into 2.2731 and -20.
                    Ap_atomic = 1.69547 * 10 ^ -20
                    Bp_atomic = 0 - 4.05544 * 10 ^ -21
                Else
                    Ap_atomic = 1.59827 * 10 ^ -21
                    Bp_atomic = 0 - 1.35313 * 10 ^ -22
                End If
            Case 30
                If rmd < 1.2834 Then
                    Ap_atomic = 1.95109 * 10 ^ -20
                    Bp_atomic = 0 - 5.00108 * 10 ^ -21
                Else
                    Ap_atomic = 1.84328 * 10 ^ -21
                    Bp_atomic = 0 - 1.58443 * 10 ^ -22
                End If
            Case 31
                If rmd < 1.1958 Then
                    Ap_atomic = 2.23238 * 10 ^ -20
                    Bp_atomic = 0 - 6.11246 * 10 ^ -21
                Else
                    Ap_atomic = 2.12224 * 10 ^ -21
                    Bp_atomic = 0 - 1.87819 * 10 ^ -22
                End If
            Case 32
                If rmd < 1.11658 Then
                    Ap_atomic = 2.5485 * 10 ^ -20
                    Bp_atomic = 0 - 7.46743 * 10 ^ -21
                Else
                    Ap_atomic = 2.43156 * 10 ^ -21
                    Bp_atomic = 0 - 2.21099 * 10 ^ -22
                End If
            Case 33
                If rmd < 1.045 Then
                    ' As's 1.045 matches 12398.52 / 11863.8 eV = 1.0451 angstrom, the As edge
                    ' listed in myu_d_myu.
                    Ap_atomic = 2.68609 * 10 ^ -20
                    Bp_atomic = 0 - 6.86666 * 10 ^ -21
                Else
                    Ap_atomic = 2.77411 * 10 ^ -21
                    Bp_atomic = 0 - 2.59418 * 10 ^ -22
                End If
            Case 34
                If rmd < 0.97974 Then
                    Ap_atomic = 3.28871 * 10 ^ -20
                    Bp_atomic = 0 - 1.10338 * 10 ^ -20
                Else
                    Ap_atomic = 3.15134 * 10 ^ -21
                    Bp_atomic = 0 - 3.01656 * 10 ^ -22
                End If
            Case 35
                If rmd < 0.9204 Then
                    Ap_atomic = 3.68764 * 10 ^ -20
                    Bp_atomic = 0 - 1.29467 * 10 ^ -20
                Else
                    Ap_atomic = 3.5558 * 10 ^ -21
                    Bp_atomic = 0 - 3.46405 * 10 ^ -22
                End If
            Case 36
                ' Kr's 0.86552 is the same constant LinearAbsCoef_IPC uses in its krypton branch.
                ' The Obvaren and IPC paths therefore switch at the same wavelength.
                If rmd < 0.86552 Then
                    Ap_atomic = 4.16671 * 10 ^ -20
                    Bp_atomic = 0 - 1.57049 * 10 ^ -20
                Else
                    Ap_atomic = 3.99902 * 10 ^ -21
                    Bp_atomic = 0 - 3.94352 * 10 ^ -22
                End If
            Case 37
                If rmd < 0.81554 Then
                    Ap_atomic = 4.68806 * 10 ^ -20
                    Bp_atomic = 0 - 1.89683 * 10 ^ -20
                Else
                    Ap_atomic = 4.48461 * 10 ^ -21
                    Bp_atomic = 0 - 4.51287 * 10 ^ -22
                End If
            Case 38
                If rmd < 0.76973 Then
                    Ap_atomic = 5.25231 * 10 ^ -20
                    Bp_atomic = 0 - 2.25132 * 10 ^ -20
                Else
                    Ap_atomic = 5.10161 * 10 ^ -21
                    Bp_atomic = 0 - 5.28278 * 10 ^ -22
                End If
            Case 39
                If rmd < 0.72766 Then
                    Ap_atomic = 5.86024 * 10 ^ -20
                    Bp_atomic = 0 - 2.6653 * 10 ^ -20
                Else
                    Ap_atomic = 5.69562 * 10 ^ -21
                    Bp_atomic = 0 - 6.01983 * 10 ^ -22
                End If
            Case 40
                If rmd < 0.68883 Then
                    ' Example for Zr at 20 keV: rmd = 0.619926 is below 0.68883. (6.52325E-20 -
                    ' 3.1481E-20 * 0.619926) * 0.238242 = 1.0892E-20 per atom.
                    Ap_atomic = 6.52325 * 10 ^ -20
                    Bp_atomic = 0 - 3.1481 * 10 ^ -20
                Else
                    Ap_atomic = 6.33565 * 10 ^ -21
                    Bp_atomic = 0 - 6.83151 * 10 ^ -22
                End If
            Case 41
                If rmd < 0.65298 Then
                    Ap_atomic = 7.20267 * 10 ^ -20
                    Bp_atomic = 0 - 3.61344 * 10 ^ -20
                Else
                    Ap_atomic = 7.052614 * 10 ^ -21
                    Bp_atomic = 0 - 7.823785 * 10 ^ -22
                End If
            Case 42
                If rmd < 0.61978 Then
                    Ap_atomic = 7.97081 * 10 ^ -20
                    Bp_atomic = 0 - 4.22181 * 10 ^ -20
                Else
                    Ap_atomic = 7.78686 * 10 ^ -21
                    Bp_atomic = 0 - 8.76724 * 10 ^ -22
                End If
            Case 43
                If rmd < 0.58906 Then
                    Ap_atomic = 8.83175 * 10 ^ -20
                    Bp_atomic = 0 - 4.98384 * 10 ^ -20
                Else
                    Ap_atomic = 8.61191 * 10 ^ -21
                    Bp_atomic = 0 - 9.99041 * 10 ^ -22
                End If
            Case 44
                If rmd < 0.56051 Then
                    Ap_atomic = 9.66221 * 10 ^ -20
                    Bp_atomic = 0 - 5.6173 * 10 ^ -20
                Else
                    Ap_atomic = 9.47857 * 10 ^ -21
                    Bp_atomic = 0 - 1.1197 * 10 ^ -21
                End If
            Case 45
                If rmd < 0.53395 Then
                    Ap_atomic = 1.06874 * 10 ^ -19
                    Bp_atomic = 0 - 6.66125 * 10 ^ -20
                Else
                    Ap_atomic = 1.04129 * 10 ^ -20
                    Bp_atomic = 0 - 1.25669 * 10 ^ -21
                End If
            Case 46
                If rmd < 0.5092 Then
                    Ap_atomic = 1.17056 * 10 ^ -19
                    Bp_atomic = 0 - 7.62995 * 10 ^ -20
                Else
                    Ap_atomic = 1.14142 * 10 ^ -20
                    Bp_atomic = 0 - 1.4045 * 10 ^ -21
                End If
            Case 47
                ' Select Case tests the ranges top-down, so the thresholds must stay in ascending
                ' order. After the K edge, the further thresholds sit at the L edges. For Cd,
                ' 3.0849 angstrom is about 4.02 keV and 3.3257 angstrom is about 3.73 keV.
                Select Case rmd
                    ' Ag's K threshold, 0.48589 angstrom, corresponds to 12398.52 / 0.48589 =
                    ' 25517 eV, about 25.5 keV.
                    Case Is < 0.48589
                        Ap_atomic = 1.282428 * 10 ^ -19
                        Bp_atomic = 0 - 8.795962 * 10 ^ -20
                    ' Ag splits once more, at 3.2564 angstrom (about 3.81 keV), giving three
                    ' ranges. Cd has four ranges, and In through Bi have five each.
                    Case Is < 3.2564
                        Ap_atomic = 1.20417 * 10 ^ -20
                        Bp_atomic = 0 - 1.38464 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.2469986 * 10 ^ -20
                        Bp_atomic = 0 - 1.563721 * 10 ^ -21
                End Select
            Case 48
                Select Case rmd
                    Case Is < 0.46407
                        Ap_atomic = 1.39949 * 10 ^ -19
                        Bp_atomic = 0 - 1.00144 * 10 ^ -19
                    Case Is < 3.0849
                        Ap_atomic = 1.33003 * 10 ^ -20
                        Bp_atomic = 0 - 1.60718 * 10 ^ -21
                    Case Is < 3.3257
                        Ap_atomic = 1.03377 * 10 ^ -20
                        Bp_atomic = 0 - 9.95837 * 10 ^ -22
                    Case Else
                        Ap_atomic = 8.34041 * 10 ^ -21
                        Bp_atomic = 0 - 9.69969 * 10 ^ -22
                End Select
            Case 49
                Select Case rmd
                    Case Is < 0.44371
                        Ap_atomic = 1.52573 * 10 ^ -19
                        Bp_atomic = 0 - 1.14073 * 10 ^ -19
                    ' For In the L thresholds are 2.926, 3.1473 and 3.3237 angstrom, about 4.24,
                    ' 3.94 and 3.73 keV. Each Case tests only an upper bound, because earlier
                    ' Cases have already taken the shorter wavelengths.
                    Case Is < 2.926
                        Ap_atomic = 1.46617 * 10 ^ -20
                        Bp_atomic = 0 - 1.86116 * 10 ^ -21
                    Case Is < 3.1473
                        Ap_atomic = 1.02049 * 10 ^ -20
                        Bp_atomic = 0 - 7.4668 * 10 ^ -22
                    Case Is < 3.3237
                        Ap_atomic = 5.81163 * 10 ^ -21
                        Bp_atomic = 0 - 5.1157 * 10 ^ -23
                    Case Else
                        Ap_atomic = 2.33185 * 10 ^ -21
                        Bp_atomic = 0 - 2.0452 * 10 ^ -22
                End Select
            Case 50
                Select Case rmd
                    Case Is < 0.42467
                        Ap_atomic = 1.66285 * 10 ^ -19
                        Bp_atomic = 0 - 1.30638 * 10 ^ -19
                    Case Is < 2.7769
                        Ap_atomic = 1.62578 * 10 ^ -20
                        Bp_atomic = 0 - 2.20843 * 10 ^ -21
                    Case Is < 2.9823
                        Ap_atomic = 1.05334 * 10 ^ -20
                        Bp_atomic = 0 - 6.15796 * 10 ^ -22
                    Case Is < 3.1557
                        Ap_atomic = 5.42049 * 10 ^ -21
                        ' Between the second and third L thresholds, Bp is positive for Sn through
                        ' Ba. In that range the rmd^4 term adds to the value instead of
                        ' subtracting from it.
                        Bp_atomic = 2.72488 * 10 ^ -22
                    Case Else
                        Ap_atomic = 2.62348 * 10 ^ -21
                        Bp_atomic = 0 - 2.45762 * 10 ^ -22
                End Select
            Case 51
                Select Case rmd
                    Case Is < 0.40668
                        Ap_atomic = 1.81375 * 10 ^ -19
                        Bp_atomic = 0 - 1.50044 * 10 ^ -19
                    Case Is < 2.6388
                        Ap_atomic = 1.78349 * 10 ^ -20
                        Bp_atomic = 0 - 2.53531 * 10 ^ -21
                    Case Is < 2.8294
                        Ap_atomic = 1.15609 * 10 ^ -20
                        Bp_atomic = 0 - 7.0293 * 10 ^ -22
                    Case Is < 3.0003
                        Ap_atomic = 5.31838 * 10 ^ -21
                        Bp_atomic = 5.38092 * 10 ^ -22
                    Case Else
                        Ap_atomic = 2.82394 * 10 ^ -21
                        Bp_atomic = 0 - 2.543 * 10 ^ -22
                End Select
            Case 52
                Select Case rmd
                    Case Is < 0.38974
                        Ap_atomic = 1.97166 * 10 ^ -19
                        Bp_atomic = 0 - 1.70955 * 10 ^ -19
                    Case Is < 2.5099
                        Ap_atomic = 1.95251 * 10 ^ -20
                        Bp_atomic = 0 - 2.90226 * 10 ^ -21
                    Case Is < 2.6879
                        Ap_atomic = 1.26294 * 10 ^ -20
                        Bp_atomic = 0 - 7.87523 * 10 ^ -22
                    Case Is < 2.8555
                        Ap_atomic = 6.290034 * 10 ^ -21
                        Bp_atomic = 4.55592 * 10 ^ -22
                    Case Else
                        Ap_atomic = 3.08368 * 10 ^ -21
                        Bp_atomic = 0 - 2.77077 * 10 ^ -22
                End Select
            Case 53
                Select Case rmd
                    Case Is < 0.37381
                        Ap_atomic = 2.13117 * 10 ^ -19
                        Bp_atomic = 0 - 1.91244 * 10 ^ -19
                    Case Is < 2.388
                        Ap_atomic = 2.13453 * 10 ^ -20
                        Bp_atomic = 0 - 3.313 * 10 ^ -21
                    Case Is < 2.5542
                        Ap_atomic = 1.42187 * 10 ^ -20
                        Bp_atomic = 0 - 1.05587 * 10 ^ -21
                    Case Is < 2.7196
                        Ap_atomic = 6.77116 * 10 ^ -21
                        Bp_atomic = 5.73376 * 10 ^ -22
                    Case Else
                        Ap_atomic = 3.51022 * 10 ^ -21
                        Bp_atomic = 0 - 3.55028 * 10 ^ -22
                End Select
            Case 54
                Select Case rmd
                    Case Is < 0.35843
                        Ap_atomic = 2.3185 * 10 ^ -19
                        Bp_atomic = 0 - 2.20335 * 10 ^ -19
                    Case Is < 2.2737
                        Ap_atomic = 2.33174 * 10 ^ -20
                        Bp_atomic = 0 - 3.77762 * 10 ^ -21
                    Case Is < 2.4292
                        Ap_atomic = 1.58299 * 10 ^ -20
                        Bp_atomic = 0 - 1.32364 * 10 ^ -21
                    Case Is < 2.5926
                        Ap_atomic = 7.99373 * 10 ^ -21
                        Bp_atomic = 4.30077 * 10 ^ -22
                    Case Else
                        Ap_atomic = 3.87898 * 10 ^ -21
                        Bp_atomic = 0 - 4.07125 * 10 ^ -22
                End Select
            Case 55
                Select Case rmd
                    Case Is < 0.34451
                        Ap_atomic = 2.49871 * 10 ^ -19
                        Bp_atomic = 0 - 2.44769 * 10 ^ -19
                    Case Is < 2.1673
                        Ap_atomic = 2.55255 * 10 ^ -20
                        Bp_atomic = 0 - 4.33393 * 10 ^ -21
                    Case Is < 2.3139
                        Ap_atomic = 1.64068 * 10 ^ -20
                        Bp_atomic = 0 - 1.09109 * 10 ^ -21
                    Case Is < 2.474
                        Ap_atomic = 9.61954 * 10 ^ -21
                        Bp_atomic = 1.451598 * 10 ^ -22
                    Case Else
                        Ap_atomic = 3.87898 * 10 ^ -21
                        Bp_atomic = 0 - 4.07125 * 10 ^ -22
                End Select
            Case 56
                Select Case rmd
                    Case Is < 0.33104
                        Ap_atomic = 2.695303 * 10 ^ -19
                        Bp_atomic = 0 - 2.743024 * 10 ^ -19
                    Case Is < 2.0678
                        Ap_atomic = 2.77543 * 10 ^ -20
                        Bp_atomic = 0 - 4.90532 * 10 ^ -21
                    Case Is < 2.2048
                        Ap_atomic = 1.84873 * 10 ^ -20
                        Bp_atomic = 0 - 1.53241 * 10 ^ -21
                    Case Is < 2.3629
                        Ap_atomic = 1.01112 * 10 ^ -20
                        Bp_atomic = 3.35854 * 10 ^ -22
                    Case Else
                        Ap_atomic = 3.87898 * 10 ^ -21
                        Bp_atomic = 0 - 4.07125 * 10 ^ -22
                End Select
            Case 57
                Select Case rmd
                    Case Is < 0.31844
                        Ap_atomic = 2.90724 * 10 ^ -19
                        Bp_atomic = 0 - 3.9056 * 10 ^ -19
                    Case Is < 1.978
                        Ap_atomic = 3.01672 * 10 ^ -20
                        Bp_atomic = 0 - 5.57454 * 10 ^ -21
                    Case Is < 2.1053
                        Ap_atomic = 2.07881 * 10 ^ -20
                        Bp_atomic = 0 - 2.0911 * 10 ^ -21
                    Case Is < 2.261
                        Ap_atomic = 1.45435 * 10 ^ -20
                        Bp_atomic = 0 - 1.28032 * 10 ^ -22
                    Case Else
                        Ap_atomic = 5.18881 * 10 ^ -21
                        Bp_atomic = 0 - 5.97102 * 10 ^ -22
                End Select
            Case 58
                Select Case rmd
                    Case Is < 0.30648
                        Ap_atomic = 3.11726 * 10 ^ -19
                        Bp_atomic = 0 - 3.40884 * 10 ^ -19
                    Case Is < 1.8934
                        Ap_atomic = 3.27087 * 10 ^ -20
                        Bp_atomic = 0 - 6.2681 * 10 ^ -21
                    Case Is < 2.0124
                        Ap_atomic = 2.29473 * 10 ^ -20
                        Bp_atomic = 0 - 2.54325 * 10 ^ -21
                    Case Is < 2.166
                        Ap_atomic = 1.30253 * 10 ^ -20
                        Bp_atomic = 0 - 8.56423 * 10 ^ -23
                    Case Else
                        Ap_atomic = 5.63012 * 10 ^ -21
                        Bp_atomic = 0 - 6.571603 * 10 ^ -22
                End Select
            Case 59
                Select Case rmd
                    Case Is < 0.29518
                        Ap_atomic = 3.33888 * 10 ^ -19
                        Bp_atomic = 0 - 3.75921 * 10 ^ -19
                    Case Is < 1.8141
                        Ap_atomic = 3.54697 * 10 ^ -20
                        Bp_atomic = 0 - 7.10403 * 10 ^ -21
                    Case Is < 1.9255
                        Ap_atomic = 2.48428 * 10 ^ -20
                        Bp_atomic = 0 - 2.86967 * 10 ^ -21
                    Case Is < 2.0791
                        Ap_atomic = 1.49709 * 10 ^ -20
                        Bp_atomic = 0 - 5.228901 * 10 ^ -22
                    Case Else
                        Ap_atomic = 6.09568 * 10 ^ -21
                        Bp_atomic = 0 - 7.24223 * 10 ^ -22
                End Select
            Case 60
                Select Case rmd
                    Case Is < 0.28453
                        Ap_atomic = 3.56016 * 10 ^ -19
                        Bp_atomic = 0 - 4.08085 * 10 ^ -19
                    Case Is < 1.739
                        Ap_atomic = 3.83102 * 10 ^ -20
                        Bp_atomic = 0 - 7.96861 * 10 ^ -21
                    Case Is < 1.844
                        Ap_atomic = 2.57243 * 10 ^ -20
                        Bp_atomic = 0 - 2.56872 * 10 ^ -21
                    Case Is < 1.9967
                        Ap_atomic = 1.63631 * 10 ^ -20
                        Bp_atomic = 0 - 6.83549 * 10 ^ -22
                    Case Else
                        Ap_atomic = 6.57748 * 10 ^ -21
                        Bp_atomic = 0 - 7.93685 * 10 ^ -22
                End Select
            Case 61
                Select Case rmd
                    Case Is < 0.27431
                        Ap_atomic = 0
                        ' Pm's K-side pair has Ap = 0, so above the edge the value is Bp * rmd^4
                        ' alone. At rmd = 0.2 that is 1.01537E-18 * 0.0016 = 1.6246E-21.
                        Bp_atomic = 1.01537 * 10 ^ -18
                    Case Is < 1.6674
                        Ap_atomic = 4.14382 * 10 ^ -20
                        Bp_atomic = 0 - 9 * 10 ^ -21
                    Case Is < 1.7676
                        Ap_atomic = 2.88024 * 10 ^ -20
                        Bp_atomic = 0 - 3.46554 * 10 ^ -21
                    Case Is < 1.9191
                        Ap_atomic = 1.83773 * 10 ^ -20
                        Bp_atomic = 0 - 1.1489978 * 10 ^ -21
                    Case Else
                        Ap_atomic = 7.10437 * 10 ^ -21
                        Bp_atomic = 0 - 8.73937 * 10 ^ -22
                End Select
            Case 62
                Select Case rmd
                    Case Is < 0.26464
                        Ap_atomic = 4.03334 * 10 ^ -19
                        Bp_atomic = 0 - 4.78515 * 10 ^ -19
                    Case Is < 1.6002
                        Ap_atomic = 4.46586 * 10 ^ -20
                        Bp_atomic = 0 - 1.00537 * 10 ^ -20
                    Case Is < 1.6953
                        Ap_atomic = 2.8 * 10 ^ -20
                        Bp_atomic = 0 - 1.98978 * 10 ^ -21
                    Case Is < 1.8457
                        Ap_atomic = 1.84737 * 10 ^ -20
                        Bp_atomic = 0 - 5.1061 * 10 ^ -22
                    Case Else
                        Ap_atomic = 7.59518 * 10 ^ -21
                        Bp_atomic = 0 - 9.31057 * 10 ^ -22
                End Select
            Case 63
                Select Case rmd
                    Case Is < 0.25553
                        Ap_atomic = 4.26826 * 10 ^ -19
                        Bp_atomic = 0 - 5.09662 * 10 ^ -19
                    Case Is < 1.5381
                        Ap_atomic = 4.81104 * 10 ^ -20
                        Bp_atomic = 0 - 1.12569 * 10 ^ -20
                    Case Is < 1.6271
                        Ap_atomic = 3.03613 * 10 ^ -20
                        Bp_atomic = 0 - 2.35489 * 10 ^ -21
                    Case Is < 1.7761
                        Ap_atomic = 2.01875 * 10 ^ -20
                        Bp_atomic = 0 - 7.37089 * 10 ^ -22
                    Case Else
                        Ap_atomic = 8.20036 * 10 ^ -21
                        Bp_atomic = 0 - 1.03244 * 10 ^ -21
                End Select
            Case 64
                Select Case rmd
                    Case Is < 0.24681
                        Ap_atomic = 4.48113 * 10 ^ -19
                        Bp_atomic = 0 - 5.250496 * 10 ^ -19
                    Case Is < 1.4784
                        Ap_atomic = 5.176904 * 10 ^ -20
                        Bp_atomic = 0 - 1.259104 * 10 ^ -20
                    Case Is < 1.5632
                        Ap_atomic = 3.70844 * 10 ^ -20
                        Bp_atomic = 0 - 5.5958 * 10 ^ -21
                    Case Is < 1.7117
                        Ap_atomic = 2.20229 * 10 ^ -20
                        Bp_atomic = 0 - 1.01636 * 10 ^ -21
                    Case Else
                        Ap_atomic = 8.8108 * 10 ^ -21
                        Bp_atomic = 0 - 1.12981 * 10 ^ -21
                End Select
            Case 65
                Select Case rmd
                    Case Is < 0.23841
                        Ap_atomic = 4.63007 * 10 ^ -19
                        Bp_atomic = 0 - 4.99793 * 10 ^ -19
                    Case Is < 1.4223
                        Ap_atomic = 5.57375 * 10 ^ -20
                        Bp_atomic = 0 - 1.40844 * 10 ^ -20
                    Case Is < 1.5023
                        Ap_atomic = 3.55763 * 10 ^ -20
                        Bp_atomic = 0 - 3.20536 * 10 ^ -21
                    Case Is < 1.6497
                        Ap_atomic = 2.41025 * 10 ^ -20
                        Bp_atomic = 0 - 1.399795 * 10 ^ -21
                    Case Else
                        Ap_atomic = 9.44134 * 10 ^ -21
                        Bp_atomic = 0 - 1.21877 * 10 ^ -21
                End Select
            Case 66
                Select Case rmd
                    Case Is < 0.23048
                        Ap_atomic = 4.87983 * 10 ^ -19
                        Bp_atomic = 0 - 5.27956 * 10 ^ -19
                    Case Is < 1.3692
                        Ap_atomic = 5.9963 * 10 ^ -20
                        Bp_atomic = 0 - 1.58064 * 10 ^ -20
                    Case Is < 1.4445
                        Ap_atomic = 3.90311 * 10 ^ -20
                        Bp_atomic = 0 - 4.23081 * 10 ^ -21
                    Case Is < 1.5916
                        Ap_atomic = 1.93827 * 10 ^ -20
                        Bp_atomic = 2.61961 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.00702 * 10 ^ -20
                        Bp_atomic = 0 - 1.31169 * 10 ^ -21
                End Select
            Case 67
                Select Case rmd
                    Case Is < 0.22291
                        Ap_atomic = 4.9769 * 10 ^ -19
                        Bp_atomic = 0 - 4.6041 * 10 ^ -19
                    Case Is < 1.319
                        Ap_atomic = 6.44168 * 10 ^ -20
                        Bp_atomic = 0 - 1.76779 * 10 ^ -20
                    Case Is < 1.3905
                        Ap_atomic = 3.90551 * 10 ^ -20
                        Bp_atomic = 0 - 2.49874 * 10 ^ -21
                    Case Is < 1.5368
                        Ap_atomic = 2.81308 * 10 ^ -20
                        Bp_atomic = 0 - 2.00606 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.07373 * 10 ^ -20
                        Bp_atomic = 0 - 1.4088 * 10 ^ -21
                End Select
            Case 68
                Select Case rmd
                    Case Is < 0.21567
                        Ap_atomic = 4.90092 * 10 ^ -19
                        Bp_atomic = 0 - 2.81811 * 10 ^ -19
                    Case Is < 1.2706
                        Ap_atomic = 6.89754 * 10 ^ -20
                        Bp_atomic = 0 - 1.95647 * 10 ^ -20
                    Case Is < 1.3386
                        Ap_atomic = 4.18666 * 10 ^ -20
                        Bp_atomic = 0 - 2.76184 * 10 ^ -21
                    Case Is < 1.4835
                        Ap_atomic = 3.19105 * 10 ^ -20
                        Bp_atomic = 0 - 3.47707 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.14678 * 10 ^ -20
                        Bp_atomic = 0 - 1.52479 * 10 ^ -21
                End Select
            Case 69
                Select Case rmd
                    Case Is < 0.2088
                        Ap_atomic = 4.5085 * 10 ^ -19
                        ' From Tm onward the K-side Bp is positive. At rmd = 0.2, (4.5085E-19 +
                        ' 2.2141E-20) * 0.008 = 3.7839E-21.
                        Bp_atomic = 1.10707 * 10 ^ -19
                    Case Is < 1.225
                        Ap_atomic = 7.406795 * 10 ^ -20
                        Bp_atomic = 0 - 2.193473 * 10 ^ -20
                    Case Is < 1.2892
                        Ap_atomic = 4.54961 * 10 ^ -20
                        Bp_atomic = 0 - 3.61554 * 10 ^ -21
                    Case Is < 1.4334
                        Ap_atomic = 3.66827 * 10 ^ -20
                        Bp_atomic = 0 - 5.82864 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.21914 * 10 ^ -20
                        Bp_atomic = 0 - 1.629196 * 10 ^ -21
                End Select
            Case 70
                Select Case rmd
                    Case Is < 0.20224
                        Ap_atomic = 4.75715 * 10 ^ -19
                        Bp_atomic = 1.102306 * 10 ^ -19
                    Case Is < 1.1818
                        Ap_atomic = 7.931692 * 10 ^ -20
                        Bp_atomic = 0 - 2.439102 * 10 ^ -20
                    Case Is < 1.2428
                        Ap_atomic = 4.89163 * 10 ^ -20
                        Bp_atomic = 0 - 4.21088 * 10 ^ -21
                    Case Is < 1.3862
                        Ap_atomic = 3.43934 * 10 ^ -20
                        Bp_atomic = 0 - 2.67008 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.296989 * 10 ^ -20
                        Bp_atomic = 0 - 1.751706 * 10 ^ -21
                End Select
            Case 71
                Select Case rmd
                    Case Is < 0.19585
                        Ap_atomic = 3.7793 * 10 ^ -19
                        Bp_atomic = 9.1332 * 10 ^ -19
                    Case Is < 1.1402
                        Ap_atomic = 8.48279 * 10 ^ -20
                        Bp_atomic = 0 - 2.70887 * 10 ^ -20
                    Case Is < 1.1985
                        Ap_atomic = 5.17402 * 10 ^ -20
                        Bp_atomic = 0 - 4.22257 * 10 ^ -21
                    Case Is < 1.3405
                        Ap_atomic = 3.61296 * 10 ^ -20
                        Bp_atomic = 0 - 2.49948 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.3777 * 10 ^ -20
                        Bp_atomic = 0 - 1.88245 * 10 ^ -21
                End Select
            Case 72
                Select Case rmd
                    Case Is < 0.18982
                        Ap_atomic = 1.67465 * 10 ^ -19
                        Bp_atomic = 2.56503 * 10 ^ -18
                    Case Is < 1.0997
                        Ap_atomic = 9.09573 * 10 ^ -20
                        Bp_atomic = 0 - 3.03099 * 10 ^ -20
                    Case Is < 1.1548
                        Ap_atomic = 5.53306 * 10 ^ -20
                        Bp_atomic = 0 - 4.66829 * 10 ^ -21
                    Case Is < 1.2972
                        Ap_atomic = 3.9613 * 10 ^ -20
                        Bp_atomic = 0 - 3.59984 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.46535 * 10 ^ -20
                        Bp_atomic = 0 - 2.01902 * 10 ^ -21
                End Select
            Case 73
                Select Case rmd
                    Case Is < 0.18394
                        Ap_atomic = 1.70914 * 10 ^ -19
                        Bp_atomic = 2.719746 * 10 ^ -18
                    Case Is < 1.0613
                        Ap_atomic = 9.704303 * 10 ^ -20
                        Bp_atomic = 0 - 3.341214 * 10 ^ -20
                    Case Is < 1.1137
                        Ap_atomic = 6.867635 * 10 ^ -20
                        Bp_atomic = 0 - 1.420416 * 10 ^ -20
                    Case Is < 1.2553
                        Ap_atomic = 4.232532 * 10 ^ -20
                        Bp_atomic = 0 - 4.037912 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.555637 * 10 ^ -20
                        Bp_atomic = 0 - 2.158953 * 10 ^ -21
                End Select
            Case 74
                Select Case rmd
                    Case Is < 0.17837
                        ' From W to Bi, Pb apart, the K-side Ap is negative and Bp is positive.
                        ' The value then stays positive only while Bp * rmd exceeds the size of
                        ' Ap. For W that holds for rmd above 2.741986E-19 / 6.19221E-18 = 0.0443
                        ' angstrom, roughly 280 keV.
                        Ap_atomic = -2.741986 * 10 ^ -19
                        Bp_atomic = 6.19221 * 10 ^ -18
                    Case Is < 1.02467
                        Ap_atomic = 1.037562 * 10 ^ -19
                        Bp_atomic = 0 - 3.715199 * 10 ^ -20
                    Case Is < 1.0745
                        Ap_atomic = 7.196011 * 10 ^ -20
                        Bp_atomic = 0 - 1.441054 * 10 ^ -20
                    Case Is < 1.2155
                        Ap_atomic = 4.577765 * 10 ^ -20
                        Bp_atomic = 0 - 5.020525 * 10 ^ -21
                    Case Else
                        Ap_atomic = 1.643423 * 10 ^ -20
                        Bp_atomic = 0 - 2.285073 * 10 ^ -21
                End Select
            Case 75
                Select Case rmd
                    Case Is < 0.17302
                        Ap_atomic = -2.898487 * 10 ^ -19
                        Bp_atomic = 6.496808 * 10 ^ -18
                    Case Is < 0.9894
                        Ap_atomic = 1.107602 * 10 ^ -19
                        Bp_atomic = 0 - 4.121486 * 10 ^ -20
                    Case Is < 1.0371
                        Ap_atomic = 7.760297 * 10 ^ -20
                        Bp_atomic = 0 - 1.677633 * 10 ^ -20
                    Case Is < 1.1773
                        Ap_atomic = 5.516115 * 10 ^ -20
                        Bp_atomic = 0 - 1.149812 * 10 ^ -20
                    Case Else
                        Ap_atomic = 1.747539 * 10 ^ -20
                        Bp_atomic = 0 - 2.467164 * 10 ^ -21
                End Select
            Case 76
                Select Case rmd
                    Case Is < 0.16787
                        Ap_atomic = -1.30725 * 10 ^ -18
                        Bp_atomic = 1.45937 * 10 ^ -17
                    Case Is < 0.9558
                        Ap_atomic = 1.18058 * 10 ^ -19
                        Bp_atomic = 0 - 4.548196 * 10 ^ -20
                    Case Is < 1.0014
                        Ap_atomic = 8.384934 * 10 ^ -20
                        Bp_atomic = 0 - 1.973372 * 10 ^ -20
                    Case Is < 1.1408
                        Ap_atomic = 5.835955 * 10 ^ -20
                        Bp_atomic = 0 - 1.233403 * 10 ^ -20
                    Case Else
                        Ap_atomic = 1.850517 * 10 ^ -20
                        Bp_atomic = 0 - 2.637256 * 10 ^ -21
                End Select
            Case 77
                Select Case rmd
                    Case Is < 0.16292
                        Ap_atomic = -1.387047 * 10 ^ -18
                        Bp_atomic = 1.540901 * 10 ^ -17
                    Case Is < 0.9236
                        Ap_atomic = 1.258669 * 10 ^ -19
                        Bp_atomic = 0 - 5.02676 * 10 ^ -20
                    Case Is < 0.9671
                        Ap_atomic = 9.436603 * 10 ^ -20
                        Bp_atomic = 0 - 2.713684 * 10 ^ -20
                    Case Is < 1.1058
                        Ap_atomic = 6.168861 * 10 ^ -20
                        Bp_atomic = 0 - 1.318751 * 10 ^ -20
                    Case Else
                        Ap_atomic = 1.956432 * 10 ^ -20
                        Bp_atomic = 0 - 2.805497 * 10 ^ -21
                End Select
            Case 78
                Select Case rmd
                    Case Is < 0.15818
                        Ap_atomic = -3.852949 * 10 ^ -18
                        Bp_atomic = 3.57812 * 10 ^ -17
                    Case Is < 0.8931
                        Ap_atomic = 1.340658 * 10 ^ -19
                        Bp_atomic = 0 - 5.549983 * 10 ^ -20
                    Case Is < 0.93414
                        Ap_atomic = 9.383372 * 10 ^ -20
                        Bp_atomic = 0 - 2.258352 * 10 ^ -20
                    Case Is < 1.0723
                        Ap_atomic = 6.565812 * 10 ^ -20
                        Bp_atomic = 0 - 1.456532 * 10 ^ -20
                    Case Else
                        Ap_atomic = 2.068906 * 10 ^ -20
                        Bp_atomic = 0 - 2.990768 * 10 ^ -21
                End Select
            Case 79
                Select Case rmd
                    Case Is < 0.15359
                        Ap_atomic = -4.062379 * 10 ^ -18
                        Bp_atomic = 3.765996 * 10 ^ -17
                    Case Is < 0.86375
                        Ap_atomic = 1.42616 * 10 ^ -19
                        Bp_atomic = 0 - 6.109635 * 10 ^ -20
                    Case Is < 0.90259
                        Ap_atomic = 1.050335 * 10 ^ -19
                        Bp_atomic = 0 - 3.082615 * 10 ^ -20
                    Case Is < 1.04
                        Ap_atomic = 6.908677 * 10 ^ -20
                        Bp_atomic = 0 - 1.533447 * 10 ^ -20
                    Case Else
                        Ap_atomic = 2.183877 * 10 ^ -20
                        Bp_atomic = 0 - 3.17719 * 10 ^ -21
                End Select
            Case 80
                Select Case rmd
                    Case Is < 0.14918
                        Ap_atomic = -1.096642 * 10 ^ -17
                        Bp_atomic = 9.439253 * 10 ^ -17
                    Case Is < 0.8353
                        Ap_atomic = 1.521046 * 10 ^ -19
                        Bp_atomic = 0 - 6.788595 * 10 ^ -20
                    Case Is < 0.8722
                        Ap_atomic = 1.10037 * 10 ^ -19
                        Bp_atomic = 0 - 3.196499 * 10 ^ -20
                    Case Is < 1.0091
                        Ap_atomic = 7.338212 * 10 ^ -20
                        Bp_atomic = 0 - 1.6585373 * 10 ^ -20
                    Case Else
                        Ap_atomic = 2.306832 * 10 ^ -20
                        Bp_atomic = 0 - 3.385134 * 10 ^ -21
                End Select
            Case 81
                Select Case rmd
                    Case Is < 0.14495
                        Ap_atomic = -1.15388 * 10 ^ -17
                        Bp_atomic = 1.02393 * 10 ^ -16
                    Case Is < 0.8081
                        Ap_atomic = 1.61855 * 10 ^ -19
                        Bp_atomic = 0 - 7.49404 * 10 ^ -20
                    Case Is < 0.8434
                        Ap_atomic = 1.21443 * 10 ^ -19
                        Bp_atomic = 0 - 4.07756 * 10 ^ -20
                    Case Is < 0.9793
                        Ap_atomic = 7.80959 * 10 ^ -20
                        Bp_atomic = 0 - 1.87398 * 10 ^ -20
                    Case Else
                        Ap_atomic = 2.43249 * 10 ^ -20
                        Bp_atomic = 0 - 3.59375 * 10 ^ -21
                End Select
            Case 82
                Select Case rmd
                    Case Is < 0.14088
                        ' Pb's K-side pair has a positive Ap and a negative Bp. Ap + Bp * rmd
                        ' stays positive for rmd below 1.43494 / 3.7972 = 0.378 angstrom, which
                        ' covers the whole rmd < 0.14088 range.
                        Ap_atomic = 1.43494 * 10 ^ -18
                        Bp_atomic = 0 - 3.7972 * 10 ^ -18
                    Case Is < 0.78196
                        Ap_atomic = 1.716237 * 10 ^ -19
                        Bp_atomic = 0 - 8.186964 * 10 ^ -20
                    Case Is < 0.81538
                        Ap_atomic = 1.201776 * 10 ^ -19
                        Bp_atomic = 0 - 3.376686 * 10 ^ -20
                    Case Is < 0.95073
                        Ap_atomic = 8.32244 * 10 ^ -20
                        Bp_atomic = 0 - 2.101282 * 10 ^ -20
                    Case Else
                        Ap_atomic = 2.564666 * 10 ^ -20
                        Bp_atomic = 0 - 3.822444 * 10 ^ -21
                End Select
            Case 83
                Select Case rmd
                    Case Is < 0.13694
                        Ap_atomic = -3.800084 * 10 ^ -17
                        Bp_atomic = 3.426409 * 10 ^ -16
                    Case Is < 0.7571
                        Ap_atomic = 1.826128 * 10 ^ -19
                        Bp_atomic = 0 - 9.072504 * 10 ^ -20
                    Case Is < 0.7887
                        Ap_atomic = 1.232603 * 10 ^ -19
                        Bp_atomic = 0 - 3.14977 * 10 ^ -20
                    Case Is < 0.9234
                        Ap_atomic = 8.758943 * 10 ^ -20
                        Bp_atomic = 0 - 2.233736 * 10 ^ -20
                    Case Else
                        Ap_atomic = 2.700959 * 10 ^ -20
                        Bp_atomic = 0 - 4.063044 * 10 ^ -21
                End Select
            ' Z above 83 shows the message and still returns a value, using 1.0E-20 for both
            ' coefficients.
            Case Else
                'Z is over 83
                MsgBox("heavy elements (Z>83) are not supported ", MsgBoxStyle.Exclamation)
                Ap_atomic = 1.0E-20
                Bp_atomic = 1.0E-20
        End Select
        ' Ap multiplies rmd^3 and Bp multiplies rmd^4. Example for Ar (Z = 18) at 10 keV, rmd =
        ' 1.239852: (2.45236E-21 - 3.0932E-22) * 1.905941 = 4.0845E-21.
        dblVicreenFunc = (Ap_atomic + Bp_atomic * rmd) * rmd * rmd * rmd
        ' Each branch above, including every nested Case Else, assigns both coefficients, so the
        ' result never comes from default zeros. A negative result is passed on unchanged.
        VictreenFunc = dblVicreenFunc
    End Function


    ''' <summary>
    ''' Splits the Victreen value into a power-of-ten exponent and a mantissa, the same pairing that
    ''' myu_d_myu returns.
    ''' </summary>
    Sub Victreen(ByVal intAz As Integer, ByVal rmd As Double, ByRef intMyu_p As Integer, ByRef dblMyu As Double)
        ' Subroutine for calculate x-ray absorption coefficient
        ' by using the table made by Victreen.Aug. 21, 1995.  2000.5.26  modify for vb
        'dataset: self_absorption.dbf of GX8000
        Dim dblVicreenFunc As Double

        ' VictreenFunc supplies the per-atom value. Any message it shows for Z > 83 appears before
        ' the split, and the split then works on 1.0E-20 * (1 + rmd) * rmd^3.
        dblVicreenFunc = VictreenFunc(intAz, rmd)   'result = (Ap_atomic + Bp_atomic * rmd) * rmd * rmd * rmd
        ' The logarithm needs a positive value, and zero or negative values give no usable
        ' exponent. Int rounds toward minus infinity, so log10 = -20.389 gives -21 rather than
        ' -20.
        intMyu_p = Int(Math.Log(dblVicreenFunc) / Math.Log(10))
        ' Example: 4.0845E-21 gives mantissa 4.0845 with exponent -21. The mantissa is normally in
        ' [1, 10). Rounding in the logarithm near an exact power of ten can yield 10 or just under
        ' 1.
        dblMyu = dblVicreenFunc / 10 ^ intMyu_p

    End Sub

    ''' <summary>
    ''' Returns the percentage of X-rays absorbed over the chamber length, using one of three
    ''' coefficient tables. For non-negative coefficients the result lies between 0 and 100.
    ''' </summary>
    Function XrayAbsByIC(ByVal E As Double, ByVal He As Double, ByVal N2 As Double, ByVal Ar As Double, ByVal Kr As Double, ByVal length As Double, ByVal table As String) As Double
        'E:X-ray energy[keV], He/N2/Ar/Kr:pressures, length:[cm],
        Dim LinearCoef, abs As Double
        ' All four gases are always evaluated, even when their amount is 0. E must therefore suit
        ' every gas's table: with "I0gas2_xls", E must lie in 0 <= E < 100 even for gases that are
        ' absent.
        LinearCoef = LinearAbsCoef(E, "He", table) * He + LinearAbsCoef(E, "N2", table) * N2 + LinearAbsCoef(E, "Ar", table) * Ar + LinearAbsCoef(E, "Kr", table) * Kr
        ' This is Beer-Lambert attenuation, with the weighted sum divided by 100. Ar = 100 with
        ' the other gases at 0 uses exactly the Ar coefficient. Example with I0gas2 at 10 keV, Ar
        ' = 100, length = 10: 0.113288 * 10 = 1.133, exp(-1.133) = 0.322, so 67.8 is returned.
        abs = (1 - Math.Exp(-1 * LinearCoef / 100 * length)) * 100
        ' At length 0 the result is 0, and it rises toward 100 as length grows. Example with
        ' I0gas2 at 10 keV, Ar = 50, N2 = 50, He and Kr at 0, over 10 cm: (0.113288 * 50 +
        ' 0.004856 * 50) / 100 = 0.059072 cm^-1. exp(-0.59072) = 0.5539, so 44.6 is returned.
        Return abs
    End Function


    ''' <summary>
    ''' The table name must match one of the three strings exactly, including case. Any other name
    ''' returns 0, and XrayAbsByIC then reports 0 absorption.
    ''' </summary>
    Private Function LinearAbsCoef(ByVal E As Double, ByVal KindOfGas As String, ByVal table As String) As Double
        Dim myu As Double
        'myu:[cm^-1]
        If table = "Obvaren" Then
            ' Of the three paths, only the I0gas2_xls one indexes arrays, so it alone throws for E
            ' outside 0 <= E < 100. The other two compute 12398.52 / (E * 1000). At E = 0 that
            ' Double division yields an infinite wavelength rather than an exception.
            myu = LinearAbsCoef_Obvaren(E, KindOfGas)
        ElseIf table = "IPC" Then
            ' IPC needs no element lookup. Each gas has fixed P1 and P2 constants, with a single
            ' wavelength test for Kr.
            myu = LinearAbsCoef_IPC(E, KindOfGas)
        ElseIf table = "I0gas2_xls" Then
            myu = LinearAbsCoef_I0gas2_xls(E, KindOfGas)
        End If
        Return myu
    End Function

    ''' <summary>
    ''' Linear coefficient in cm^-1 from the Victreen fit, for gas names "He", "N2", "Ar" or "Kr".
    ''' </summary>
    Private Function LinearAbsCoef_Obvaren(ByVal E As Double, ByVal KindOfGas As String) As Double
        'E:[keV]  KindOfGas: He/N2/Ar/Kr
        Dim intAt As Integer
        ' intAt and dblAtomicWt receive name_Z's outputs. name_Z resets both before matching, so
        ' no earlier value carries through.
        Dim dblAtomicWt As Double
        Dim lambda_cm, rho, MassAbsCoef, myu As Double 'rho:[g/cm^3], myu:[cm^-1]
        ' 12398.52 is hc in eV times angstrom, so this is the wavelength in angstrom. For example,
        ' 10 keV gives 1.239852.
        lambda_cm = 12398.52 / (E * 1000)

        ' The density multiplies the result linearly. A name other than the four listed leaves rho
        ' at 0.
        Select Case KindOfGas 'Assuming 10atm
            ' Each Case sets only rho. The element lookup after this Select uses KindOfGas, which
            ' equals the gas name except for N2.
            Case "He"
                ' He's density is about a tenth of Ar's (0.0001785 against 0.001784). At equal
                ' mass coefficients it would therefore give about a tenth of Ar's linear
                ' coefficient.
                rho = 0.0001785 '[g/cm^3]
            Case "N2"
                rho = 0.0012506     '[g/cm^3]
                ' name_Z has no "N2" entry, so atomic N is looked up instead. The per-gram
                ' coefficient of N also holds for N2, so N's weight combines correctly with the N2
                ' density. KindOfGas is ByVal, so the caller's string is unchanged.
                KindOfGas = "N"
            Case "Ar"
                rho = 0.001784      '[g/cm^3]
            Case "Kr"
                ' Kr's 0.003708 is about 2.08 times Ar's 0.001784. This is close to the ratio of
                ' their atomic weights, 83.8 / 39.95 = 2.10.
                rho = 0.003708      '[g/cm^3]
        End Select
        ' For "Kr" this returns Z = 36 and weight 83.8, and for "N" it returns Z = 7 and 14.01.
        name_Z(KindOfGas, intAt, dblAtomicWt) 'Convert atom symbol to atomic number & atomic wt
        ' lambda_cm holds angstrom, the unit VictreenFunc's thresholds use. For Kr at 14 keV it is
        ' 0.88561, above 0.86552, so the below-edge pair is taken. At 15 keV it is 0.82657, which
        ' takes the K-side pair.
        MassAbsCoef = VictreenFunc(intAt, lambda_cm) '[cm^2/g]
        ' Multiplying by Avogadro's number over the atomic weight turns the per-atom cm^2 into
        ' cm^2/g. For Ar at 10 keV: 4.0845E-21 * 6.02214E+23 / 39.95 = 61.57.
        MassAbsCoef = MassAbsCoef * 6.02214E+23 / dblAtomicWt '[cm^2]
        ' Multiplying cm^2/g by g/cm^3 gives cm^-1. For Ar at 10 keV: 61.57 * 0.001784 = 0.1098.
        myu = MassAbsCoef * rho
        ' Example for Kr at 10 keV: (3.99902E-21 - 3.94352E-22 * 1.239852) * 1.905941 = 6.690E-21
        ' per atom. That gives 48.08 cm^2/g and, times 0.003708, 0.1783 cm^-1. The I0gas2 krypton
        ' table holds 0.1968 at that energy.
        Return myu

    End Function

    ''' <summary>
    ''' Uses the same Victreen form, but with per-gram coefficients P1 and P2, so no Avogadro
    ''' scaling is needed. A gas name other than the four listed leaves P1, P2 and rho at 0, and the
    ''' result is 0.
    ''' </summary>
    Private Function LinearAbsCoef_IPC(ByVal E As Double, ByVal KindOfGas As String) As Double
        'E:[keV]  KindOfGas: He/N2/Ar/Kr
        Dim lambda_cm, P1, P2, myu, MassAbsCoef, rho As Double
        ' The conversion is the same as in the Obvaren path, so both paths switch Kr's pair at the
        ' same energy.
        lambda_cm = 12398.52 / (E * 1000)
        If KindOfGas = "He" Then
            ' He at 10 keV: (0.0514 - 7.52E-05 * 1.239852) * 1.905941 = 0.09779 cm^2/g. Times
            ' 0.0001785, that gives 1.746E-05 cm^-1.
            P1 = 0.0514
            P2 = 7.52 * 10 ^ -5
            rho = 0.0001785
        ElseIf KindOfGas = "N2" Then
            ' N2 at 10 keV: (2.05 - 0.0317 * 1.239852) * 1.905941 = 3.8323 cm^2/g. Times
            ' 0.0012506, that gives 0.004793 cm^-1, close to the 0.004856 the I0gas2 nitrogen
            ' table holds at 10 keV.
            P1 = 2.05
            P2 = 0.0317
            rho = 0.0012506
        ElseIf KindOfGas = "Ar" Then
            ' For Ar, P2 * lambda equals P1 at lambda = 40 / 4.18 = 9.57 angstrom, about 1.30 keV.
            ' At longer wavelengths the bracket, and so the result, goes negative.
            P1 = 40
            P2 = 4.18
            rho = 0.001784
        ElseIf KindOfGas = "Kr" Then
            ' 0.86552 angstrom is the Kr K edge, the same threshold VictreenFunc uses for Z = 36
            ' and 14.3239 keV in myu_d_myu. Shorter wavelengths take the K-shell fit.
            If lambda_cm < 0.86552 Then
                ' Kr at 20 keV: lambda = 0.619926 is below 0.86552. (343 - 151 * 0.619926) *
                ' 0.238242 = 59.415 cm^2/g, and times 0.003708 that gives 0.2203 cm^-1. The I0gas2
                ' krypton table holds 0.2078 there.
                P1 = 343
                P2 = 151
            Else
                ' A lambda exactly equal to 0.86552 also lands here, since the < test fails. Kr at
                ' 10 keV gives (33.9 - 2.92 * 1.239852) * 1.905941 = 57.711 cm^2/g, or 0.2140
                ' cm^-1.
                P1 = 33.9
                P2 = 2.92
            End If
            rho = 0.003708
        End If
        'U. Gatti Naturwiss 44, 1364(1956)
        'U. Gatti Ric. sci. 28, 1912(1958)
        MassAbsCoef = (P1 - P2 * lambda_cm) * lambda_cm * lambda_cm * lambda_cm '[cm^2/g]
        ' Example for Ar at 10 keV: (40 - 4.18 * 1.239852) * 1.905941 = 66.37 cm^2/g, and 66.37 *
        ' 0.001784 gives 0.1184 cm^-1.
        myu = MassAbsCoef * rho '[cm^-1] (= [cm^2/g]*[g/cm^3])
        ' The result is per cm of the pure gas. XrayAbsByIC scales it by the gas amount over 100.
        Return myu
    End Function

    ''' <summary>
    ''' Dispatches to the per-gas interpolation tables. Any gas name other than the four listed
    ''' returns 0.
    ''' </summary>
    Private Function LinearAbsCoef_I0gas2_xls(ByVal E As Double, ByVal KindOfGas As String) As Double
        'I0gas2.xlsを参考に算出
        Dim mu As Double
        ' The gas name is compared exactly, so "AR" or "n2" returns 0 and that gas adds nothing to
        ' XrayAbsByIC's sum.
        mu = 0
        If KindOfGas = "He" Then
            ' Each table function fills a fresh 101-entry array pair on every call. XrayAbsByIC
            ' calls all four, so one absorption result builds four tables.
            mu = LinearAbsCoef_He_I0gas2_xls(E)
        ElseIf KindOfGas = "N2" Then
            mu = LinearAbsCoef_N2_I0gas2_xls(E)
        ElseIf KindOfGas = "Ar" Then
            mu = LinearAbsCoef_Ar_I0gas2_xls(E)
        ElseIf KindOfGas = "Kr" Then
            mu = LinearAbsCoef_Kr_I0gas2_xls(E)
        End If
        Return mu
    End Function

    ''' <summary>
    ''' Helium table on a 1 keV grid, where the index equals the energy in keV. The entries are 0
    ''' below 4 keV and from 16 keV up. So the result is 0 there and ramps linearly over 3-4 keV and
    ''' 15-16 keV.
    ''' </summary>
    Private Function LinearAbsCoef_He_I0gas2_xls(ByVal E As Double) As Double
        ' energies holds the node energies in keV, and mu_phos_b holds the coefficient at each
        ' node. The two arrays must stay the same length and in step, index for index, because the
        ' return line reads both at cnt - 1 and cnt.
        Dim energies(), mu_phos_b() As Double
        Dim cnt As Integer

        ' ReDim with bound 100 gives indices 0 to 100, that is 101 nodes. The search needs a node
        ' above E, which is why E = 100 already runs off the end.
        ReDim energies(100)
        ReDim mu_phos_b(100)
        energies(0) = 0
        mu_phos_b(0) = 0
        energies(1) = 1
        mu_phos_b(1) = 0
        energies(2) = 2
        mu_phos_b(2) = 0
        energies(3) = 3
        mu_phos_b(3) = 0
        energies(4) = 4
        mu_phos_b(4) = 0.000154861
        energies(5) = 5
        mu_phos_b(5) = 9.57156E-05
        energies(6) = 6
        mu_phos_b(6) = 6.9637E-05
        energies(7) = 7
        mu_phos_b(7) = 5.91624E-05
        energies(8) = 8
        mu_phos_b(8) = 4.86878E-05
        energies(9) = 9
        mu_phos_b(9) = 4.48947E-05
        energies(10) = 10
        mu_phos_b(10) = 4.11016E-05
        energies(11) = 11
        mu_phos_b(11) = 3.60021E-05
        energies(12) = 12
        mu_phos_b(12) = 3.50459E-05
        energies(13) = 13
        mu_phos_b(13) = 3.48334E-05
        energies(14) = 14
        mu_phos_b(14) = 3.47803E-05
        energies(15) = 15
        mu_phos_b(15) = 3.47272E-05
        ' Node 16 is 0, so from 15 to 16 keV the value falls linearly from 3.47272E-05 to 0. At
        ' 15.5 keV the result is 1.73636E-05, and from 16 keV up it is 0.
        energies(16) = 16
        mu_phos_b(16) = 0
        energies(17) = 17
        mu_phos_b(17) = 0
        energies(18) = 18
        mu_phos_b(18) = 0
        energies(19) = 19
        mu_phos_b(19) = 0
        energies(20) = 20
        mu_phos_b(20) = 0
        energies(21) = 21
        mu_phos_b(21) = 0
        energies(22) = 22
        mu_phos_b(22) = 0
        energies(23) = 23
        mu_phos_b(23) = 0
        energies(24) = 24
        mu_phos_b(24) = 0
        energies(25) = 25
        mu_phos_b(25) = 0
        energies(26) = 26
        mu_phos_b(26) = 0
        energies(27) = 27
        mu_phos_b(27) = 0
        energies(28) = 28
        mu_phos_b(28) = 0
        energies(29) = 29
        mu_phos_b(29) = 0
        energies(30) = 30
        mu_phos_b(30) = 0
        energies(31) = 31
        mu_phos_b(31) = 0
        energies(32) = 32
        mu_phos_b(32) = 0
        energies(33) = 33
        mu_phos_b(33) = 0
        energies(34) = 34
        mu_phos_b(34) = 0
        energies(35) = 35
        mu_phos_b(35) = 0
        energies(36) = 36
        mu_phos_b(36) = 0
        energies(37) = 37
        mu_phos_b(37) = 0
        energies(38) = 38
        mu_phos_b(38) = 0
        energies(39) = 39
        mu_phos_b(39) = 0
        energies(40) = 40
        mu_phos_b(40) = 0
        energies(41) = 41
        mu_phos_b(41) = 0
        energies(42) = 42
        mu_phos_b(42) = 0
        energies(43) = 43
        mu_phos_b(43) = 0
        energies(44) = 44
        mu_phos_b(44) = 0
        energies(45) = 45
        mu_phos_b(45) = 0
        energies(46) = 46
        mu_phos_b(46) = 0
        energies(47) = 47
        mu_phos_b(47) = 0
        energies(48) = 48
        mu_phos_b(48) = 0
        energies(49) = 49
        mu_phos_b(49) = 0
        energies(50) = 50
        mu_phos_b(50) = 0
        energies(51) = 51
        mu_phos_b(51) = 0
        energies(52) = 52
        mu_phos_b(52) = 0
        energies(53) = 53
        mu_phos_b(53) = 0
        energies(54) = 54
        mu_phos_b(54) = 0
        energies(55) = 55
        mu_phos_b(55) = 0
        energies(56) = 56
        mu_phos_b(56) = 0
        energies(57) = 57
        mu_phos_b(57) = 0
        energies(58) = 58
        mu_phos_b(58) = 0
        energies(59) = 59
        mu_phos_b(59) = 0
        energies(60) = 60
        mu_phos_b(60) = 0
        energies(61) = 61
        mu_phos_b(61) = 0
        energies(62) = 62
        mu_phos_b(62) = 0
        energies(63) = 63
        mu_phos_b(63) = 0
        energies(64) = 64
        mu_phos_b(64) = 0
        energies(65) = 65
        mu_phos_b(65) = 0
        energies(66) = 66
        mu_phos_b(66) = 0
        energies(67) = 67
        mu_phos_b(67) = 0
        energies(68) = 68
        mu_phos_b(68) = 0
        energies(69) = 69
        mu_phos_b(69) = 0
        energies(70) = 70
        mu_phos_b(70) = 0
        energies(71) = 71
        mu_phos_b(71) = 0
        energies(72) = 72
        mu_phos_b(72) = 0
        energies(73) = 73
        mu_phos_b(73) = 0
        energies(74) = 74
        mu_phos_b(74) = 0
        energies(75) = 75
        mu_phos_b(75) = 0
        energies(76) = 76
        mu_phos_b(76) = 0
        energies(77) = 77
        mu_phos_b(77) = 0
        energies(78) = 78
        mu_phos_b(78) = 0
        energies(79) = 79
        mu_phos_b(79) = 0
        energies(80) = 80
        mu_phos_b(80) = 0
        energies(81) = 81
        mu_phos_b(81) = 0
        energies(82) = 82
        mu_phos_b(82) = 0
        energies(83) = 83
        mu_phos_b(83) = 0
        energies(84) = 84
        mu_phos_b(84) = 0
        energies(85) = 85
        mu_phos_b(85) = 0
        energies(86) = 86
        mu_phos_b(86) = 0
        energies(87) = 87
        mu_phos_b(87) = 0
        energies(88) = 88
        mu_phos_b(88) = 0
        energies(89) = 89
        mu_phos_b(89) = 0
        energies(90) = 90
        mu_phos_b(90) = 0
        energies(91) = 91
        mu_phos_b(91) = 0
        energies(92) = 92
        mu_phos_b(92) = 0
        energies(93) = 93
        mu_phos_b(93) = 0
        energies(94) = 94
        mu_phos_b(94) = 0
        energies(95) = 95
        mu_phos_b(95) = 0
        energies(96) = 96
        mu_phos_b(96) = 0
        energies(97) = 97
        mu_phos_b(97) = 0
        energies(98) = 98
        mu_phos_b(98) = 0
        energies(99) = 99
        mu_phos_b(99) = 0
        energies(100) = 100
        mu_phos_b(100) = 0

        ' The loop stops at the first node strictly above E, so the bracket is [cnt-1, cnt). E =
        ' 10 gives cnt = 11 and returns node 10 exactly. E >= 100 walks past index 100. E < 0, or
        ' NaN, leaves cnt at 0 and reads index -1. Both of those cases throw
        ' IndexOutOfRangeException, so E must lie in 0 <= E < 100.
        cnt = 0
        ' The search starts at index 0 on each call, so it takes about E + 1 steps. E = 0 ends
        ' with cnt = 1 and returns node 0's value, which is 0.
        While E >= energies(cnt)
            cnt = cnt + 1
        End While
        ' Linear interpolation between the two bracketing nodes; the divisor is 1 on this grid.
        ' Example at E = 3.5: (4 - 3.5) * 0 + (3.5 - 3) * 0.000154861 = 7.74E-05.
        Return ((energies(cnt) - E) * mu_phos_b(cnt - 1) + (E - energies(cnt - 1)) * mu_phos_b(cnt)) / (energies(cnt) - energies(cnt - 1))
    End Function

    ''' <summary>
    ''' Nitrogen table on the same 1 keV grid and with the same 0 &lt;= E &lt; 100 precondition. It
    ''' gives 0 below 3 keV and ramps linearly from 3 to 4 keV.
    ''' </summary>
    Private Function LinearAbsCoef_N2_I0gas2_xls(ByVal E As Double) As Double
        ' The array layout matches the helium table: node i holds i keV, and mu_phos_b holds the
        ' value at that node.
        Dim energies(), mu_phos_b() As Double
        Dim cnt As Integer

        ReDim energies(100)
        ReDim mu_phos_b(100)

        energies(0) = 0
        mu_phos_b(0) = 0
        energies(1) = 1
        mu_phos_b(1) = 0
        energies(2) = 2
        mu_phos_b(2) = 0
        energies(3) = 3
        mu_phos_b(3) = 0
        energies(4) = 4
        ' At 4 keV nitrogen gives 0.0771175, against helium's 0.000154861 in its own table, about
        ' 500 times larger.
        mu_phos_b(4) = 0.0771175
        energies(5) = 5
        mu_phos_b(5) = 0.0394425
        energies(6) = 6
        mu_phos_b(6) = 0.02263125
        energies(7) = 7
        mu_phos_b(7) = 0.0145875
        energies(8) = 8
        mu_phos_b(8) = 0.009455875
        energies(9) = 9
        mu_phos_b(9) = 0.006805875
        energies(10) = 10
        mu_phos_b(10) = 0.004856
        energies(11) = 11
        mu_phos_b(11) = 0.003775
        energies(12) = 12
        mu_phos_b(12) = 0.003006875
        energies(13) = 13
        mu_phos_b(13) = 0.0024305
        energies(14) = 14
        mu_phos_b(14) = 0.001953625
        energies(15) = 15
        mu_phos_b(15) = 0.00154575
        energies(16) = 16
        mu_phos_b(16) = 0.001301375
        energies(17) = 17
        mu_phos_b(17) = 0.001144763
        energies(18) = 18
        mu_phos_b(18) = 0.001012363
        energies(19) = 19
        mu_phos_b(19) = 0.000889863
        energies(20) = 20
        ' From 20 keV up, neighbouring nodes differ by less than 11 percent, falling from
        ' 0.00077235 at 20 keV to 0.000191188 at 100 keV.
        mu_phos_b(20) = 0.00077235
        energies(21) = 21
        mu_phos_b(21) = 0.000688538
        energies(22) = 22
        mu_phos_b(22) = 0.000630775
        energies(23) = 23
        mu_phos_b(23) = 0.000586288
        energies(24) = 24
        mu_phos_b(24) = 0.000549063
        energies(25) = 25
        mu_phos_b(25) = 0.000516863
        energies(26) = 26
        mu_phos_b(26) = 0.000487613
        energies(27) = 27
        mu_phos_b(27) = 0.000459763
        energies(28) = 28
        mu_phos_b(28) = 0.000433425
        energies(29) = 29
        mu_phos_b(29) = 0.00040815
        energies(30) = 30
        mu_phos_b(30) = 0.000383713
        energies(31) = 31
        mu_phos_b(31) = 0.000366538
        energies(32) = 32
        mu_phos_b(32) = 0.00035125
        energies(33) = 33
        mu_phos_b(33) = 0.000340713
        energies(34) = 34
        mu_phos_b(34) = 0.000331038
        energies(35) = 35
        mu_phos_b(35) = 0.000322638
        energies(36) = 36
        mu_phos_b(36) = 0.000314625
        energies(37) = 37
        mu_phos_b(37) = 0.000307175
        energies(38) = 38
        mu_phos_b(38) = 0.000299863
        energies(39) = 39
        mu_phos_b(39) = 0.0002929
        energies(40) = 40
        mu_phos_b(40) = 0.000286038
        energies(41) = 41
        mu_phos_b(41) = 0.00028065
        energies(42) = 42
        mu_phos_b(42) = 0.000275275
        energies(43) = 43
        mu_phos_b(43) = 0.000270925
        energies(44) = 44
        mu_phos_b(44) = 0.000267038
        energies(45) = 45
        mu_phos_b(45) = 0.000263263
        energies(46) = 46
        mu_phos_b(46) = 0.000259963
        energies(47) = 47
        mu_phos_b(47) = 0.00025665
        energies(48) = 48
        mu_phos_b(48) = 0.000253513
        energies(49) = 49
        mu_phos_b(49) = 0.0002505
        energies(50) = 50
        mu_phos_b(50) = 0.000247488
        energies(51) = 51
        mu_phos_b(51) = 0.00024495
        energies(52) = 52
        mu_phos_b(52) = 0.0002426
        energies(53) = 53
        mu_phos_b(53) = 0.000240238
        energies(54) = 54
        mu_phos_b(54) = 0.0002382
        energies(55) = 55
        mu_phos_b(55) = 0.000236263
        energies(56) = 56
        mu_phos_b(56) = 0.000234325
        energies(57) = 57
        mu_phos_b(57) = 0.000232488
        energies(58) = 58
        mu_phos_b(58) = 0.000230713
        energies(59) = 59
        mu_phos_b(59) = 0.000228938
        energies(60) = 60
        mu_phos_b(60) = 0.000227225
        energies(61) = 61
        mu_phos_b(61) = 0.0002257
        energies(62) = 62
        mu_phos_b(62) = 0.000224188
        energies(63) = 63
        mu_phos_b(63) = 0.000222663
        energies(64) = 64
        mu_phos_b(64) = 0.00022135
        energies(65) = 65
        mu_phos_b(65) = 0.000220125
        energies(66) = 66
        mu_phos_b(66) = 0.0002189
        energies(67) = 67
        mu_phos_b(67) = 0.000217675
        energies(68) = 68
        mu_phos_b(68) = 0.0002166
        energies(69) = 69
        mu_phos_b(69) = 0.000215538
        energies(70) = 70
        mu_phos_b(70) = 0.000214463
        energies(71) = 71
        mu_phos_b(71) = 0.0002134
        energies(72) = 72
        mu_phos_b(72) = 0.000212413
        energies(73) = 73
        mu_phos_b(73) = 0.000211438
        energies(74) = 74
        mu_phos_b(74) = 0.000210463
        energies(75) = 75
        mu_phos_b(75) = 0.000209488
        energies(76) = 76
        mu_phos_b(76) = 0.00020855
        energies(77) = 77
        mu_phos_b(77) = 0.000207625
        energies(78) = 78
        mu_phos_b(78) = 0.0002067
        energies(79) = 79
        mu_phos_b(79) = 0.000205775
        energies(80) = 80
        mu_phos_b(80) = 0.000204888
        energies(81) = 81
        mu_phos_b(81) = 0.000204088
        energies(82) = 82
        mu_phos_b(82) = 0.000203288
        energies(83) = 83
        mu_phos_b(83) = 0.000202475
        energies(84) = 84
        mu_phos_b(84) = 0.000201675
        energies(85) = 85
        mu_phos_b(85) = 0.000200938
        energies(86) = 86
        mu_phos_b(86) = 0.000200238
        energies(87) = 87
        mu_phos_b(87) = 0.00019955
        energies(88) = 88
        mu_phos_b(88) = 0.000198863
        energies(89) = 89
        mu_phos_b(89) = 0.000198175
        energies(90) = 90
        mu_phos_b(90) = 0.000197513
        energies(91) = 91
        mu_phos_b(91) = 0.000196863
        energies(92) = 92
        mu_phos_b(92) = 0.000196225
        energies(93) = 93
        mu_phos_b(93) = 0.000195575
        energies(94) = 94
        mu_phos_b(94) = 0.000194938
        energies(95) = 95
        mu_phos_b(95) = 0.0001943
        energies(96) = 96
        mu_phos_b(96) = 0.000193675
        energies(97) = 97
        mu_phos_b(97) = 0.00019305
        energies(98) = 98
        mu_phos_b(98) = 0.000192438
        energies(99) = 99
        mu_phos_b(99) = 0.000191813
        energies(100) = 100
        mu_phos_b(100) = 0.000191188

        ' The loop assumes the nodes ascend. An entry out of order would stop the search early and
        ' bracket E with the wrong pair of nodes.
        cnt = 0
        While E >= energies(cnt)
            cnt = cnt + 1
        End While
        ' Example at E = 10.5: 0.5 * 0.004856 + 0.5 * 0.003775 = 0.0043155.
        Return ((energies(cnt) - E) * mu_phos_b(cnt - 1) + (E - energies(cnt - 1)) * mu_phos_b(cnt)) / (energies(cnt) - energies(cnt - 1))
    End Function

    ''' <summary>
    ''' Argon table on the same 1 keV grid and with the same precondition. Its 10 keV entry of
    ''' 0.113288 is close to the Obvaren (0.1098) and IPC (0.1184) results for the same energy.
    ''' </summary>
    Private Function LinearAbsCoef_Ar_I0gas2_xls(ByVal E As Double) As Double
        Dim energies(), mu_phos_b() As Double
        Dim cnt As Integer

        ReDim energies(100)
        ReDim mu_phos_b(100)

        energies(0) = 0
        mu_phos_b(0) = 0
        energies(1) = 1
        mu_phos_b(1) = 0
        energies(2) = 2
        mu_phos_b(2) = 0
        energies(3) = 3
        mu_phos_b(3) = 0
        energies(4) = 4
        ' Argon jumps from 0 at 3 keV to 1.352275468 at 4 keV, so between 3 and 4 keV the result
        ' ramps linearly up to it. At 3.5 keV it is 0.676137734.
        mu_phos_b(4) = 1.352275468
        energies(5) = 5
        mu_phos_b(5) = 0.75651525
        energies(6) = 6
        mu_phos_b(6) = 0.464859182
        energies(7) = 7
        mu_phos_b(7) = 0.30968617
        energies(8) = 8
        mu_phos_b(8) = 0.21063653
        energies(9) = 9
        mu_phos_b(9) = 0.154443605
        energies(10) = 10
        mu_phos_b(10) = 0.113288248
        energies(11) = 11
        mu_phos_b(11) = 0.091377483
        energies(12) = 12
        mu_phos_b(12) = 0.07231123
        energies(13) = 13
        mu_phos_b(13) = 0.056068088
        energies(14) = 14
        mu_phos_b(14) = 0.04334893
        energies(15) = 15
        mu_phos_b(15) = 0.035589388
        energies(16) = 16
        mu_phos_b(16) = 0.030615505
        energies(17) = 17
        mu_phos_b(17) = 0.026083904
        energies(18) = 18
        mu_phos_b(18) = 0.02186618
        energies(19) = 19
        mu_phos_b(19) = 0.01816564
        energies(20) = 20
        mu_phos_b(20) = 0.015423138
        energies(21) = 21
        mu_phos_b(21) = 0.013588562
        energies(22) = 22
        mu_phos_b(22) = 0.012063583
        energies(23) = 23
        mu_phos_b(23) = 0.010747974
        energies(24) = 24
        mu_phos_b(24) = 0.009605889
        energies(25) = 25
        mu_phos_b(25) = 0.008596489
        energies(26) = 26
        mu_phos_b(26) = 0.0076932
        energies(27) = 27
        mu_phos_b(27) = 0.006875514
        energies(28) = 28
        mu_phos_b(28) = 0.006127916
        energies(29) = 29
        mu_phos_b(29) = 0.005438992
        energies(30) = 30
        mu_phos_b(30) = 0.004822829
        energies(31) = 31
        mu_phos_b(31) = 0.004342383
        energies(32) = 32
        mu_phos_b(32) = 0.003953604
        energies(33) = 33
        mu_phos_b(33) = 0.003653102
        energies(34) = 34
        mu_phos_b(34) = 0.003398077
        energies(35) = 35
        mu_phos_b(35) = 0.003162134
        energies(36) = 36
        mu_phos_b(36) = 0.00294991
        energies(37) = 37
        mu_phos_b(37) = 0.002748743
        energies(38) = 38
        mu_phos_b(38) = 0.002554889
        energies(39) = 39
        mu_phos_b(39) = 0.002371734
        energies(40) = 40
        mu_phos_b(40) = 0.002193752
        energies(41) = 41
        mu_phos_b(41) = 0.002048227
        energies(42) = 42
        mu_phos_b(42) = 0.001912689
        energies(43) = 43
        mu_phos_b(43) = 0.001808539
        energies(44) = 44
        mu_phos_b(44) = 0.001709596
        energies(45) = 45
        mu_phos_b(45) = 0.001624118
        energies(46) = 46
        mu_phos_b(46) = 0.001540887
        energies(47) = 47
        mu_phos_b(47) = 0.001465343
        energies(48) = 48
        mu_phos_b(48) = 0.001390244
        energies(49) = 49
        mu_phos_b(49) = 0.00132062
        energies(50) = 50
        mu_phos_b(50) = 0.001250997
        energies(51) = 51
        mu_phos_b(51) = 0.001194641
        energies(52) = 52
        mu_phos_b(52) = 0.001141015
        energies(53) = 53
        mu_phos_b(53) = 0.001093059
        energies(54) = 54
        mu_phos_b(54) = 0.001051346
        energies(55) = 55
        mu_phos_b(55) = 0.001009704
        energies(56) = 56
        mu_phos_b(56) = 0.000972948
        energies(57) = 57
        mu_phos_b(57) = 0.00093621
        energies(58) = 58
        mu_phos_b(58) = 0.00090056
        energies(59) = 59
        mu_phos_b(59) = 0.000866354
        energies(60) = 60
        mu_phos_b(60) = 0.000832167
        energies(61) = 61
        mu_phos_b(61) = 0.000803222
        energies(62) = 62
        mu_phos_b(62) = 0.000776204
        energies(63) = 63
        mu_phos_b(63) = 0.000749203
        energies(64) = 64
        mu_phos_b(64) = 0.000728213
        energies(65) = 65
        mu_phos_b(65) = 0.000707882
        energies(66) = 66
        mu_phos_b(66) = 0.000687551
        energies(67) = 67
        mu_phos_b(67) = 0.000670645
        energies(68) = 68
        mu_phos_b(68) = 0.000653952
        energies(69) = 69
        mu_phos_b(69) = 0.00063726
        energies(70) = 70
        mu_phos_b(70) = 0.000622404
        energies(71) = 71
        mu_phos_b(71) = 0.000607905
        energies(72) = 72
        mu_phos_b(72) = 0.000593388
        energies(73) = 73
        mu_phos_b(73) = 0.00057971
        energies(74) = 74
        mu_phos_b(74) = 0.000566602
        energies(75) = 75
        mu_phos_b(75) = 0.000553494
        energies(76) = 76
        mu_phos_b(76) = 0.000540564
        energies(77) = 77
        mu_phos_b(77) = 0.000528401
        energies(78) = 78
        mu_phos_b(78) = 0.000516239
        energies(79) = 79
        mu_phos_b(79) = 0.000504076
        energies(80) = 80
        mu_phos_b(80) = 0.000493465
        energies(81) = 81
        mu_phos_b(81) = 0.000483727
        energies(82) = 82
        mu_phos_b(82) = 0.00047399
        energies(83) = 83
        mu_phos_b(83) = 0.000464235
        energies(84) = 84
        mu_phos_b(84) = 0.000457119
        energies(85) = 85
        mu_phos_b(85) = 0.000450235
        energies(86) = 86
        mu_phos_b(86) = 0.000443351
        energies(87) = 87
        mu_phos_b(87) = 0.000436485
        energies(88) = 88
        mu_phos_b(88) = 0.000430565
        energies(89) = 89
        mu_phos_b(89) = 0.000424644
        energies(90) = 90
        mu_phos_b(90) = 0.000418723
        energies(91) = 91
        mu_phos_b(91) = 0.000412802
        energies(92) = 92
        mu_phos_b(92) = 0.000407273
        energies(93) = 93
        mu_phos_b(93) = 0.000401781
        energies(94) = 94
        mu_phos_b(94) = 0.000396288
        energies(95) = 95
        mu_phos_b(95) = 0.000390795
        energies(96) = 96
        mu_phos_b(96) = 0.000385445
        energies(97) = 97
        mu_phos_b(97) = 0.000380166
        energies(98) = 98
        mu_phos_b(98) = 0.000374905
        energies(99) = 99
        mu_phos_b(99) = 0.000369626
        energies(100) = 100
        mu_phos_b(100) = 0.000364526

        ' The He, N2 and Ar functions share this search and return formula, so a change to the
        ' node layout must be made in all three. The Kr function uses the same search with an edge
        ' split added.
        cnt = 0
        While E >= energies(cnt)
            cnt = cnt + 1
        End While
        ' Example at E = 9.5: cnt stops at 10, and the result is (0.5 * 0.154443605 + 0.5 *
        ' 0.113288248) / 1 = 0.133866.
        Return ((energies(cnt) - E) * mu_phos_b(cnt - 1) + (E - energies(cnt - 1)) * mu_phos_b(cnt)) / (energies(cnt) - energies(cnt - 1))
    End Function

    ''' <summary>
    ''' Krypton table, with the same 1 keV grid and the same 0 &lt;= E &lt; 100 precondition. The K
    ''' edge lies inside the 14-15 keV cell, so that one cell is interpolated on each side of the
    ''' edge separately.
    ''' </summary>
    Private Function LinearAbsCoef_Kr_I0gas2_xls(ByVal E As Double) As Double
        ' karray plays the part that energies has in the other tables: node i holds i keV.
        Dim karray(), mu_phos_b() As Double
        ' cnt brackets E, and mcnt brackets the edge energy. The split branch is taken only when
        ' the two are equal.
        Dim cnt, mcnt As Integer
        Dim Emk_endL, mu_L_s, mu_L_end, Emk_endM, mu_M_s, mu_M_end As Double

        ReDim karray(100)
        ReDim mu_phos_b(100)
        ' Emk_endL is the Kr K-edge energy in keV, the same value myu_d_myu gives for Z = 36.
        ' mu_L_s is the coefficient just below the edge and mu_L_end the one just above it.
        Emk_endL = 14.3239 : mu_L_s = 0.07333019 : mu_L_end = 0.485674831
        ' The jump across the edge is 0.485674831 / 0.07333019 = 6.62 times. The split keeps this
        ' factor at the edge instead of spreading it over the cell.
        karray(0) = 0
        mu_phos_b(0) = 0  'E = 0.0000000
        karray(1) = 1
        mu_phos_b(1) = 0  'E = 1.0000000
        karray(2) = 2
        mu_phos_b(2) = 0  'E = 2.0000000
        karray(3) = 3
        mu_phos_b(3) = 0  'E = 3.0000000
        karray(4) = 4
        ' Krypton's 4 keV node, 2.315723214, is about 1.7 times argon's 1.352275468. The same ramp
        ' from 0 over 3 to 4 keV applies.
        mu_phos_b(4) = 2.315723214  'E = 4.0000000
        karray(5) = 5
        mu_phos_b(5) = 1.283337143  'E = 5.0000000
        karray(6) = 6
        mu_phos_b(6) = 0.785961696  'E = 6.0000000
        karray(7) = 7
        mu_phos_b(7) = 0.527865179  'E = 7.0000000
        karray(8) = 8
        mu_phos_b(8) = 0.361103179  'E = 8.0000000
        karray(9) = 9
        mu_phos_b(9) = 0.266790768  'E = 9.0000000
        karray(10) = 10
        mu_phos_b(10) = 0.196817768  'E = 10.0000000
        karray(11) = 11
        mu_phos_b(11) = 0.160286205  'E = 11.0000000
        karray(12) = 12
        mu_phos_b(12) = 0.12939992  'E = 12.0000000
        karray(13) = 13
        mu_phos_b(13) = 0.10293558  'E = 13.0000000
        ' Node 14, 0.080002813, is the left end of the split cell. The low-side formula ends at
        ' mu_L_s = 0.07333019 at the edge, so the value keeps falling from 14 keV to 14.3239 keV.
        karray(14) = 14
        mu_phos_b(14) = 0.080002813  'E = 14.0000000

        ' Node 15 is the first node above the edge: the value jumps from 0.080 at node 14 to
        ' 0.438. Plain interpolation across 14-15 keV would smear that jump over the whole cell.
        karray(15) = 15
        mu_phos_b(15) = 0.438116875  'E = 15.0000000
        karray(16) = 16
        mu_phos_b(16) = 0.374294196  'E = 16.0000000
        karray(17) = 17
        mu_phos_b(17) = 0.318260429  'E = 17.0000000
        karray(18) = 18
        mu_phos_b(18) = 0.27095458  'E = 18.0000000
        karray(19) = 19
        mu_phos_b(19) = 0.233596241  'E = 19.0000000
        karray(20) = 20
        ' Above the edge the values fall again, from 0.438116875 at 15 keV to 0.207812777 at 20
        ' keV.
        mu_phos_b(20) = 0.207812777  'E = 20.0000000
        karray(21) = 21
        mu_phos_b(21) = 0.188939071  'E = 21.0000000
        karray(22) = 22
        mu_phos_b(22) = 0.170877179  'E = 22.0000000
        karray(23) = 23
        mu_phos_b(23) = 0.153694438  'E = 23.0000000
        karray(24) = 24
        mu_phos_b(24) = 0.137349696  'E = 24.0000000
        karray(25) = 25
        mu_phos_b(25) = 0.122093607  'E = 25.0000000
        karray(26) = 26
        mu_phos_b(26) = 0.108109482  'E = 26.0000000
        karray(27) = 27
        mu_phos_b(27) = 0.095513295  'E = 27.0000000
        karray(28) = 28
        mu_phos_b(28) = 0.084570661  'E = 28.0000000
        karray(29) = 29
        mu_phos_b(29) = 0.075614536  'E = 29.0000000
        karray(30) = 30
        mu_phos_b(30) = 0.069228527  'E = 30.0000000
        karray(31) = 31
        mu_phos_b(31) = 0.064323982  'E = 31.0000000
        karray(32) = 32
        mu_phos_b(32) = 0.059640161  'E = 32.0000000
        karray(33) = 33
        mu_phos_b(33) = 0.055180804  'E = 33.0000000
        karray(34) = 34
        mu_phos_b(34) = 0.050949652  'E = 34.0000000
        karray(35) = 35
        mu_phos_b(35) = 0.046965411  'E = 35.0000000
        karray(36) = 36
        mu_phos_b(36) = 0.043243045  'E = 36.0000000
        karray(37) = 37
        mu_phos_b(37) = 0.039816223  'E = 37.0000000
        karray(38) = 38
        mu_phos_b(38) = 0.036707767  'E = 38.0000000
        karray(39) = 39
        mu_phos_b(39) = 0.033915805  'E = 39.0000000
        karray(40) = 40
        mu_phos_b(40) = 0.031451562  'E = 40.0000000
        karray(41) = 41
        mu_phos_b(41) = 0.029288474  'E = 41.0000000
        karray(42) = 42
        mu_phos_b(42) = 0.027380154  'E = 42.0000000
        karray(43) = 43
        mu_phos_b(43) = 0.025715377  'E = 43.0000000
        karray(44) = 44
        mu_phos_b(44) = 0.024195005  'E = 44.0000000
        karray(45) = 45
        mu_phos_b(45) = 0.022781629  'E = 45.0000000
        karray(46) = 46
        mu_phos_b(46) = 0.021456915  'E = 46.0000000
        karray(47) = 47
        mu_phos_b(47) = 0.020245182  'E = 47.0000000
        karray(48) = 48
        mu_phos_b(48) = 0.019084702  'E = 48.0000000
        karray(49) = 49
        mu_phos_b(49) = 0.017970237  'E = 49.0000000

        karray(50) = 50
        mu_phos_b(50) = 0.016929845  'E = 50.0000000
        karray(51) = 51
        mu_phos_b(51) = 0.015995325  'E = 51.0000000
        karray(52) = 52
        mu_phos_b(52) = 0.015143109  'E = 52.0000000
        karray(53) = 53
        mu_phos_b(53) = 0.014425571  'E = 53.0000000
        karray(54) = 54
        mu_phos_b(54) = 0.013737588  'E = 54.0000000
        karray(55) = 55
        mu_phos_b(55) = 0.013099362  'E = 55.0000000
        karray(56) = 56
        mu_phos_b(56) = 0.01249443  'E = 56.0000000
        karray(57) = 57
        mu_phos_b(57) = 0.011904089  'E = 57.0000000
        karray(58) = 58
        mu_phos_b(58) = 0.011344799  'E = 58.0000000
        karray(59) = 59
        mu_phos_b(59) = 0.010791869  'E = 59.0000000
        karray(60) = 60
        mu_phos_b(60) = 0.010262881  'E = 60.0000000
        karray(61) = 61
        mu_phos_b(61) = 0.009766441  'E = 61.0000000
        karray(62) = 62
        mu_phos_b(62) = 0.009330606  'E = 62.0000000
        karray(63) = 63
        mu_phos_b(63) = 0.008929189  'E = 63.0000000
        karray(64) = 64
        mu_phos_b(64) = 0.008570421  'E = 64.0000000
        karray(65) = 65
        mu_phos_b(65) = 0.008236717  'E = 65.0000000
        karray(66) = 66
        mu_phos_b(66) = 0.007928827  'E = 66.0000000
        karray(67) = 67
        mu_phos_b(67) = 0.00763852  'E = 67.0000000
        karray(68) = 68
        mu_phos_b(68) = 0.00736617  'E = 68.0000000
        karray(69) = 69
        mu_phos_b(69) = 0.007104669  'E = 69.0000000
        karray(70) = 70
        mu_phos_b(70) = 0.006858506  'E = 70.0000000
        karray(71) = 71
        mu_phos_b(71) = 0.006617207  'E = 71.0000000
        karray(72) = 72
        mu_phos_b(72) = 0.006390124  'E = 72.0000000
        karray(73) = 73
        mu_phos_b(73) = 0.006163789  'E = 73.0000000
        karray(74) = 74
        mu_phos_b(74) = 0.005950922  'E = 74.0000000
        karray(75) = 75
        mu_phos_b(75) = 0.005738429  'E = 75.0000000
        karray(76) = 76
        mu_phos_b(76) = 0.005534541  'E = 76.0000000
        karray(77) = 77
        mu_phos_b(77) = 0.005333271  'E = 77.0000000
        karray(78) = 78
        mu_phos_b(78) = 0.005135743  'E = 78.0000000
        karray(79) = 79
        mu_phos_b(79) = 0.004943452  'E = 79.0000000
        karray(80) = 80
        mu_phos_b(80) = 0.004751535  'E = 80.0000000
        karray(81) = 81
        mu_phos_b(81) = 0.004595158  'E = 81.0000000
        karray(82) = 82
        mu_phos_b(82) = 0.004438781  'E = 82.0000000
        karray(83) = 83
        mu_phos_b(83) = 0.00430111  'E = 83.0000000
        karray(84) = 84
        mu_phos_b(84) = 0.004181021  'E = 84.0000000
        karray(85) = 85
        mu_phos_b(85) = 0.004060933  'E = 85.0000000


        karray(86) = 86
        mu_phos_b(86) = 0.003956557  'E = 86.0000000
        karray(87) = 87
        mu_phos_b(87) = 0.003853304  'E = 87.0000000
        karray(88) = 88
        mu_phos_b(88) = 0.003752295  'E = 88.0000000
        karray(89) = 89
        mu_phos_b(89) = 0.003657758  'E = 89.0000000
        karray(90) = 90
        mu_phos_b(90) = 0.003563221  'E = 90.0000000
        karray(91) = 91
        mu_phos_b(91) = 0.003471565  'E = 91.0000000
        karray(92) = 92
        mu_phos_b(92) = 0.00338234  'E = 92.0000000
        karray(93) = 93
        mu_phos_b(93) = 0.003293116  'E = 93.0000000
        karray(94) = 94
        mu_phos_b(94) = 0.00320636  'E = 94.0000000
        karray(95) = 95
        mu_phos_b(95) = 0.00312054  'E = 95.0000000
        karray(96) = 96
        mu_phos_b(96) = 0.00303472  'E = 96.0000000
        karray(97) = 97
        mu_phos_b(97) = 0.002950733  'E = 97.0000000
        karray(98) = 98
        mu_phos_b(98) = 0.002867232  'E = 98.0000000
        karray(99) = 99
        mu_phos_b(99) = 0.002783694  'E = 99.0000000
        karray(100) = 100
        mu_phos_b(100) = 0.002706441  'E = 100.0000000

        cnt = 0
        ' E = 14.3239 itself also ends here with cnt = 15, so the exact edge enters the split
        ' branch below.
        While E >= karray(cnt)
            cnt = cnt + 1
        End While
        ' mcnt is the index of the first node above the edge, which is 15. It is derived from the
        ' table, so it stays consistent if Emk_endL changes.
        mcnt = 0
        ' A changed Emk_endL must stay below 100, like E, or this search reads past the end of
        ' karray.
        While Emk_endL >= karray(mcnt)
            mcnt = mcnt + 1
        End While

        ' Only the cell that holds the edge is split; every other energy takes the ordinary branch
        ' below.
        If cnt = mcnt Then
            ' E = 15 ends the search with cnt = 16 and so uses the ordinary branch, returning node
            ' 15's 0.438116875 exactly. Example at E = 14.2: (0.1239 * 0.080002813 + 0.2 *
            ' 0.07333019) / 0.3239 = 0.07588.
            If E < Emk_endL Then
                ' Interpolates from node cnt-1 up to the low-side edge value. At E = 14 this
                ' returns node 14 exactly (0.080002813).
                LinearAbsCoef_Kr_I0gas2_xls = ((Emk_endL - E) * mu_phos_b(cnt - 1) + (E - karray(cnt - 1)) * mu_L_s) / (Emk_endL - karray(cnt - 1))
            Else
                ' Interpolates from the high-side edge value up to node cnt, and E equal to the
                ' edge returns mu_L_end. Example at E = 14.5: (0.5 * 0.485674831 + 0.1761 *
                ' 0.438116875) / 0.6761 = 0.4733.
                LinearAbsCoef_Kr_I0gas2_xls = ((karray(cnt) - E) * mu_L_end + (E - Emk_endL) * mu_phos_b(cnt)) / (karray(cnt) - Emk_endL)
            End If
        Else
            ' Ordinary linear interpolation between neighbouring nodes, as in the other gas
            ' tables.
            LinearAbsCoef_Kr_I0gas2_xls = ((karray(cnt) - E) * mu_phos_b(cnt - 1) + (E - karray(cnt - 1)) * mu_phos_b(cnt)) / (karray(cnt) - karray(cnt - 1))
        End If
    End Function

End Module
