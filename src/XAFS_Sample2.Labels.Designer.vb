Partial Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    Public WithEvents lblWavelength As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents lblPhotonEnergy As System.Windows.Forms.Label
    Public WithEvents lblStatusTitle As System.Windows.Forms.Label
    Public WithEvents lblStatus As System.Windows.Forms.Label
    Public WithEvents lblMut As System.Windows.Forms.Label
    Public WithEvents lblDMut As System.Windows.Forms.Label
    Public WithEvents lblRecommendedWeight As System.Windows.Forms.Label
    Public WithEvents lblAtmOrWgtCntTgt As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents lblDMutTitle As System.Windows.Forms.Label
    Public WithEvents lblMutTitle As System.Windows.Forms.Label
    Public WithEvents lblMmOrMg As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents lblRecommendedWeightTitle As System.Windows.Forms.Label
    Public WithEvents lblDiameterOfPellet As System.Windows.Forms.Label
    Public WithEvents lbl_mm_or_gcm3 As System.Windows.Forms.Label
    Public WithEvents lblX10_9 As System.Windows.Forms.Label
    Public WithEvents lblX10_8 As System.Windows.Forms.Label
    Public WithEvents lblX10_7 As System.Windows.Forms.Label
    Public WithEvents lblX10_6 As System.Windows.Forms.Label
    Public WithEvents lblX10_5 As System.Windows.Forms.Label
    Public WithEvents lblX10_4 As System.Windows.Forms.Label
    Public WithEvents lblX10_3 As System.Windows.Forms.Label
    Public WithEvents lblX10_2 As System.Windows.Forms.Label
    Public WithEvents lblX10_1 As System.Windows.Forms.Label
End Class
