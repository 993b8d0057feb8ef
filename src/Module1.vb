''' <summary>
''' Values shared by the parts of XAFS_Sample2. Rows 0..9: row 0 is the target, 1..9 the matrix.
''' </summary>
Module Module1

    Public nc, pfc, kl, I_aw_t, I_aw_m, Imsg_sw, intAN_target, d_mp0 As Integer
    Public xa(9), a(9), mu(9), xw(9) As Double
    Public mp(9) As Integer
    Public xt, SS, dia, rmd, rto, rtpd, rtdu, rtdx, tmpd, tmdu, tmdx, d_mu0, mass_density As Double
    Public initializing As Boolean

    Sub Main()
        Application.Run(New XAFS_Sample2())
    End Sub

End Module
