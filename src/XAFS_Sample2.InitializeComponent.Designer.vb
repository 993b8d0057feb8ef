Partial Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XAFS_Sample2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkHoldFilmStatus = New System.Windows.Forms.CheckBox
        Me.txtFilmthickness = New System.Windows.Forms.TextBox
        Me.txtSubstrateThickness = New System.Windows.Forms.TextBox
        Me.cmdSwap = New System.Windows.Forms.Button
        Me.chkSwapElmt9 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt8 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt7 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt6 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt5 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt4 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt3 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt2 = New System.Windows.Forms.CheckBox
        Me.chkSwapElmt1 = New System.Windows.Forms.CheckBox
        Me.cmdChangeTarget = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.optMrxMassCnt = New System.Windows.Forms.RadioButton
        Me.optMrxAtomCnt = New System.Windows.Forms.RadioButton
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.optTgtMassCnt = New System.Windows.Forms.RadioButton
        Me.optTgtAtomCnt = New System.Windows.Forms.RadioButton
        Me.Label54 = New System.Windows.Forms.Label
        Me.CommonDialog2Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1save = New System.Windows.Forms.SaveFileDialog
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.optSubstrate = New System.Windows.Forms.RadioButton
        Me.optFoil = New System.Windows.Forms.RadioButton
        Me.optPellet = New System.Windows.Forms.RadioButton
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.chkIncludeBNabsForEstimation = New System.Windows.Forms.CheckBox
        Me.cmdClearTarget = New System.Windows.Forms.Button
        Me.cmdAllClear = New System.Windows.Forms.Button
        Me.cmdClearMatrix = New System.Windows.Forms.Button
        Me.txtBNthickness = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.optEdgeL3 = New System.Windows.Forms.RadioButton
        Me.optEdgeK = New System.Windows.Forms.RadioButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtContent9 = New System.Windows.Forms.TextBox
        Me.txtContent8 = New System.Windows.Forms.TextBox
        Me.txtContent7 = New System.Windows.Forms.TextBox
        Me.txtContent6 = New System.Windows.Forms.TextBox
        Me.txtContent5 = New System.Windows.Forms.TextBox
        Me.txtContent4 = New System.Windows.Forms.TextBox
        Me.txtContent3 = New System.Windows.Forms.TextBox
        Me.txtContent2 = New System.Windows.Forms.TextBox
        Me.txtContent1 = New System.Windows.Forms.TextBox
        Me.txtContent0 = New System.Windows.Forms.TextBox
        Me.txtPelletDiameter = New System.Windows.Forms.TextBox
        Me.cmdCalculation = New System.Windows.Forms.Button
        Me.txtExp0_Dmu = New System.Windows.Forms.TextBox
        Me.txtMant0_Dmu = New System.Windows.Forms.TextBox
        Me.txtExp9 = New System.Windows.Forms.TextBox
        Me.txtExp8 = New System.Windows.Forms.TextBox
        Me.txtExp7 = New System.Windows.Forms.TextBox
        Me.txtExp6 = New System.Windows.Forms.TextBox
        Me.txtExp5 = New System.Windows.Forms.TextBox
        Me.txtExp4 = New System.Windows.Forms.TextBox
        Me.txtExp3 = New System.Windows.Forms.TextBox
        Me.txtExp2 = New System.Windows.Forms.TextBox
        Me.txtExp1 = New System.Windows.Forms.TextBox
        Me.txtExp0_mu = New System.Windows.Forms.TextBox
        Me.txtMant9 = New System.Windows.Forms.TextBox
        Me.txtMant8 = New System.Windows.Forms.TextBox
        Me.txtMant7 = New System.Windows.Forms.TextBox
        Me.txtMant6 = New System.Windows.Forms.TextBox
        Me.txtMant5 = New System.Windows.Forms.TextBox
        Me.txtMant4 = New System.Windows.Forms.TextBox
        Me.txtMant3 = New System.Windows.Forms.TextBox
        Me.txtMant2 = New System.Windows.Forms.TextBox
        Me.txtMant1 = New System.Windows.Forms.TextBox
        Me.txtMan0_mu = New System.Windows.Forms.TextBox
        Me.txtElement9 = New System.Windows.Forms.TextBox
        Me.txtElement8 = New System.Windows.Forms.TextBox
        Me.txtElement7 = New System.Windows.Forms.TextBox
        Me.txtElement6 = New System.Windows.Forms.TextBox
        Me.txtElement5 = New System.Windows.Forms.TextBox
        Me.txtElement4 = New System.Windows.Forms.TextBox
        Me.txtElement3 = New System.Windows.Forms.TextBox
        Me.txtElement2 = New System.Windows.Forms.TextBox
        Me.txtElement1 = New System.Windows.Forms.TextBox
        Me.lblI1gas = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.lblI0gas = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.lblMirrorAngle_higher = New System.Windows.Forms.Label
        Me.lblMirrorAngle_lower = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lblHldFS_FilmThickness = New System.Windows.Forms.Label
        Me.lblHldFS_TotMutFilm = New System.Windows.Forms.Label
        Me.lblHldFS_DmutFilm = New System.Windows.Forms.Label
        Me.lblHoldFilmStatus = New System.Windows.Forms.Label
        Me.lblSubstrateMut = New System.Windows.Forms.Label
        Me.lblMutOfSubstrate = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.lblThickness = New System.Windows.Forms.Label
        Me.lblAtomicCont9 = New System.Windows.Forms.Label
        Me.lblAtomicCont8 = New System.Windows.Forms.Label
        Me.lblAtomicCont7 = New System.Windows.Forms.Label
        Me.lblAtomicCont6 = New System.Windows.Forms.Label
        Me.lblAtomicCont5 = New System.Windows.Forms.Label
        Me.lblAtomicCont4 = New System.Windows.Forms.Label
        Me.lblAtomicCont3 = New System.Windows.Forms.Label
        Me.lblAtomicCont2 = New System.Windows.Forms.Label
        Me.lblAtomicCont1 = New System.Windows.Forms.Label
        Me.lblAtomicCont0 = New System.Windows.Forms.Label
        Me.lblAtmCntTgt = New System.Windows.Forms.Label
        Me.lblAtmCntMrx = New System.Windows.Forms.Label
        Me.lblAtmOrWgtCntMrx = New System.Windows.Forms.Label
        Me.Shape1 = New System.Windows.Forms.Label
        Me.lblTotalMutTitle = New System.Windows.Forms.Label
        Me.lblTotalMut = New System.Windows.Forms.Label
        Me.lblFix = New System.Windows.Forms.Label
        Me.lblEffMutOrTotMutFilm = New System.Windows.Forms.Label
        Me.lblTotMutFilm = New System.Windows.Forms.Label
        Me.lblPercent = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblMatrixOrSubstrate = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.lblMmOrMg3 = New System.Windows.Forms.Label
        Me.lblBNweight = New System.Windows.Forms.Label
        Me.lblBNweightTitle = New System.Windows.Forms.Label
        Me.lblDMutFilm = New System.Windows.Forms.Label
        Me.lblMmorMg2 = New System.Windows.Forms.Label
        Me.lblBNThickness = New System.Windows.Forms.Label
        Me.lblAbsByBNOrDmutfilm = New System.Windows.Forms.Label
        Me.lblWavelength = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblPhotonEnergy = New System.Windows.Forms.Label
        Me.lblStatusTitle = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblMut = New System.Windows.Forms.Label
        Me.lblDMut = New System.Windows.Forms.Label
        Me.lblRecommendedWeight = New System.Windows.Forms.Label
        Me.lblAtmOrWgtCntTgt = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblDMutTitle = New System.Windows.Forms.Label
        Me.lblMutTitle = New System.Windows.Forms.Label
        Me.lblMmOrMg = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblRecommendedWeightTitle = New System.Windows.Forms.Label
        Me.lblDiameterOfPellet = New System.Windows.Forms.Label
        Me.lbl_mm_or_gcm3 = New System.Windows.Forms.Label
        Me.lblX10_9 = New System.Windows.Forms.Label
        Me.lblX10_8 = New System.Windows.Forms.Label
        Me.lblX10_7 = New System.Windows.Forms.Label
        Me.lblX10_6 = New System.Windows.Forms.Label
        Me.lblX10_5 = New System.Windows.Forms.Label
        Me.lblX10_4 = New System.Windows.Forms.Label
        Me.lblX10_3 = New System.Windows.Forms.Label
        Me.lblX10_2 = New System.Windows.Forms.Label
        Me.lblX10_1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtElement0 = New System.Windows.Forms.TextBox
        Me.lblI1Abs = New System.Windows.Forms.Label
        Me.lblI0Abs = New System.Windows.Forms.Label
        Me.lblMirrorAngle_Recom = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lbl_cm2_1 = New System.Windows.Forms.Label
        Me.lbl_cm2_2 = New System.Windows.Forms.Label
        Me.lbl_cm2_4 = New System.Windows.Forms.Label
        Me.lbl_cm2_3 = New System.Windows.Forms.Label
        Me.lbl_cm2_8 = New System.Windows.Forms.Label
        Me.lbl_cm2_7 = New System.Windows.Forms.Label
        Me.lbl_cm2_6 = New System.Windows.Forms.Label
        Me.lbl_cm2_5 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.lbl_cm2_9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        'chkHoldFilmStatus
        Me.chkHoldFilmStatus.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkHoldFilmStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHoldFilmStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHoldFilmStatus.Location = New System.Drawing.Point(335, 526)
        Me.chkHoldFilmStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkHoldFilmStatus.Name = "chkHoldFilmStatus"
        Me.chkHoldFilmStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkHoldFilmStatus.Size = New System.Drawing.Size(17, 26)
        Me.chkHoldFilmStatus.TabIndex = 152
        Me.chkHoldFilmStatus.Text = "Check11"
        Me.chkHoldFilmStatus.UseVisualStyleBackColor = False
        'txtFilmthickness
        Me.txtFilmthickness.AcceptsReturn = True
        Me.txtFilmthickness.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFilmthickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFilmthickness.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFilmthickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFilmthickness.Location = New System.Drawing.Point(358, 497)
        Me.txtFilmthickness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFilmthickness.MaxLength = 0
        Me.txtFilmthickness.Name = "txtFilmthickness"
        Me.txtFilmthickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFilmthickness.Size = New System.Drawing.Size(50, 25)
        Me.txtFilmthickness.TabIndex = 45
        Me.txtFilmthickness.Text = "txtFilmthickness"
        Me.txtFilmthickness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtSubstrateThickness
        Me.txtSubstrateThickness.AcceptsReturn = True
        Me.txtSubstrateThickness.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSubstrateThickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSubstrateThickness.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSubstrateThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSubstrateThickness.Location = New System.Drawing.Point(435, 280)
        Me.txtSubstrateThickness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSubstrateThickness.MaxLength = 0
        Me.txtSubstrateThickness.Name = "txtSubstrateThickness"
        Me.txtSubstrateThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSubstrateThickness.Size = New System.Drawing.Size(73, 25)
        Me.txtSubstrateThickness.TabIndex = 43
        Me.txtSubstrateThickness.TabStop = False
        Me.txtSubstrateThickness.Text = "txtSubstrateThickness"
        Me.txtSubstrateThickness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'cmdSwap
        Me.cmdSwap.BackColor = System.Drawing.Color.Red
        Me.cmdSwap.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSwap.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSwap.ForeColor = System.Drawing.SystemColors.Window
        Me.cmdSwap.Location = New System.Drawing.Point(234, 206)
        Me.cmdSwap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdSwap.Name = "cmdSwap"
        Me.cmdSwap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSwap.Size = New System.Drawing.Size(57, 26)
        Me.cmdSwap.TabIndex = 142
        Me.cmdSwap.TabStop = False
        Me.cmdSwap.Text = "swap"
        Me.cmdSwap.UseVisualStyleBackColor = False
        'chkSwapElmt9
        Me.chkSwapElmt9.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt9.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt9.Location = New System.Drawing.Point(2, 266)
        Me.chkSwapElmt9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt9.Name = "chkSwapElmt9"
        Me.chkSwapElmt9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt9.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt9.TabIndex = 141
        Me.chkSwapElmt9.Text = "Check10"
        Me.chkSwapElmt9.UseVisualStyleBackColor = False
        'chkSwapElmt8
        Me.chkSwapElmt8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt8.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt8.Location = New System.Drawing.Point(2, 233)
        Me.chkSwapElmt8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt8.Name = "chkSwapElmt8"
        Me.chkSwapElmt8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt8.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt8.TabIndex = 140
        Me.chkSwapElmt8.Text = "Check9"
        Me.chkSwapElmt8.UseVisualStyleBackColor = False
        'chkSwapElmt7
        Me.chkSwapElmt7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt7.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt7.Location = New System.Drawing.Point(2, 201)
        Me.chkSwapElmt7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt7.Name = "chkSwapElmt7"
        Me.chkSwapElmt7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt7.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt7.TabIndex = 139
        Me.chkSwapElmt7.Text = "Check8"
        Me.chkSwapElmt7.UseVisualStyleBackColor = False
        'chkSwapElmt6
        Me.chkSwapElmt6.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt6.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt6.Location = New System.Drawing.Point(2, 168)
        Me.chkSwapElmt6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt6.Name = "chkSwapElmt6"
        Me.chkSwapElmt6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt6.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt6.TabIndex = 138
        Me.chkSwapElmt6.Text = "Check7"
        Me.chkSwapElmt6.UseVisualStyleBackColor = False
        'chkSwapElmt5
        Me.chkSwapElmt5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt5.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt5.Location = New System.Drawing.Point(2, 137)
        Me.chkSwapElmt5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt5.Name = "chkSwapElmt5"
        Me.chkSwapElmt5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt5.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt5.TabIndex = 137
        Me.chkSwapElmt5.Text = "Check6"
        Me.chkSwapElmt5.UseVisualStyleBackColor = False
        'chkSwapElmt4
        Me.chkSwapElmt4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt4.Location = New System.Drawing.Point(2, 104)
        Me.chkSwapElmt4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt4.Name = "chkSwapElmt4"
        Me.chkSwapElmt4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt4.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt4.TabIndex = 136
        Me.chkSwapElmt4.Text = "Check5"
        Me.chkSwapElmt4.UseVisualStyleBackColor = False
        'chkSwapElmt3
        Me.chkSwapElmt3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt3.Location = New System.Drawing.Point(2, 73)
        Me.chkSwapElmt3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt3.Name = "chkSwapElmt3"
        Me.chkSwapElmt3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt3.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt3.TabIndex = 135
        Me.chkSwapElmt3.Text = "Check4"
        Me.chkSwapElmt3.UseVisualStyleBackColor = False
        'chkSwapElmt2
        Me.chkSwapElmt2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt2.Location = New System.Drawing.Point(2, 41)
        Me.chkSwapElmt2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt2.Name = "chkSwapElmt2"
        Me.chkSwapElmt2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt2.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt2.TabIndex = 134
        Me.chkSwapElmt2.Text = "Check3"
        Me.chkSwapElmt2.UseVisualStyleBackColor = False
        'chkSwapElmt1
        Me.chkSwapElmt1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkSwapElmt1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSwapElmt1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSwapElmt1.Location = New System.Drawing.Point(2, 7)
        Me.chkSwapElmt1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkSwapElmt1.Name = "chkSwapElmt1"
        Me.chkSwapElmt1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSwapElmt1.Size = New System.Drawing.Size(17, 21)
        Me.chkSwapElmt1.TabIndex = 133
        Me.chkSwapElmt1.Text = "Check2"
        Me.chkSwapElmt1.UseVisualStyleBackColor = False
        'cmdChangeTarget
        Me.cmdChangeTarget.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChangeTarget.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChangeTarget.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdChangeTarget.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChangeTarget.Location = New System.Drawing.Point(213, 206)
        Me.cmdChangeTarget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdChangeTarget.Name = "cmdChangeTarget"
        Me.cmdChangeTarget.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChangeTarget.Size = New System.Drawing.Size(95, 26)
        Me.cmdChangeTarget.TabIndex = 132
        Me.cmdChangeTarget.TabStop = False
        Me.cmdChangeTarget.Text = "swap target"
        Me.cmdChangeTarget.UseVisualStyleBackColor = False
        'Frame4
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.optMrxMassCnt)
        Me.Frame4.Controls.Add(Me.optMrxAtomCnt)
        Me.Frame4.Controls.Add(Me.Label72)
        Me.Frame4.Controls.Add(Me.Label71)
        Me.Frame4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Frame4.ForeColor = System.Drawing.Color.Red
        Me.Frame4.Location = New System.Drawing.Point(126, 187)
        Me.Frame4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame4.Size = New System.Drawing.Size(74, 55)
        Me.Frame4.TabIndex = 127
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "content"
        'optMrxMassCnt
        Me.optMrxMassCnt.BackColor = System.Drawing.SystemColors.Control
        Me.optMrxMassCnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMrxMassCnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMrxMassCnt.Location = New System.Drawing.Point(46, 30)
        Me.optMrxMassCnt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optMrxMassCnt.Name = "optMrxMassCnt"
        Me.optMrxMassCnt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMrxMassCnt.Size = New System.Drawing.Size(17, 21)
        Me.optMrxMassCnt.TabIndex = 131
        Me.optMrxMassCnt.Text = "Option8"
        Me.optMrxMassCnt.UseVisualStyleBackColor = False
        'optMrxAtomCnt
        Me.optMrxAtomCnt.BackColor = System.Drawing.SystemColors.Control
        Me.optMrxAtomCnt.Checked = True
        Me.optMrxAtomCnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMrxAtomCnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMrxAtomCnt.Location = New System.Drawing.Point(16, 30)
        Me.optMrxAtomCnt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optMrxAtomCnt.Name = "optMrxAtomCnt"
        Me.optMrxAtomCnt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMrxAtomCnt.Size = New System.Drawing.Size(17, 21)
        Me.optMrxAtomCnt.TabIndex = 130
        Me.optMrxAtomCnt.TabStop = True
        Me.optMrxAtomCnt.Text = "Option7"
        Me.optMrxAtomCnt.UseVisualStyleBackColor = False
        'Label72
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(38, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(40, 15)
        Me.Label72.TabIndex = 129
        Me.Label72.Text = "Mass"
        'Label71
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(3, 17)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(40, 15)
        Me.Label71.TabIndex = 128
        Me.Label71.Text = "Atom"
        'Frame3
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Label53)
        Me.Frame3.Controls.Add(Me.optTgtMassCnt)
        Me.Frame3.Controls.Add(Me.optTgtAtomCnt)
        Me.Frame3.Controls.Add(Me.Label54)
        Me.Frame3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame3.ForeColor = System.Drawing.Color.Red
        Me.Frame3.Location = New System.Drawing.Point(126, 37)
        Me.Frame3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(74, 55)
        Me.Frame3.TabIndex = 109
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "content"
        'Label53
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(38, 21)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(39, 15)
        Me.Label53.TabIndex = 110
        Me.Label53.Text = "Mass"
        'optTgtMassCnt
        Me.optTgtMassCnt.BackColor = System.Drawing.SystemColors.Control
        Me.optTgtMassCnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTgtMassCnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTgtMassCnt.Location = New System.Drawing.Point(47, 36)
        Me.optTgtMassCnt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optTgtMassCnt.Name = "optTgtMassCnt"
        Me.optTgtMassCnt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTgtMassCnt.Size = New System.Drawing.Size(17, 17)
        Me.optTgtMassCnt.TabIndex = 113
        Me.optTgtMassCnt.Text = "Option6"
        Me.optTgtMassCnt.UseVisualStyleBackColor = False
        'optTgtAtomCnt
        Me.optTgtAtomCnt.BackColor = System.Drawing.SystemColors.Control
        Me.optTgtAtomCnt.Checked = True
        Me.optTgtAtomCnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTgtAtomCnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTgtAtomCnt.Location = New System.Drawing.Point(16, 36)
        Me.optTgtAtomCnt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optTgtAtomCnt.Name = "optTgtAtomCnt"
        Me.optTgtAtomCnt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTgtAtomCnt.Size = New System.Drawing.Size(17, 17)
        Me.optTgtAtomCnt.TabIndex = 112
        Me.optTgtAtomCnt.TabStop = True
        Me.optTgtAtomCnt.Text = "Option5"
        Me.optTgtAtomCnt.UseVisualStyleBackColor = False
        'Label54
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(2, 21)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(39, 15)
        Me.Label54.TabIndex = 111
        Me.Label54.Text = "Atom"
        'CommonDialog1save
        Me.CommonDialog1save.FileName = "sample1"
        'Frame2
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.optSubstrate)
        Me.Frame2.Controls.Add(Me.optFoil)
        Me.Frame2.Controls.Add(Me.optPellet)
        Me.Frame2.Controls.Add(Me.Label56)
        Me.Frame2.Controls.Add(Me.Label52)
        Me.Frame2.Controls.Add(Me.Label51)
        Me.Frame2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Frame2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.Color.Blue
        Me.Frame2.Location = New System.Drawing.Point(335, 191)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame2.Size = New System.Drawing.Size(135, 55)
        Me.Frame2.TabIndex = 100
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "sample form"
        'optSubstrate
        Me.optSubstrate.BackColor = System.Drawing.SystemColors.Control
        Me.optSubstrate.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSubstrate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSubstrate.Location = New System.Drawing.Point(96, 31)
        Me.optSubstrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optSubstrate.Name = "optSubstrate"
        Me.optSubstrate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSubstrate.Size = New System.Drawing.Size(17, 21)
        Me.optSubstrate.TabIndex = 145
        Me.optSubstrate.Text = "Option9"
        Me.optSubstrate.UseVisualStyleBackColor = False
        'optFoil
        Me.optFoil.BackColor = System.Drawing.SystemColors.Control
        Me.optFoil.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFoil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optFoil.Location = New System.Drawing.Point(53, 31)
        Me.optFoil.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optFoil.Name = "optFoil"
        Me.optFoil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optFoil.Size = New System.Drawing.Size(17, 21)
        Me.optFoil.TabIndex = 106
        Me.optFoil.Text = "Option4"
        Me.optFoil.UseVisualStyleBackColor = False
        'optPellet
        Me.optPellet.BackColor = System.Drawing.SystemColors.Control
        Me.optPellet.Checked = True
        Me.optPellet.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPellet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPellet.Location = New System.Drawing.Point(16, 31)
        Me.optPellet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optPellet.Name = "optPellet"
        Me.optPellet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPellet.Size = New System.Drawing.Size(17, 21)
        Me.optPellet.TabIndex = 104
        Me.optPellet.TabStop = True
        Me.optPellet.Text = "Option3"
        Me.optPellet.UseVisualStyleBackColor = False
        'Label56
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(71, 15)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(60, 17)
        Me.Label56.TabIndex = 144
        Me.Label56.Text = "substrate"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label52
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(46, 15)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(25, 17)
        Me.Label52.TabIndex = 107
        Me.Label52.Text = "foil"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label51
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(2, 15)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(39, 17)
        Me.Label51.TabIndex = 105
        Me.Label51.Text = "pellet"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'chkIncludeBNabsForEstimation
        Me.chkIncludeBNabsForEstimation.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.chkIncludeBNabsForEstimation.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIncludeBNabsForEstimation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncludeBNabsForEstimation.Location = New System.Drawing.Point(335, 494)
        Me.chkIncludeBNabsForEstimation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkIncludeBNabsForEstimation.Name = "chkIncludeBNabsForEstimation"
        Me.chkIncludeBNabsForEstimation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIncludeBNabsForEstimation.Size = New System.Drawing.Size(17, 26)
        Me.chkIncludeBNabsForEstimation.TabIndex = 98
        Me.chkIncludeBNabsForEstimation.Text = "Check1"
        Me.chkIncludeBNabsForEstimation.UseVisualStyleBackColor = False
        'cmdClearTarget
        Me.cmdClearTarget.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearTarget.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClearTarget.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdClearTarget.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClearTarget.Location = New System.Drawing.Point(20, 70)
        Me.cmdClearTarget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdClearTarget.Name = "cmdClearTarget"
        Me.cmdClearTarget.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClearTarget.Size = New System.Drawing.Size(95, 25)
        Me.cmdClearTarget.TabIndex = 97
        Me.cmdClearTarget.TabStop = False
        Me.cmdClearTarget.Text = "clear target"
        Me.cmdClearTarget.UseVisualStyleBackColor = False
        'cmdAllClear
        Me.cmdAllClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAllClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAllClear.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAllClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAllClear.Location = New System.Drawing.Point(513, 52)
        Me.cmdAllClear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdAllClear.Name = "cmdAllClear"
        Me.cmdAllClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAllClear.Size = New System.Drawing.Size(95, 25)
        Me.cmdAllClear.TabIndex = 95
        Me.cmdAllClear.TabStop = False
        Me.cmdAllClear.Text = "all clear"
        Me.cmdAllClear.UseVisualStyleBackColor = False
        'cmdClearMatrix
        Me.cmdClearMatrix.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearMatrix.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClearMatrix.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdClearMatrix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClearMatrix.Location = New System.Drawing.Point(20, 217)
        Me.cmdClearMatrix.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdClearMatrix.Name = "cmdClearMatrix"
        Me.cmdClearMatrix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClearMatrix.Size = New System.Drawing.Size(95, 25)
        Me.cmdClearMatrix.TabIndex = 94
        Me.cmdClearMatrix.TabStop = False
        Me.cmdClearMatrix.Text = "clear matrix"
        Me.cmdClearMatrix.UseVisualStyleBackColor = False
        'txtBNthickness
        Me.txtBNthickness.AcceptsReturn = True
        Me.txtBNthickness.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBNthickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBNthickness.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBNthickness.ForeColor = System.Drawing.Color.Black
        Me.txtBNthickness.Location = New System.Drawing.Point(354, 497)
        Me.txtBNthickness.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBNthickness.MaxLength = 0
        Me.txtBNthickness.Name = "txtBNthickness"
        Me.txtBNthickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBNthickness.Size = New System.Drawing.Size(54, 25)
        Me.txtBNthickness.TabIndex = 44
        Me.txtBNthickness.Text = "txtBNthickness"
        Me.txtBNthickness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Frame1
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optEdgeL3)
        Me.Frame1.Controls.Add(Me.optEdgeK)
        Me.Frame1.Controls.Add(Me.Label28)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Frame1.Location = New System.Drawing.Point(236, 37)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(55, 55)
        Me.Frame1.TabIndex = 70
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "edge"
        'optEdgeL3
        Me.optEdgeL3.BackColor = System.Drawing.SystemColors.Control
        Me.optEdgeL3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optEdgeL3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optEdgeL3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optEdgeL3.Location = New System.Drawing.Point(31, 36)
        Me.optEdgeL3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optEdgeL3.Name = "optEdgeL3"
        Me.optEdgeL3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optEdgeL3.Size = New System.Drawing.Size(17, 17)
        Me.optEdgeL3.TabIndex = 78
        Me.optEdgeL3.Text = "Option2"
        Me.optEdgeL3.UseVisualStyleBackColor = False
        'optEdgeK
        Me.optEdgeK.BackColor = System.Drawing.SystemColors.Control
        Me.optEdgeK.Checked = True
        Me.optEdgeK.Cursor = System.Windows.Forms.Cursors.Default
        Me.optEdgeK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optEdgeK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optEdgeK.Location = New System.Drawing.Point(8, 36)
        Me.optEdgeK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optEdgeK.Name = "optEdgeK"
        Me.optEdgeK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optEdgeK.Size = New System.Drawing.Size(17, 17)
        Me.optEdgeK.TabIndex = 77
        Me.optEdgeK.TabStop = True
        Me.optEdgeK.Text = "Option1"
        Me.optEdgeK.UseVisualStyleBackColor = False
        'Label28
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(24, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(25, 15)
        Me.Label28.TabIndex = 72
        Me.Label28.Text = " L3"
        'Label19
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(5, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(25, 15)
        Me.Label19.TabIndex = 71
        Me.Label19.Text = " K"
        'txtContent9
        Me.txtContent9.AcceptsReturn = True
        Me.txtContent9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent9.Location = New System.Drawing.Point(79, 529)
        Me.txtContent9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent9.MaxLength = 0
        Me.txtContent9.Name = "txtContent9"
        Me.txtContent9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent9.Size = New System.Drawing.Size(42, 25)
        Me.txtContent9.TabIndex = 19
        Me.txtContent9.Text = "txtContent9"
        Me.txtContent9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent8
        Me.txtContent8.AcceptsReturn = True
        Me.txtContent8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent8.Location = New System.Drawing.Point(79, 497)
        Me.txtContent8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent8.MaxLength = 0
        Me.txtContent8.Name = "txtContent8"
        Me.txtContent8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent8.Size = New System.Drawing.Size(42, 25)
        Me.txtContent8.TabIndex = 17
        Me.txtContent8.Text = "txtContent8"
        Me.txtContent8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent7
        Me.txtContent7.AcceptsReturn = True
        Me.txtContent7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent7.Location = New System.Drawing.Point(79, 464)
        Me.txtContent7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent7.MaxLength = 0
        Me.txtContent7.Name = "txtContent7"
        Me.txtContent7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent7.Size = New System.Drawing.Size(42, 25)
        Me.txtContent7.TabIndex = 15
        Me.txtContent7.Text = "txtContent7"
        Me.txtContent7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent6
        Me.txtContent6.AcceptsReturn = True
        Me.txtContent6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent6.Location = New System.Drawing.Point(79, 434)
        Me.txtContent6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent6.MaxLength = 0
        Me.txtContent6.Name = "txtContent6"
        Me.txtContent6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent6.Size = New System.Drawing.Size(42, 25)
        Me.txtContent6.TabIndex = 13
        Me.txtContent6.Text = "txtContent6"
        Me.txtContent6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent5
        Me.txtContent5.AcceptsReturn = True
        Me.txtContent5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent5.Location = New System.Drawing.Point(79, 401)
        Me.txtContent5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent5.MaxLength = 0
        Me.txtContent5.Name = "txtContent5"
        Me.txtContent5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent5.Size = New System.Drawing.Size(42, 25)
        Me.txtContent5.TabIndex = 11
        Me.txtContent5.Text = "txtContent5"
        Me.txtContent5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent4
        Me.txtContent4.AcceptsReturn = True
        Me.txtContent4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent4.Location = New System.Drawing.Point(79, 369)
        Me.txtContent4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent4.MaxLength = 0
        Me.txtContent4.Name = "txtContent4"
        Me.txtContent4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent4.Size = New System.Drawing.Size(42, 25)
        Me.txtContent4.TabIndex = 9
        Me.txtContent4.Text = "txtContent4"
        Me.txtContent4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent3
        Me.txtContent3.AcceptsReturn = True
        Me.txtContent3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent3.Location = New System.Drawing.Point(79, 337)
        Me.txtContent3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent3.MaxLength = 0
        Me.txtContent3.Name = "txtContent3"
        Me.txtContent3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent3.Size = New System.Drawing.Size(42, 25)
        Me.txtContent3.TabIndex = 7
        Me.txtContent3.Text = "txtContent3"
        Me.txtContent3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent2
        Me.txtContent2.AcceptsReturn = True
        Me.txtContent2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent2.Location = New System.Drawing.Point(79, 305)
        Me.txtContent2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent2.MaxLength = 0
        Me.txtContent2.Name = "txtContent2"
        Me.txtContent2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent2.Size = New System.Drawing.Size(42, 25)
        Me.txtContent2.TabIndex = 5
        Me.txtContent2.Text = "txtContent2"
        Me.txtContent2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent1
        Me.txtContent1.AcceptsReturn = True
        Me.txtContent1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent1.Location = New System.Drawing.Point(79, 273)
        Me.txtContent1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent1.MaxLength = 0
        Me.txtContent1.Name = "txtContent1"
        Me.txtContent1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent1.Size = New System.Drawing.Size(42, 25)
        Me.txtContent1.TabIndex = 3
        Me.txtContent1.Text = "txtContent1"
        Me.txtContent1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtContent0
        Me.txtContent0.AcceptsReturn = True
        Me.txtContent0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtContent0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContent0.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtContent0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContent0.Location = New System.Drawing.Point(79, 135)
        Me.txtContent0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContent0.MaxLength = 0
        Me.txtContent0.Name = "txtContent0"
        Me.txtContent0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContent0.Size = New System.Drawing.Size(42, 25)
        Me.txtContent0.TabIndex = 1
        Me.txtContent0.Text = "txtContent0"
        Me.txtContent0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtPelletDiameter
        Me.txtPelletDiameter.AcceptsReturn = True
        Me.txtPelletDiameter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPelletDiameter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPelletDiameter.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPelletDiameter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPelletDiameter.Location = New System.Drawing.Point(486, 221)
        Me.txtPelletDiameter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPelletDiameter.MaxLength = 0
        Me.txtPelletDiameter.Name = "txtPelletDiameter"
        Me.txtPelletDiameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPelletDiameter.Size = New System.Drawing.Size(73, 25)
        Me.txtPelletDiameter.TabIndex = 42
        Me.txtPelletDiameter.Text = "txtPelletDiameter"
        Me.txtPelletDiameter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'cmdCalculation
        Me.cmdCalculation.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalculation.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalculation.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCalculation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalculation.Location = New System.Drawing.Point(394, 273)
        Me.cmdCalculation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCalculation.Name = "cmdCalculation"
        Me.cmdCalculation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalculation.Size = New System.Drawing.Size(152, 38)
        Me.cmdCalculation.TabIndex = 23
        Me.cmdCalculation.Text = "calculation"
        Me.cmdCalculation.UseVisualStyleBackColor = False
        'txtExp0_Dmu
        Me.txtExp0_Dmu.AcceptsReturn = True
        Me.txtExp0_Dmu.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp0_Dmu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp0_Dmu.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp0_Dmu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp0_Dmu.Location = New System.Drawing.Point(251, 115)
        Me.txtExp0_Dmu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp0_Dmu.MaxLength = 0
        Me.txtExp0_Dmu.Name = "txtExp0_Dmu"
        Me.txtExp0_Dmu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp0_Dmu.Size = New System.Drawing.Size(32, 25)
        Me.txtExp0_Dmu.TabIndex = 23
        Me.txtExp0_Dmu.TabStop = False
        Me.txtExp0_Dmu.Text = "txtExp0_Dmu"
        Me.txtExp0_Dmu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant0_Dmu
        Me.txtMant0_Dmu.AcceptsReturn = True
        Me.txtMant0_Dmu.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant0_Dmu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant0_Dmu.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant0_Dmu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant0_Dmu.Location = New System.Drawing.Point(182, 115)
        Me.txtMant0_Dmu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant0_Dmu.MaxLength = 0
        Me.txtMant0_Dmu.Name = "txtMant0_Dmu"
        Me.txtMant0_Dmu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant0_Dmu.Size = New System.Drawing.Size(42, 25)
        Me.txtMant0_Dmu.TabIndex = 22
        Me.txtMant0_Dmu.TabStop = False
        Me.txtMant0_Dmu.Text = "txtMant0_Dmu"
        Me.txtMant0_Dmu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp9
        Me.txtExp9.AcceptsReturn = True
        Me.txtExp9.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp9.Location = New System.Drawing.Point(251, 527)
        Me.txtExp9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp9.MaxLength = 0
        Me.txtExp9.Name = "txtExp9"
        Me.txtExp9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp9.Size = New System.Drawing.Size(32, 25)
        Me.txtExp9.TabIndex = 41
        Me.txtExp9.TabStop = False
        Me.txtExp9.Text = "txtExp9"
        Me.txtExp9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp8
        Me.txtExp8.AcceptsReturn = True
        Me.txtExp8.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp8.Location = New System.Drawing.Point(251, 497)
        Me.txtExp8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp8.MaxLength = 0
        Me.txtExp8.Name = "txtExp8"
        Me.txtExp8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp8.Size = New System.Drawing.Size(32, 25)
        Me.txtExp8.TabIndex = 39
        Me.txtExp8.TabStop = False
        Me.txtExp8.Text = "txtExp8"
        Me.txtExp8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp7
        Me.txtExp7.AcceptsReturn = True
        Me.txtExp7.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp7.Location = New System.Drawing.Point(251, 464)
        Me.txtExp7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp7.MaxLength = 0
        Me.txtExp7.Name = "txtExp7"
        Me.txtExp7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp7.Size = New System.Drawing.Size(32, 25)
        Me.txtExp7.TabIndex = 37
        Me.txtExp7.TabStop = False
        Me.txtExp7.Text = "txtExp7"
        Me.txtExp7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp6
        Me.txtExp6.AcceptsReturn = True
        Me.txtExp6.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp6.Location = New System.Drawing.Point(251, 432)
        Me.txtExp6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp6.MaxLength = 0
        Me.txtExp6.Name = "txtExp6"
        Me.txtExp6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp6.Size = New System.Drawing.Size(32, 25)
        Me.txtExp6.TabIndex = 35
        Me.txtExp6.TabStop = False
        Me.txtExp6.Text = "txtExp6"
        Me.txtExp6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp5
        Me.txtExp5.AcceptsReturn = True
        Me.txtExp5.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp5.Location = New System.Drawing.Point(251, 400)
        Me.txtExp5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp5.MaxLength = 0
        Me.txtExp5.Name = "txtExp5"
        Me.txtExp5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp5.Size = New System.Drawing.Size(32, 25)
        Me.txtExp5.TabIndex = 33
        Me.txtExp5.TabStop = False
        Me.txtExp5.Text = "txtExp5"
        Me.txtExp5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp4
        Me.txtExp4.AcceptsReturn = True
        Me.txtExp4.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp4.Location = New System.Drawing.Point(251, 368)
        Me.txtExp4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp4.MaxLength = 0
        Me.txtExp4.Name = "txtExp4"
        Me.txtExp4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp4.Size = New System.Drawing.Size(32, 25)
        Me.txtExp4.TabIndex = 31
        Me.txtExp4.TabStop = False
        Me.txtExp4.Text = "txtExp4"
        Me.txtExp4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp3
        Me.txtExp3.AcceptsReturn = True
        Me.txtExp3.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp3.Location = New System.Drawing.Point(251, 336)
        Me.txtExp3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp3.MaxLength = 0
        Me.txtExp3.Name = "txtExp3"
        Me.txtExp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp3.Size = New System.Drawing.Size(32, 25)
        Me.txtExp3.TabIndex = 29
        Me.txtExp3.TabStop = False
        Me.txtExp3.Text = "txtExp3"
        Me.txtExp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp2
        Me.txtExp2.AcceptsReturn = True
        Me.txtExp2.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp2.Location = New System.Drawing.Point(251, 304)
        Me.txtExp2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp2.MaxLength = 0
        Me.txtExp2.Name = "txtExp2"
        Me.txtExp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp2.Size = New System.Drawing.Size(32, 25)
        Me.txtExp2.TabIndex = 27
        Me.txtExp2.TabStop = False
        Me.txtExp2.Text = "txtExp2"
        Me.txtExp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp1
        Me.txtExp1.AcceptsReturn = True
        Me.txtExp1.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp1.Location = New System.Drawing.Point(251, 272)
        Me.txtExp1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp1.MaxLength = 0
        Me.txtExp1.Name = "txtExp1"
        Me.txtExp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp1.Size = New System.Drawing.Size(32, 25)
        Me.txtExp1.TabIndex = 25
        Me.txtExp1.TabStop = False
        Me.txtExp1.Text = "txtExp1"
        Me.txtExp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtExp0_mu
        Me.txtExp0_mu.AcceptsReturn = True
        Me.txtExp0_mu.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp0_mu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp0_mu.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtExp0_mu.ForeColor = System.Drawing.Color.Black
        Me.txtExp0_mu.Location = New System.Drawing.Point(251, 156)
        Me.txtExp0_mu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtExp0_mu.MaxLength = 0
        Me.txtExp0_mu.Name = "txtExp0_mu"
        Me.txtExp0_mu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp0_mu.Size = New System.Drawing.Size(32, 25)
        Me.txtExp0_mu.TabIndex = 21
        Me.txtExp0_mu.TabStop = False
        Me.txtExp0_mu.Text = "txtExp0_mu"
        Me.txtExp0_mu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant9
        Me.txtMant9.AcceptsReturn = True
        Me.txtMant9.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant9.Location = New System.Drawing.Point(182, 529)
        Me.txtMant9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant9.MaxLength = 0
        Me.txtMant9.Name = "txtMant9"
        Me.txtMant9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant9.Size = New System.Drawing.Size(42, 25)
        Me.txtMant9.TabIndex = 40
        Me.txtMant9.TabStop = False
        Me.txtMant9.Text = "txtMant9"
        Me.txtMant9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant8
        Me.txtMant8.AcceptsReturn = True
        Me.txtMant8.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant8.Location = New System.Drawing.Point(182, 497)
        Me.txtMant8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant8.MaxLength = 0
        Me.txtMant8.Name = "txtMant8"
        Me.txtMant8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant8.Size = New System.Drawing.Size(42, 25)
        Me.txtMant8.TabIndex = 38
        Me.txtMant8.TabStop = False
        Me.txtMant8.Text = "txtMant8"
        Me.txtMant8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant7
        Me.txtMant7.AcceptsReturn = True
        Me.txtMant7.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant7.Location = New System.Drawing.Point(182, 464)
        Me.txtMant7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant7.MaxLength = 0
        Me.txtMant7.Name = "txtMant7"
        Me.txtMant7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant7.Size = New System.Drawing.Size(42, 25)
        Me.txtMant7.TabIndex = 36
        Me.txtMant7.TabStop = False
        Me.txtMant7.Text = "txtMant7"
        Me.txtMant7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant6
        Me.txtMant6.AcceptsReturn = True
        Me.txtMant6.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant6.Location = New System.Drawing.Point(182, 434)
        Me.txtMant6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant6.MaxLength = 0
        Me.txtMant6.Name = "txtMant6"
        Me.txtMant6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant6.Size = New System.Drawing.Size(42, 25)
        Me.txtMant6.TabIndex = 34
        Me.txtMant6.TabStop = False
        Me.txtMant6.Text = "txtMant6"
        Me.txtMant6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant5
        Me.txtMant5.AcceptsReturn = True
        Me.txtMant5.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant5.Location = New System.Drawing.Point(182, 401)
        Me.txtMant5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant5.MaxLength = 0
        Me.txtMant5.Name = "txtMant5"
        Me.txtMant5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant5.Size = New System.Drawing.Size(42, 25)
        Me.txtMant5.TabIndex = 32
        Me.txtMant5.TabStop = False
        Me.txtMant5.Text = "txtMant5"
        Me.txtMant5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant4
        Me.txtMant4.AcceptsReturn = True
        Me.txtMant4.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant4.Location = New System.Drawing.Point(182, 369)
        Me.txtMant4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant4.MaxLength = 0
        Me.txtMant4.Name = "txtMant4"
        Me.txtMant4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant4.Size = New System.Drawing.Size(42, 25)
        Me.txtMant4.TabIndex = 30
        Me.txtMant4.TabStop = False
        Me.txtMant4.Text = "txtMant4"
        Me.txtMant4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant3
        Me.txtMant3.AcceptsReturn = True
        Me.txtMant3.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant3.Location = New System.Drawing.Point(182, 337)
        Me.txtMant3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant3.MaxLength = 0
        Me.txtMant3.Name = "txtMant3"
        Me.txtMant3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant3.Size = New System.Drawing.Size(42, 25)
        Me.txtMant3.TabIndex = 28
        Me.txtMant3.TabStop = False
        Me.txtMant3.Text = "txtMant3"
        Me.txtMant3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant2
        Me.txtMant2.AcceptsReturn = True
        Me.txtMant2.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant2.Location = New System.Drawing.Point(182, 305)
        Me.txtMant2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant2.MaxLength = 0
        Me.txtMant2.Name = "txtMant2"
        Me.txtMant2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant2.Size = New System.Drawing.Size(42, 25)
        Me.txtMant2.TabIndex = 26
        Me.txtMant2.TabStop = False
        Me.txtMant2.Text = "txtMant2"
        Me.txtMant2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMant1
        Me.txtMant1.AcceptsReturn = True
        Me.txtMant1.BackColor = System.Drawing.SystemColors.Window
        Me.txtMant1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMant1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMant1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMant1.Location = New System.Drawing.Point(182, 273)
        Me.txtMant1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMant1.MaxLength = 0
        Me.txtMant1.Name = "txtMant1"
        Me.txtMant1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMant1.Size = New System.Drawing.Size(42, 25)
        Me.txtMant1.TabIndex = 24
        Me.txtMant1.TabStop = False
        Me.txtMant1.Text = "txtMant1"
        Me.txtMant1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtMan0_mu
        Me.txtMan0_mu.AcceptsReturn = True
        Me.txtMan0_mu.BackColor = System.Drawing.SystemColors.Window
        Me.txtMan0_mu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMan0_mu.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMan0_mu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMan0_mu.Location = New System.Drawing.Point(182, 156)
        Me.txtMan0_mu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMan0_mu.MaxLength = 0
        Me.txtMan0_mu.Name = "txtMan0_mu"
        Me.txtMan0_mu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMan0_mu.Size = New System.Drawing.Size(42, 25)
        Me.txtMan0_mu.TabIndex = 20
        Me.txtMan0_mu.TabStop = False
        Me.txtMan0_mu.Text = "txtMan0_mu"
        Me.txtMan0_mu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement9
        Me.txtElement9.AcceptsReturn = True
        Me.txtElement9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement9.Location = New System.Drawing.Point(30, 529)
        Me.txtElement9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement9.MaxLength = 0
        Me.txtElement9.Name = "txtElement9"
        Me.txtElement9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement9.Size = New System.Drawing.Size(42, 25)
        Me.txtElement9.TabIndex = 18
        Me.txtElement9.Text = "txtElement9"
        Me.txtElement9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement8
        Me.txtElement8.AcceptsReturn = True
        Me.txtElement8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement8.Location = New System.Drawing.Point(30, 497)
        Me.txtElement8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement8.MaxLength = 0
        Me.txtElement8.Name = "txtElement8"
        Me.txtElement8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement8.Size = New System.Drawing.Size(42, 25)
        Me.txtElement8.TabIndex = 16
        Me.txtElement8.Text = "txtElement8"
        Me.txtElement8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement7
        Me.txtElement7.AcceptsReturn = True
        Me.txtElement7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement7.Location = New System.Drawing.Point(30, 464)
        Me.txtElement7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement7.MaxLength = 0
        Me.txtElement7.Name = "txtElement7"
        Me.txtElement7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement7.Size = New System.Drawing.Size(42, 25)
        Me.txtElement7.TabIndex = 14
        Me.txtElement7.Text = "txtElement7"
        Me.txtElement7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement6
        Me.txtElement6.AcceptsReturn = True
        Me.txtElement6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement6.Location = New System.Drawing.Point(30, 434)
        Me.txtElement6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement6.MaxLength = 0
        Me.txtElement6.Name = "txtElement6"
        Me.txtElement6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement6.Size = New System.Drawing.Size(42, 25)
        Me.txtElement6.TabIndex = 12
        Me.txtElement6.Text = "txtElement6"
        Me.txtElement6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement5
        Me.txtElement5.AcceptsReturn = True
        Me.txtElement5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement5.Location = New System.Drawing.Point(30, 401)
        Me.txtElement5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement5.MaxLength = 0
        Me.txtElement5.Name = "txtElement5"
        Me.txtElement5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement5.Size = New System.Drawing.Size(42, 25)
        Me.txtElement5.TabIndex = 10
        Me.txtElement5.Text = "txtElement5"
        Me.txtElement5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement4
        Me.txtElement4.AcceptsReturn = True
        Me.txtElement4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement4.Location = New System.Drawing.Point(30, 369)
        Me.txtElement4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement4.MaxLength = 0
        Me.txtElement4.Name = "txtElement4"
        Me.txtElement4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement4.Size = New System.Drawing.Size(42, 25)
        Me.txtElement4.TabIndex = 8
        Me.txtElement4.Text = "txtElement4"
        Me.txtElement4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement3
        Me.txtElement3.AcceptsReturn = True
        Me.txtElement3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement3.Location = New System.Drawing.Point(30, 337)
        Me.txtElement3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement3.MaxLength = 0
        Me.txtElement3.Name = "txtElement3"
        Me.txtElement3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement3.Size = New System.Drawing.Size(42, 25)
        Me.txtElement3.TabIndex = 6
        Me.txtElement3.Text = "txtElement3"
        Me.txtElement3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement2
        Me.txtElement2.AcceptsReturn = True
        Me.txtElement2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement2.Location = New System.Drawing.Point(30, 305)
        Me.txtElement2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement2.MaxLength = 0
        Me.txtElement2.Name = "txtElement2"
        Me.txtElement2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement2.Size = New System.Drawing.Size(42, 25)
        Me.txtElement2.TabIndex = 4
        Me.txtElement2.Text = "txtElement2"
        Me.txtElement2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtElement1
        Me.txtElement1.AcceptsReturn = True
        Me.txtElement1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtElement1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtElement1.Location = New System.Drawing.Point(30, 273)
        Me.txtElement1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement1.MaxLength = 0
        Me.txtElement1.Name = "txtElement1"
        Me.txtElement1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtElement1.Size = New System.Drawing.Size(42, 25)
        Me.txtElement1.TabIndex = 2
        Me.txtElement1.Text = "txtElement1"
        Me.txtElement1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lblI1gas
        Me.lblI1gas.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblI1gas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI1gas.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblI1gas.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblI1gas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblI1gas.Location = New System.Drawing.Point(416, 136)
        Me.lblI1gas.Name = "lblI1gas"
        Me.lblI1gas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblI1gas.Size = New System.Drawing.Size(82, 19)
        Me.lblI1gas.TabIndex = 164
        Me.lblI1gas.Text = "lblI1gas"
        Me.lblI1gas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label86
        Me.Label86.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label86.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(436, 120)
        Me.Label86.Name = "Label86"
        Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label86.Size = New System.Drawing.Size(41, 22)
        Me.Label86.TabIndex = 163
        Me.Label86.Text = "I1 gas"
        'lblI0gas
        Me.lblI0gas.BackColor = System.Drawing.Color.Transparent
        Me.lblI0gas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI0gas.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblI0gas.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblI0gas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblI0gas.Location = New System.Drawing.Point(328, 136)
        Me.lblI0gas.Name = "lblI0gas"
        Me.lblI0gas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblI0gas.Size = New System.Drawing.Size(82, 19)
        Me.lblI0gas.TabIndex = 162
        Me.lblI0gas.Text = "lblI0gas"
        Me.lblI0gas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label84
        Me.Label84.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label84.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label84.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(348, 120)
        Me.Label84.Name = "Label84"
        Me.Label84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label84.Size = New System.Drawing.Size(49, 20)
        Me.Label84.TabIndex = 161
        Me.Label84.Text = "I0 gas"
        'Label83
        Me.Label83.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label83.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(416, 96)
        Me.Label83.Name = "Label83"
        Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label83.Size = New System.Drawing.Size(9, 17)
        Me.Label83.TabIndex = 160
        Me.Label83.Text = "-"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lblMirrorAngle_higher
        Me.lblMirrorAngle_higher.BackColor = System.Drawing.Color.Transparent
        Me.lblMirrorAngle_higher.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMirrorAngle_higher.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMirrorAngle_higher.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMirrorAngle_higher.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMirrorAngle_higher.Location = New System.Drawing.Point(427, 94)
        Me.lblMirrorAngle_higher.Name = "lblMirrorAngle_higher"
        Me.lblMirrorAngle_higher.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMirrorAngle_higher.Size = New System.Drawing.Size(33, 17)
        Me.lblMirrorAngle_higher.TabIndex = 159
        Me.lblMirrorAngle_higher.Text = "lblMirrorAngle_higher"
        Me.lblMirrorAngle_higher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblMirrorAngle_lower
        Me.lblMirrorAngle_lower.BackColor = System.Drawing.Color.Transparent
        Me.lblMirrorAngle_lower.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMirrorAngle_lower.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMirrorAngle_lower.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMirrorAngle_lower.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMirrorAngle_lower.Location = New System.Drawing.Point(328, 94)
        Me.lblMirrorAngle_lower.Name = "lblMirrorAngle_lower"
        Me.lblMirrorAngle_lower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMirrorAngle_lower.Size = New System.Drawing.Size(33, 17)
        Me.lblMirrorAngle_lower.TabIndex = 158
        Me.lblMirrorAngle_lower.Text = "lblMirrorAngle_lower"
        Me.lblMirrorAngle_lower.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label80
        Me.Label80.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(350, 78)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(119, 14)
        Me.Label80.TabIndex = 157
        Me.Label80.Text = "mirror angle"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lblHldFS_FilmThickness
        Me.lblHldFS_FilmThickness.BackColor = System.Drawing.Color.Transparent
        Me.lblHldFS_FilmThickness.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHldFS_FilmThickness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHldFS_FilmThickness.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHldFS_FilmThickness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHldFS_FilmThickness.Location = New System.Drawing.Point(434, 497)
        Me.lblHldFS_FilmThickness.Name = "lblHldFS_FilmThickness"
        Me.lblHldFS_FilmThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHldFS_FilmThickness.Size = New System.Drawing.Size(57, 20)
        Me.lblHldFS_FilmThickness.TabIndex = 156
        Me.lblHldFS_FilmThickness.Text = "lblHldFS_FilmThickness"
        Me.lblHldFS_FilmThickness.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblHldFS_TotMutFilm
        Me.lblHldFS_TotMutFilm.BackColor = System.Drawing.Color.Transparent
        Me.lblHldFS_TotMutFilm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHldFS_TotMutFilm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHldFS_TotMutFilm.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHldFS_TotMutFilm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHldFS_TotMutFilm.Location = New System.Drawing.Point(523, 523)
        Me.lblHldFS_TotMutFilm.Name = "lblHldFS_TotMutFilm"
        Me.lblHldFS_TotMutFilm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHldFS_TotMutFilm.Size = New System.Drawing.Size(64, 20)
        Me.lblHldFS_TotMutFilm.TabIndex = 155
        Me.lblHldFS_TotMutFilm.Text = "lblHldFS_TotMutFilm"
        Me.lblHldFS_TotMutFilm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblHldFS_DmutFilm
        Me.lblHldFS_DmutFilm.BackColor = System.Drawing.Color.Transparent
        Me.lblHldFS_DmutFilm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHldFS_DmutFilm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHldFS_DmutFilm.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHldFS_DmutFilm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHldFS_DmutFilm.Location = New System.Drawing.Point(523, 482)
        Me.lblHldFS_DmutFilm.Name = "lblHldFS_DmutFilm"
        Me.lblHldFS_DmutFilm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHldFS_DmutFilm.Size = New System.Drawing.Size(64, 20)
        Me.lblHldFS_DmutFilm.TabIndex = 154
        Me.lblHldFS_DmutFilm.Text = "lblHldFS_DmutFilm"
        Me.lblHldFS_DmutFilm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblHoldFilmStatus
        Me.lblHoldFilmStatus.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblHoldFilmStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHoldFilmStatus.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHoldFilmStatus.ForeColor = System.Drawing.Color.Black
        Me.lblHoldFilmStatus.Location = New System.Drawing.Point(355, 532)
        Me.lblHoldFilmStatus.Name = "lblHoldFilmStatus"
        Me.lblHoldFilmStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHoldFilmStatus.Size = New System.Drawing.Size(90, 22)
        Me.lblHoldFilmStatus.TabIndex = 153
        Me.lblHoldFilmStatus.Text = " hold film status"
        'lblSubstrateMut
        Me.lblSubstrateMut.BackColor = System.Drawing.Color.Transparent
        Me.lblSubstrateMut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSubstrateMut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSubstrateMut.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSubstrateMut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSubstrateMut.Location = New System.Drawing.Point(413, 409)
        Me.lblSubstrateMut.Name = "lblSubstrateMut"
        Me.lblSubstrateMut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSubstrateMut.Size = New System.Drawing.Size(121, 30)
        Me.lblSubstrateMut.TabIndex = 150
        Me.lblSubstrateMut.Text = "Label75"
        Me.lblSubstrateMut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lblMutOfSubstrate
        Me.lblMutOfSubstrate.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblMutOfSubstrate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMutOfSubstrate.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMutOfSubstrate.ForeColor = System.Drawing.Color.Black
        Me.lblMutOfSubstrate.Location = New System.Drawing.Point(427, 390)
        Me.lblMutOfSubstrate.Name = "lblMutOfSubstrate"
        Me.lblMutOfSubstrate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMutOfSubstrate.Size = New System.Drawing.Size(97, 19)
        Me.lblMutOfSubstrate.TabIndex = 149
        Me.lblMutOfSubstrate.Text = "μt of substrate"
        'Label73
        Me.Label73.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(523, 279)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(25, 22)
        Me.Label73.TabIndex = 148
        Me.Label73.Text = "mm"
        'lblThickness
        Me.lblThickness.BackColor = System.Drawing.Color.Transparent
        Me.lblThickness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblThickness.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblThickness.ForeColor = System.Drawing.Color.Black
        Me.lblThickness.Location = New System.Drawing.Point(445, 259)
        Me.lblThickness.Name = "lblThickness"
        Me.lblThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblThickness.Size = New System.Drawing.Size(57, 22)
        Me.lblThickness.TabIndex = 146
        Me.lblThickness.Text = "thickness"
        'lblAtomicCont9
        Me.lblAtomicCont9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont9.Location = New System.Drawing.Point(126, 529)
        Me.lblAtomicCont9.Name = "lblAtomicCont9"
        Me.lblAtomicCont9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont9.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont9.TabIndex = 126
        Me.lblAtomicCont9.Text = "lblAtomicCont9"
        'lblAtomicCont8
        Me.lblAtomicCont8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont8.Location = New System.Drawing.Point(126, 497)
        Me.lblAtomicCont8.Name = "lblAtomicCont8"
        Me.lblAtomicCont8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont8.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont8.TabIndex = 125
        Me.lblAtomicCont8.Text = "lblAtomicCont8"
        'lblAtomicCont7
        Me.lblAtomicCont7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont7.Location = New System.Drawing.Point(126, 464)
        Me.lblAtomicCont7.Name = "lblAtomicCont7"
        Me.lblAtomicCont7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont7.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont7.TabIndex = 124
        Me.lblAtomicCont7.Text = "lblAtomicCont7"
        'lblAtomicCont6
        Me.lblAtomicCont6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont6.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont6.Location = New System.Drawing.Point(126, 434)
        Me.lblAtomicCont6.Name = "lblAtomicCont6"
        Me.lblAtomicCont6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont6.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont6.TabIndex = 123
        Me.lblAtomicCont6.Text = "lblAtomicCont6"
        'lblAtomicCont5
        Me.lblAtomicCont5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont5.Location = New System.Drawing.Point(126, 401)
        Me.lblAtomicCont5.Name = "lblAtomicCont5"
        Me.lblAtomicCont5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont5.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont5.TabIndex = 122
        Me.lblAtomicCont5.Text = "lblAtomicCont5"
        'lblAtomicCont4
        Me.lblAtomicCont4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont4.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont4.Location = New System.Drawing.Point(126, 369)
        Me.lblAtomicCont4.Name = "lblAtomicCont4"
        Me.lblAtomicCont4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont4.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont4.TabIndex = 121
        Me.lblAtomicCont4.Text = "lblAtomicCont4"
        'lblAtomicCont3
        Me.lblAtomicCont3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont3.Location = New System.Drawing.Point(126, 337)
        Me.lblAtomicCont3.Name = "lblAtomicCont3"
        Me.lblAtomicCont3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont3.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont3.TabIndex = 120
        Me.lblAtomicCont3.Text = "lblAtomicCont3"
        'lblAtomicCont2
        Me.lblAtomicCont2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont2.Location = New System.Drawing.Point(126, 305)
        Me.lblAtomicCont2.Name = "lblAtomicCont2"
        Me.lblAtomicCont2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont2.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont2.TabIndex = 119
        Me.lblAtomicCont2.Text = "lblAtomicCont2"
        'lblAtomicCont1
        Me.lblAtomicCont1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont1.Location = New System.Drawing.Point(126, 273)
        Me.lblAtomicCont1.Name = "lblAtomicCont1"
        Me.lblAtomicCont1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont1.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont1.TabIndex = 118
        Me.lblAtomicCont1.Text = "lblAtomicCont1"
        'lblAtomicCont0
        Me.lblAtomicCont0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAtomicCont0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAtomicCont0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtomicCont0.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtomicCont0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAtomicCont0.Location = New System.Drawing.Point(126, 135)
        Me.lblAtomicCont0.Name = "lblAtomicCont0"
        Me.lblAtomicCont0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtomicCont0.Size = New System.Drawing.Size(41, 19)
        Me.lblAtomicCont0.TabIndex = 117
        Me.lblAtomicCont0.Text = "lblAtomicCont0"
        'lblAtmCntTgt
        Me.lblAtmCntTgt.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblAtmCntTgt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtmCntTgt.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtmCntTgt.ForeColor = System.Drawing.Color.Black
        Me.lblAtmCntTgt.Location = New System.Drawing.Point(124, 98)
        Me.lblAtmCntTgt.Name = "lblAtmCntTgt"
        Me.lblAtmCntTgt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtmCntTgt.Size = New System.Drawing.Size(50, 40)
        Me.lblAtmCntTgt.TabIndex = 116
        Me.lblAtmCntTgt.Text = " atomic content"
        Me.lblAtmCntTgt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblAtmCntMrx
        Me.lblAtmCntMrx.BackColor = System.Drawing.Color.Transparent
        Me.lblAtmCntMrx.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtmCntMrx.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtmCntMrx.ForeColor = System.Drawing.Color.Black
        Me.lblAtmCntMrx.Location = New System.Drawing.Point(123, 237)
        Me.lblAtmCntMrx.Name = "lblAtmCntMrx"
        Me.lblAtmCntMrx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtmCntMrx.Size = New System.Drawing.Size(50, 40)
        Me.lblAtmCntMrx.TabIndex = 115
        Me.lblAtmCntMrx.Text = " atomic content"
        Me.lblAtmCntMrx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblAtmOrWgtCntMrx
        Me.lblAtmOrWgtCntMrx.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblAtmOrWgtCntMrx.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblAtmOrWgtCntMrx.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtmOrWgtCntMrx.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtmOrWgtCntMrx.ForeColor = System.Drawing.Color.Black
        Me.lblAtmOrWgtCntMrx.Location = New System.Drawing.Point(75, 238)
        Me.lblAtmOrWgtCntMrx.Name = "lblAtmOrWgtCntMrx"
        Me.lblAtmOrWgtCntMrx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtmOrWgtCntMrx.Size = New System.Drawing.Size(50, 40)
        Me.lblAtmOrWgtCntMrx.TabIndex = 114
        Me.lblAtmOrWgtCntMrx.Text = "atomic content"
        Me.lblAtmOrWgtCntMrx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Shape1
        Me.Shape1.BackColor = System.Drawing.Color.Transparent
        Me.Shape1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Shape1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Shape1.ForeColor = System.Drawing.Color.ForestGreen
        Me.Shape1.Location = New System.Drawing.Point(423, 409)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(145, 54)
        Me.Shape1.TabIndex = 165
        'lblTotalMutTitle
        Me.lblTotalMutTitle.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblTotalMutTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalMutTitle.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotalMutTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTotalMutTitle.Location = New System.Drawing.Point(358, 418)
        Me.lblTotalMutTitle.Name = "lblTotalMutTitle"
        Me.lblTotalMutTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalMutTitle.Size = New System.Drawing.Size(49, 16)
        Me.lblTotalMutTitle.TabIndex = 101
        Me.lblTotalMutTitle.Text = "total μt"
        'lblTotalMut
        Me.lblTotalMut.BackColor = System.Drawing.Color.White
        Me.lblTotalMut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalMut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalMut.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotalMut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalMut.Location = New System.Drawing.Point(358, 434)
        Me.lblTotalMut.Name = "lblTotalMut"
        Me.lblTotalMut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalMut.Size = New System.Drawing.Size(49, 22)
        Me.lblTotalMut.TabIndex = 100
        Me.lblTotalMut.Text = "lblTotalMut"
        Me.lblTotalMut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblFix
        Me.lblFix.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblFix.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFix.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFix.ForeColor = System.Drawing.Color.Black
        Me.lblFix.Location = New System.Drawing.Point(325, 476)
        Me.lblFix.Name = "lblFix"
        Me.lblFix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFix.Size = New System.Drawing.Size(30, 20)
        Me.lblFix.TabIndex = 99
        Me.lblFix.Text = "fix"
        Me.lblFix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblEffMutOrTotMutFilm
        Me.lblEffMutOrTotMutFilm.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblEffMutOrTotMutFilm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEffMutOrTotMutFilm.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEffMutOrTotMutFilm.ForeColor = System.Drawing.Color.Black
        Me.lblEffMutOrTotMutFilm.Location = New System.Drawing.Point(525, 506)
        Me.lblEffMutOrTotMutFilm.Name = "lblEffMutOrTotMutFilm"
        Me.lblEffMutOrTotMutFilm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEffMutOrTotMutFilm.Size = New System.Drawing.Size(82, 16)
        Me.lblEffMutOrTotMutFilm.TabIndex = 93
        Me.lblEffMutOrTotMutFilm.Text = "effective μt"
        'lblTotMutFilm
        Me.lblTotMutFilm.BackColor = System.Drawing.Color.White
        Me.lblTotMutFilm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotMutFilm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotMutFilm.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotMutFilm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotMutFilm.Location = New System.Drawing.Point(534, 521)
        Me.lblTotMutFilm.Name = "lblTotMutFilm"
        Me.lblTotMutFilm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotMutFilm.Size = New System.Drawing.Size(50, 20)
        Me.lblTotMutFilm.TabIndex = 92
        Me.lblTotMutFilm.Text = "lblTotMutFilm"
        Me.lblTotMutFilm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblPercent
        Me.lblPercent.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblPercent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPercent.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPercent.ForeColor = System.Drawing.Color.Black
        Me.lblPercent.Location = New System.Drawing.Point(592, 485)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPercent.Size = New System.Drawing.Size(19, 14)
        Me.lblPercent.TabIndex = 91
        Me.lblPercent.Text = "%"
        'Line2
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(321, 182)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(1, 385)
        Me.Line2.TabIndex = 166
        'Label43
        Me.Label43.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Blue
        Me.Label43.Location = New System.Drawing.Point(226, 250)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(34, 19)
        Me.Label43.TabIndex = 90
        Me.Label43.Text = "μa"
        'Label42
        Me.Label42.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(24, 250)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(55, 20)
        Me.Label42.TabIndex = 89
        Me.Label42.Text = "element"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblMatrixOrSubstrate
        Me.lblMatrixOrSubstrate.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblMatrixOrSubstrate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMatrixOrSubstrate.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMatrixOrSubstrate.ForeColor = System.Drawing.Color.Goldenrod
        Me.lblMatrixOrSubstrate.Location = New System.Drawing.Point(5, 189)
        Me.lblMatrixOrSubstrate.Name = "lblMatrixOrSubstrate"
        Me.lblMatrixOrSubstrate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMatrixOrSubstrate.Size = New System.Drawing.Size(121, 30)
        Me.lblMatrixOrSubstrate.TabIndex = 88
        Me.lblMatrixOrSubstrate.Text = "Matrix"
        Me.lblMatrixOrSubstrate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label40
        Me.Label40.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Goldenrod
        Me.Label40.Location = New System.Drawing.Point(16, 35)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(97, 33)
        Me.Label40.TabIndex = 87
        Me.Label40.Text = "Target"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lblMmOrMg3
        Me.lblMmOrMg3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblMmOrMg3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMmOrMg3.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMmOrMg3.ForeColor = System.Drawing.Color.Black
        Me.lblMmOrMg3.Location = New System.Drawing.Point(499, 499)
        Me.lblMmOrMg3.Name = "lblMmOrMg3"
        Me.lblMmOrMg3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMmOrMg3.Size = New System.Drawing.Size(30, 15)
        Me.lblMmOrMg3.TabIndex = 86
        Me.lblMmOrMg3.Text = "mg"
        'lblBNweight
        Me.lblBNweight.BackColor = System.Drawing.Color.White
        Me.lblBNweight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBNweight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBNweight.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBNweight.ForeColor = System.Drawing.Color.Black
        Me.lblBNweight.Location = New System.Drawing.Point(446, 497)
        Me.lblBNweight.Name = "lblBNweight"
        Me.lblBNweight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBNweight.Size = New System.Drawing.Size(56, 20)
        Me.lblBNweight.TabIndex = 85
        Me.lblBNweight.Text = "lblBNweight"
        Me.lblBNweight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblBNweightTitle
        Me.lblBNweightTitle.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblBNweightTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBNweightTitle.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBNweightTitle.ForeColor = System.Drawing.Color.Black
        Me.lblBNweightTitle.Location = New System.Drawing.Point(424, 479)
        Me.lblBNweightTitle.Name = "lblBNweightTitle"
        Me.lblBNweightTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBNweightTitle.Size = New System.Drawing.Size(80, 15)
        Me.lblBNweightTitle.TabIndex = 84
        Me.lblBNweightTitle.Text = "BN weight"
        Me.lblBNweightTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblDMutFilm
        Me.lblDMutFilm.BackColor = System.Drawing.Color.White
        Me.lblDMutFilm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDMutFilm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDMutFilm.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDMutFilm.ForeColor = System.Drawing.Color.Black
        Me.lblDMutFilm.Location = New System.Drawing.Point(534, 481)
        Me.lblDMutFilm.Name = "lblDMutFilm"
        Me.lblDMutFilm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDMutFilm.Size = New System.Drawing.Size(50, 20)
        Me.lblDMutFilm.TabIndex = 83
        Me.lblDMutFilm.Text = "lblDMutFilm"
        Me.lblDMutFilm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblMmorMg2
        Me.lblMmorMg2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblMmorMg2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMmorMg2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMmorMg2.ForeColor = System.Drawing.Color.Black
        Me.lblMmorMg2.Location = New System.Drawing.Point(409, 502)
        Me.lblMmorMg2.Name = "lblMmorMg2"
        Me.lblMmorMg2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMmorMg2.Size = New System.Drawing.Size(30, 15)
        Me.lblMmorMg2.TabIndex = 82
        Me.lblMmorMg2.Text = "mm"
        'lblBNThickness
        Me.lblBNThickness.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblBNThickness.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBNThickness.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBNThickness.ForeColor = System.Drawing.Color.Black
        Me.lblBNThickness.Location = New System.Drawing.Point(347, 479)
        Me.lblBNThickness.Name = "lblBNThickness"
        Me.lblBNThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBNThickness.Size = New System.Drawing.Size(80, 15)
        Me.lblBNThickness.TabIndex = 80
        Me.lblBNThickness.Text = "BN thickness"
        Me.lblBNThickness.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblAbsByBNOrDmutfilm
        Me.lblAbsByBNOrDmutfilm.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblAbsByBNOrDmutfilm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAbsByBNOrDmutfilm.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAbsByBNOrDmutfilm.ForeColor = System.Drawing.Color.Black
        Me.lblAbsByBNOrDmutfilm.Location = New System.Drawing.Point(511, 464)
        Me.lblAbsByBNOrDmutfilm.Name = "lblAbsByBNOrDmutfilm"
        Me.lblAbsByBNOrDmutfilm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAbsByBNOrDmutfilm.Size = New System.Drawing.Size(104, 16)
        Me.lblAbsByBNOrDmutfilm.TabIndex = 79
        Me.lblAbsByBNOrDmutfilm.Text = "absorption by BN"
        Me.lblAbsByBNOrDmutfilm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lblWavelength
        Me.lblWavelength.BackColor = System.Drawing.Color.White
        Me.lblWavelength.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWavelength.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWavelength.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWavelength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWavelength.Location = New System.Drawing.Point(427, 51)
        Me.lblWavelength.Name = "lblWavelength"
        Me.lblWavelength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWavelength.Size = New System.Drawing.Size(57, 17)
        Me.lblWavelength.TabIndex = 76
        Me.lblWavelength.Text = "lblWavelength"
        Me.lblWavelength.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label31
        Me.Label31.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(424, 35)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(74, 16)
        Me.Label31.TabIndex = 75
        Me.Label31.Text = "wavelength"
        'lblPhotonEnergy
        Me.lblPhotonEnergy.BackColor = System.Drawing.Color.White
        Me.lblPhotonEnergy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPhotonEnergy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPhotonEnergy.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPhotonEnergy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPhotonEnergy.Location = New System.Drawing.Point(328, 51)
        Me.lblPhotonEnergy.Name = "lblPhotonEnergy"
        Me.lblPhotonEnergy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPhotonEnergy.Size = New System.Drawing.Size(57, 17)
        Me.lblPhotonEnergy.TabIndex = 74
        Me.lblPhotonEnergy.Text = "lblPhotonEnergy"
        Me.lblPhotonEnergy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblStatusTitle
        Me.lblStatusTitle.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblStatusTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatusTitle.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatusTitle.ForeColor = System.Drawing.Color.Black
        Me.lblStatusTitle.Location = New System.Drawing.Point(338, 379)
        Me.lblStatusTitle.Name = "lblStatusTitle"
        Me.lblStatusTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatusTitle.Size = New System.Drawing.Size(41, 21)
        Me.lblStatusTitle.TabIndex = 69
        Me.lblStatusTitle.Text = "status"
        'lblStatus
        Me.lblStatus.BackColor = System.Drawing.SystemColors.Window
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatus.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatus.Location = New System.Drawing.Point(382, 377)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatus.Size = New System.Drawing.Size(178, 15)
        Me.lblStatus.TabIndex = 68
        Me.lblStatus.Text = "lblStatus"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblMut
        Me.lblMut.BackColor = System.Drawing.SystemColors.Window
        Me.lblMut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMut.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMut.Location = New System.Drawing.Point(438, 434)
        Me.lblMut.Name = "lblMut"
        Me.lblMut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMut.Size = New System.Drawing.Size(49, 22)
        Me.lblMut.TabIndex = 67
        Me.lblMut.Text = "lblMut"
        Me.lblMut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblDMut
        Me.lblDMut.BackColor = System.Drawing.SystemColors.Window
        Me.lblDMut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDMut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDMut.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDMut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDMut.Location = New System.Drawing.Point(501, 434)
        Me.lblDMut.Name = "lblDMut"
        Me.lblDMut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDMut.Size = New System.Drawing.Size(49, 22)
        Me.lblDMut.TabIndex = 66
        Me.lblDMut.Text = "lblDMut"
        Me.lblDMut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblRecommendedWeight
        Me.lblRecommendedWeight.BackColor = System.Drawing.SystemColors.Window
        Me.lblRecommendedWeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecommendedWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecommendedWeight.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRecommendedWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecommendedWeight.Location = New System.Drawing.Point(402, 336)
        Me.lblRecommendedWeight.Name = "lblRecommendedWeight"
        Me.lblRecommendedWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecommendedWeight.Size = New System.Drawing.Size(129, 25)
        Me.lblRecommendedWeight.TabIndex = 65
        Me.lblRecommendedWeight.Text = "lblRecommendedWeight"
        Me.lblRecommendedWeight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblAtmOrWgtCntTgt
        Me.lblAtmOrWgtCntTgt.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblAtmOrWgtCntTgt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAtmOrWgtCntTgt.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAtmOrWgtCntTgt.ForeColor = System.Drawing.Color.Black
        Me.lblAtmOrWgtCntTgt.Location = New System.Drawing.Point(75, 99)
        Me.lblAtmOrWgtCntTgt.Name = "lblAtmOrWgtCntTgt"
        Me.lblAtmOrWgtCntTgt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAtmOrWgtCntTgt.Size = New System.Drawing.Size(50, 40)
        Me.lblAtmOrWgtCntTgt.TabIndex = 64
        Me.lblAtmOrWgtCntTgt.Text = "atomic content"
        Me.lblAtmOrWgtCntTgt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label21
        Me.Label21.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(220, 94)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(34, 19)
        Me.Label21.TabIndex = 53
        Me.Label21.Text = "Δμa"
        'Label20
        Me.Label20.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(226, 136)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(34, 19)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "μa"
        'Label18
        Me.Label18.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(24, 109)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(55, 20)
        Me.Label18.TabIndex = 51
        Me.Label18.Text = "element"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblDMutTitle
        Me.lblDMutTitle.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblDMutTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDMutTitle.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDMutTitle.ForeColor = System.Drawing.Color.Black
        Me.lblDMutTitle.Location = New System.Drawing.Point(511, 418)
        Me.lblDMutTitle.Name = "lblDMutTitle"
        Me.lblDMutTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDMutTitle.Size = New System.Drawing.Size(39, 20)
        Me.lblDMutTitle.TabIndex = 50
        Me.lblDMutTitle.Text = "Δμt"
        'lblMutTitle
        Me.lblMutTitle.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblMutTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMutTitle.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMutTitle.ForeColor = System.Drawing.Color.Black
        Me.lblMutTitle.Location = New System.Drawing.Point(454, 418)
        Me.lblMutTitle.Name = "lblMutTitle"
        Me.lblMutTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMutTitle.Size = New System.Drawing.Size(30, 20)
        Me.lblMutTitle.TabIndex = 49
        Me.lblMutTitle.Text = "μt "
        'lblMmOrMg
        Me.lblMmOrMg.BackColor = System.Drawing.Color.Transparent
        Me.lblMmOrMg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMmOrMg.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMmOrMg.ForeColor = System.Drawing.Color.Black
        Me.lblMmOrMg.Location = New System.Drawing.Point(539, 339)
        Me.lblMmOrMg.Name = "lblMmOrMg"
        Me.lblMmOrMg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMmOrMg.Size = New System.Drawing.Size(29, 14)
        Me.lblMmOrMg.TabIndex = 48
        Me.lblMmOrMg.Text = "mg"
        'Line1
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(-2, 182)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(608, 1)
        Me.Line1.TabIndex = 167
        'lblRecommendedWeightTitle
        Me.lblRecommendedWeightTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblRecommendedWeightTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecommendedWeightTitle.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRecommendedWeightTitle.ForeColor = System.Drawing.Color.Black
        Me.lblRecommendedWeightTitle.Location = New System.Drawing.Point(405, 315)
        Me.lblRecommendedWeightTitle.Name = "lblRecommendedWeightTitle"
        Me.lblRecommendedWeightTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecommendedWeightTitle.Size = New System.Drawing.Size(154, 21)
        Me.lblRecommendedWeightTitle.TabIndex = 47
        Me.lblRecommendedWeightTitle.Text = "  recommended weight"
        'lblDiameterOfPellet
        Me.lblDiameterOfPellet.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblDiameterOfPellet.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiameterOfPellet.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDiameterOfPellet.ForeColor = System.Drawing.Color.Black
        Me.lblDiameterOfPellet.Location = New System.Drawing.Point(478, 205)
        Me.lblDiameterOfPellet.Name = "lblDiameterOfPellet"
        Me.lblDiameterOfPellet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiameterOfPellet.Size = New System.Drawing.Size(105, 16)
        Me.lblDiameterOfPellet.TabIndex = 46
        Me.lblDiameterOfPellet.Text = "diameter of pellet"
        'lbl_mm_or_gcm3
        Me.lbl_mm_or_gcm3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lbl_mm_or_gcm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_mm_or_gcm3.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_mm_or_gcm3.ForeColor = System.Drawing.Color.Black
        Me.lbl_mm_or_gcm3.Location = New System.Drawing.Point(563, 224)
        Me.lbl_mm_or_gcm3.Name = "lbl_mm_or_gcm3"
        Me.lbl_mm_or_gcm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_mm_or_gcm3.Size = New System.Drawing.Size(39, 18)
        Me.lbl_mm_or_gcm3.TabIndex = 45
        Me.lbl_mm_or_gcm3.Text = "mm"
        'lblX10_9
        Me.lblX10_9.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_9.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_9.Location = New System.Drawing.Point(222, 531)
        Me.lblX10_9.Name = "lblX10_9"
        Me.lblX10_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_9.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_9.TabIndex = 28
        Me.lblX10_9.Text = "×10"
        'lblX10_8
        Me.lblX10_8.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_8.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_8.Location = New System.Drawing.Point(222, 499)
        Me.lblX10_8.Name = "lblX10_8"
        Me.lblX10_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_8.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_8.TabIndex = 27
        Me.lblX10_8.Text = "×10"
        'lblX10_7
        Me.lblX10_7.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_7.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_7.Location = New System.Drawing.Point(222, 468)
        Me.lblX10_7.Name = "lblX10_7"
        Me.lblX10_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_7.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_7.TabIndex = 26
        Me.lblX10_7.Text = "×10"
        'lblX10_6
        Me.lblX10_6.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_6.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_6.Location = New System.Drawing.Point(222, 436)
        Me.lblX10_6.Name = "lblX10_6"
        Me.lblX10_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_6.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_6.TabIndex = 25
        Me.lblX10_6.Text = "×10"
        'lblX10_5
        Me.lblX10_5.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_5.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_5.Location = New System.Drawing.Point(222, 404)
        Me.lblX10_5.Name = "lblX10_5"
        Me.lblX10_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_5.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_5.TabIndex = 24
        Me.lblX10_5.Text = "×10"
        'lblX10_4
        Me.lblX10_4.BackColor = System.Drawing.Color.Transparent
        Me.lblX10_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_4.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_4.Location = New System.Drawing.Point(222, 373)
        Me.lblX10_4.Name = "lblX10_4"
        Me.lblX10_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_4.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_4.TabIndex = 23
        Me.lblX10_4.Text = "×10"
        'lblX10_3
        Me.lblX10_3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_3.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_3.Location = New System.Drawing.Point(222, 340)
        Me.lblX10_3.Name = "lblX10_3"
        Me.lblX10_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_3.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_3.TabIndex = 22
        Me.lblX10_3.Text = "×10"
        'lblX10_2
        Me.lblX10_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_2.Location = New System.Drawing.Point(222, 308)
        Me.lblX10_2.Name = "lblX10_2"
        Me.lblX10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_2.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_2.TabIndex = 21
        Me.lblX10_2.Text = "×10"
        'lblX10_1
        Me.lblX10_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lblX10_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblX10_1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblX10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblX10_1.Location = New System.Drawing.Point(222, 275)
        Me.lblX10_1.Name = "lblX10_1"
        Me.lblX10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblX10_1.Size = New System.Drawing.Size(32, 15)
        Me.lblX10_1.TabIndex = 20
        Me.lblX10_1.Text = "×10"
        'Panel1
        Me.Panel1.Controls.Add(Me.chkSwapElmt1)
        Me.Panel1.Controls.Add(Me.chkSwapElmt2)
        Me.Panel1.Controls.Add(Me.chkSwapElmt3)
        Me.Panel1.Controls.Add(Me.chkSwapElmt4)
        Me.Panel1.Controls.Add(Me.chkSwapElmt5)
        Me.Panel1.Controls.Add(Me.chkSwapElmt6)
        Me.Panel1.Controls.Add(Me.chkSwapElmt7)
        Me.Panel1.Controls.Add(Me.chkSwapElmt8)
        Me.Panel1.Controls.Add(Me.chkSwapElmt9)
        Me.Panel1.Location = New System.Drawing.Point(8, 266)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 290)
        Me.Panel1.TabIndex = 168
        'MenuStrip1
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Menu
        Me.MenuStrip1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(614, 25)
        Me.MenuStrip1.TabIndex = 169
        Me.MenuStrip1.Text = "MenuStrip1"
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(38, 21)
        Me.FileToolStripMenuItem.Text = "File"
        'LoadToolStripMenuItem
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        'SaveToolStripMenuItem
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        'QuitToolStripMenuItem
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        'HelpToolStripMenuItem
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.VersionToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 21)
        Me.HelpToolStripMenuItem.Text = "Help"
        'HelpToolStripMenuItem1
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        'VersionToolStripMenuItem
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        Me.VersionToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.VersionToolStripMenuItem.Text = "version"
        'Label47
        Me.Label47.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(390, 54)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(33, 15)
        Me.Label47.TabIndex = 170
        Me.Label47.Text = "keV"
        'Label88
        Me.Label88.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label88.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(490, 53)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label88.Size = New System.Drawing.Size(27, 16)
        Me.Label88.TabIndex = 171
        Me.Label88.Text = "Å"
        'Label89
        Me.Label89.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label89.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label89.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(465, 92)
        Me.Label89.Name = "Label89"
        Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label89.Size = New System.Drawing.Size(43, 19)
        Me.Label89.TabIndex = 172
        Me.Label89.Text = "mrad"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label10
        Me.Label10.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(222, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(32, 15)
        Me.Label10.TabIndex = 173
        Me.Label10.Text = "×10"
        'txtElement0
        Me.txtElement0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtElement0.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtElement0.Location = New System.Drawing.Point(30, 135)
        Me.txtElement0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtElement0.Name = "txtElement0"
        Me.txtElement0.Size = New System.Drawing.Size(42, 25)
        Me.txtElement0.TabIndex = 0
        Me.txtElement0.Text = "txtElement0"
        Me.txtElement0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lblI1Abs
        Me.lblI1Abs.BackColor = System.Drawing.SystemColors.HighlightText
        Me.lblI1Abs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI1Abs.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblI1Abs.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblI1Abs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblI1Abs.Location = New System.Drawing.Point(429, 158)
        Me.lblI1Abs.Name = "lblI1Abs"
        Me.lblI1Abs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblI1Abs.Size = New System.Drawing.Size(50, 15)
        Me.lblI1Abs.TabIndex = 176
        Me.lblI1Abs.Text = "lblI1Abs"
        Me.lblI1Abs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblI0Abs
        Me.lblI0Abs.BackColor = System.Drawing.Color.Transparent
        Me.lblI0Abs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI0Abs.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblI0Abs.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblI0Abs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblI0Abs.Location = New System.Drawing.Point(339, 158)
        Me.lblI0Abs.Name = "lblI0Abs"
        Me.lblI0Abs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblI0Abs.Size = New System.Drawing.Size(50, 15)
        Me.lblI0Abs.TabIndex = 175
        Me.lblI0Abs.Text = "lblI0Abs"
        Me.lblI0Abs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblMirrorAngle_Recom
        Me.lblMirrorAngle_Recom.BackColor = System.Drawing.Color.Transparent
        Me.lblMirrorAngle_Recom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMirrorAngle_Recom.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMirrorAngle_Recom.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMirrorAngle_Recom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMirrorAngle_Recom.Location = New System.Drawing.Point(379, 94)
        Me.lblMirrorAngle_Recom.Name = "lblMirrorAngle_Recom"
        Me.lblMirrorAngle_Recom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMirrorAngle_Recom.Size = New System.Drawing.Size(33, 17)
        Me.lblMirrorAngle_Recom.TabIndex = 177
        Me.lblMirrorAngle_Recom.Text = "lblMirrorAngle_Recom"
        Me.lblMirrorAngle_Recom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label23
        Me.Label23.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(366, 96)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(16, 17)
        Me.Label23.TabIndex = 178
        Me.Label23.Text = "-"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lbl_cm2_1
        Me.lbl_cm2_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_1.Location = New System.Drawing.Point(288, 277)
        Me.lbl_cm2_1.Name = "lbl_cm2_1"
        Me.lbl_cm2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_1.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_1.TabIndex = 179
        Me.lbl_cm2_1.Text = "cm2"
        'lbl_cm2_2
        Me.lbl_cm2_2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_2.Location = New System.Drawing.Point(288, 308)
        Me.lbl_cm2_2.Name = "lbl_cm2_2"
        Me.lbl_cm2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_2.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_2.TabIndex = 180
        Me.lbl_cm2_2.Text = "cm2"
        'lbl_cm2_4
        Me.lbl_cm2_4.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_4.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_4.Location = New System.Drawing.Point(288, 372)
        Me.lbl_cm2_4.Name = "lbl_cm2_4"
        Me.lbl_cm2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_4.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_4.TabIndex = 182
        Me.lbl_cm2_4.Text = "cm2"
        'lbl_cm2_3
        Me.lbl_cm2_3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_3.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_3.Location = New System.Drawing.Point(288, 341)
        Me.lbl_cm2_3.Name = "lbl_cm2_3"
        Me.lbl_cm2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_3.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_3.TabIndex = 181
        Me.lbl_cm2_3.Text = "cm2"
        'lbl_cm2_8
        Me.lbl_cm2_8.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_8.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_8.Location = New System.Drawing.Point(288, 500)
        Me.lbl_cm2_8.Name = "lbl_cm2_8"
        Me.lbl_cm2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_8.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_8.TabIndex = 186
        Me.lbl_cm2_8.Text = "cm2"
        'lbl_cm2_7
        Me.lbl_cm2_7.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_7.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_7.Location = New System.Drawing.Point(288, 469)
        Me.lbl_cm2_7.Name = "lbl_cm2_7"
        Me.lbl_cm2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_7.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_7.TabIndex = 185
        Me.lbl_cm2_7.Text = "cm2"
        'lbl_cm2_6
        Me.lbl_cm2_6.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_6.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_6.Location = New System.Drawing.Point(288, 436)
        Me.lbl_cm2_6.Name = "lbl_cm2_6"
        Me.lbl_cm2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_6.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_6.TabIndex = 184
        Me.lbl_cm2_6.Text = "cm2"
        'lbl_cm2_5
        Me.lbl_cm2_5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_5.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_5.Location = New System.Drawing.Point(288, 405)
        Me.lbl_cm2_5.Name = "lbl_cm2_5"
        Me.lbl_cm2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_5.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_5.TabIndex = 183
        Me.lbl_cm2_5.Text = "cm2"
        'Label48
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(288, 119)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(35, 15)
        Me.Label48.TabIndex = 187
        Me.Label48.Text = "cm2"
        'Label55
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(288, 160)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(35, 15)
        Me.Label55.TabIndex = 188
        Me.Label55.Text = "cm2"
        'lbl_cm2_9
        Me.lbl_cm2_9.BackColor = System.Drawing.Color.Transparent
        Me.lbl_cm2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_cm2_9.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_cm2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_cm2_9.Location = New System.Drawing.Point(288, 531)
        Me.lbl_cm2_9.Name = "lbl_cm2_9"
        Me.lbl_cm2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_cm2_9.Size = New System.Drawing.Size(35, 15)
        Me.lbl_cm2_9.TabIndex = 189
        Me.lbl_cm2_9.Text = "cm2"
        'Label11
        Me.Label11.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(222, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(32, 15)
        Me.Label11.TabIndex = 190
        Me.Label11.Text = "×10"
        'Label22
        Me.Label22.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(339, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(50, 14)
        Me.Label22.TabIndex = 191
        Me.Label22.Text = "energy"
        'Label1
        Me.Label1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(393, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(14, 14)
        Me.Label1.TabIndex = 192
        Me.Label1.Text = "%"
        'Label2
        Me.Label2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(483, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(14, 14)
        Me.Label2.TabIndex = 193
        Me.Label2.Text = "%"
        'XAFS_Sample2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ClientSize = New System.Drawing.Size(614, 560)
        Me.Controls.Add(Me.lblAtomicCont1)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lbl_cm2_9)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.lbl_cm2_8)
        Me.Controls.Add(Me.lbl_cm2_7)
        Me.Controls.Add(Me.lbl_cm2_6)
        Me.Controls.Add(Me.lbl_cm2_5)
        Me.Controls.Add(Me.lbl_cm2_4)
        Me.Controls.Add(Me.lbl_cm2_3)
        Me.Controls.Add(Me.lbl_cm2_2)
        Me.Controls.Add(Me.lbl_cm2_1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblMirrorAngle_Recom)
        Me.Controls.Add(Me.lblI1Abs)
        Me.Controls.Add(Me.lblI0Abs)
        Me.Controls.Add(Me.cmdAllClear)
        Me.Controls.Add(Me.lblTotMutFilm)
        Me.Controls.Add(Me.txtElement0)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.lblBNweightTitle)
        Me.Controls.Add(Me.lblBNThickness)
        Me.Controls.Add(Me.chkHoldFilmStatus)
        Me.Controls.Add(Me.txtFilmthickness)
        Me.Controls.Add(Me.txtSubstrateThickness)
        Me.Controls.Add(Me.cmdSwap)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdChangeTarget)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.chkIncludeBNabsForEstimation)
        Me.Controls.Add(Me.cmdClearTarget)
        Me.Controls.Add(Me.cmdClearMatrix)
        Me.Controls.Add(Me.txtBNthickness)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txtContent9)
        Me.Controls.Add(Me.txtContent8)
        Me.Controls.Add(Me.txtContent7)
        Me.Controls.Add(Me.txtContent6)
        Me.Controls.Add(Me.txtContent5)
        Me.Controls.Add(Me.txtContent4)
        Me.Controls.Add(Me.txtContent3)
        Me.Controls.Add(Me.txtContent2)
        Me.Controls.Add(Me.txtContent1)
        Me.Controls.Add(Me.txtContent0)
        Me.Controls.Add(Me.txtPelletDiameter)
        Me.Controls.Add(Me.cmdCalculation)
        Me.Controls.Add(Me.txtExp0_Dmu)
        Me.Controls.Add(Me.txtMant0_Dmu)
        Me.Controls.Add(Me.txtExp9)
        Me.Controls.Add(Me.txtExp8)
        Me.Controls.Add(Me.txtExp7)
        Me.Controls.Add(Me.txtExp6)
        Me.Controls.Add(Me.txtExp5)
        Me.Controls.Add(Me.txtExp4)
        Me.Controls.Add(Me.txtExp3)
        Me.Controls.Add(Me.txtExp2)
        Me.Controls.Add(Me.txtExp1)
        Me.Controls.Add(Me.txtExp0_mu)
        Me.Controls.Add(Me.txtMant9)
        Me.Controls.Add(Me.txtMant8)
        Me.Controls.Add(Me.txtMant7)
        Me.Controls.Add(Me.txtMant6)
        Me.Controls.Add(Me.txtMant5)
        Me.Controls.Add(Me.txtMant4)
        Me.Controls.Add(Me.txtMant3)
        Me.Controls.Add(Me.txtMant2)
        Me.Controls.Add(Me.txtMant1)
        Me.Controls.Add(Me.txtMan0_mu)
        Me.Controls.Add(Me.txtElement9)
        Me.Controls.Add(Me.txtElement8)
        Me.Controls.Add(Me.txtElement7)
        Me.Controls.Add(Me.txtElement6)
        Me.Controls.Add(Me.txtElement5)
        Me.Controls.Add(Me.txtElement4)
        Me.Controls.Add(Me.txtElement3)
        Me.Controls.Add(Me.txtElement2)
        Me.Controls.Add(Me.txtElement1)
        Me.Controls.Add(Me.lblI1gas)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.lblI0gas)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.lblMirrorAngle_higher)
        Me.Controls.Add(Me.lblMirrorAngle_lower)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.lblHldFS_TotMutFilm)
        Me.Controls.Add(Me.lblHoldFilmStatus)
        Me.Controls.Add(Me.lblMutOfSubstrate)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.lblThickness)
        Me.Controls.Add(Me.lblAtomicCont9)
        Me.Controls.Add(Me.lblAtomicCont8)
        Me.Controls.Add(Me.lblAtomicCont7)
        Me.Controls.Add(Me.lblAtomicCont6)
        Me.Controls.Add(Me.lblAtomicCont5)
        Me.Controls.Add(Me.lblAtomicCont4)
        Me.Controls.Add(Me.lblAtomicCont3)
        Me.Controls.Add(Me.lblAtomicCont2)
        Me.Controls.Add(Me.lblAtomicCont0)
        Me.Controls.Add(Me.lblAtmCntTgt)
        Me.Controls.Add(Me.lblAtmOrWgtCntMrx)
        Me.Controls.Add(Me.lblTotalMutTitle)
        Me.Controls.Add(Me.lblTotalMut)
        Me.Controls.Add(Me.lblFix)
        Me.Controls.Add(Me.lblEffMutOrTotMutFilm)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.lblMatrixOrSubstrate)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.lblMmOrMg3)
        Me.Controls.Add(Me.lblBNweight)
        Me.Controls.Add(Me.lblDMutFilm)
        Me.Controls.Add(Me.lblMmorMg2)
        Me.Controls.Add(Me.lblAbsByBNOrDmutfilm)
        Me.Controls.Add(Me.lblWavelength)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lblPhotonEnergy)
        Me.Controls.Add(Me.lblStatusTitle)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblMut)
        Me.Controls.Add(Me.lblDMut)
        Me.Controls.Add(Me.lblRecommendedWeight)
        Me.Controls.Add(Me.lblAtmOrWgtCntTgt)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblDMutTitle)
        Me.Controls.Add(Me.lblMutTitle)
        Me.Controls.Add(Me.lblMmOrMg)
        Me.Controls.Add(Me.lblRecommendedWeightTitle)
        Me.Controls.Add(Me.lblDiameterOfPellet)
        Me.Controls.Add(Me.lbl_mm_or_gcm3)
        Me.Controls.Add(Me.lblX10_9)
        Me.Controls.Add(Me.lblX10_8)
        Me.Controls.Add(Me.lblX10_7)
        Me.Controls.Add(Me.lblX10_6)
        Me.Controls.Add(Me.lblX10_5)
        Me.Controls.Add(Me.lblX10_4)
        Me.Controls.Add(Me.lblX10_3)
        Me.Controls.Add(Me.lblX10_2)
        Me.Controls.Add(Me.lblX10_1)
        Me.Controls.Add(Me.Shape1)
        Me.Controls.Add(Me.lblSubstrateMut)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblHldFS_DmutFilm)
        Me.Controls.Add(Me.lblHldFS_FilmThickness)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblAtmCntMrx)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "XAFS_Sample2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "XAFS_Sample"
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
