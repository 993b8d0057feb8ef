Option Strict Off
Option Explicit On

Partial Friend Class XAFS_Sample2
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to whatever instance this field holds, so assigning a
    ''' new control moves the handlers and renaming the field breaks them.
    ''' </summary>
    Public WithEvents cmdSwap As System.Windows.Forms.Button
    Public WithEvents chkSwapElmt9 As System.Windows.Forms.CheckBox
    Public WithEvents chkSwapElmt8 As System.Windows.Forms.CheckBox
    Public WithEvents chkSwapElmt7 As System.Windows.Forms.CheckBox
    Public WithEvents chkSwapElmt6 As System.Windows.Forms.CheckBox
    Public WithEvents chkSwapElmt5 As System.Windows.Forms.CheckBox
    Public WithEvents chkSwapElmt4 As System.Windows.Forms.CheckBox
    Public WithEvents chkSwapElmt3 As System.Windows.Forms.CheckBox
    Public WithEvents chkSwapElmt2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Swap checkboxes run from 1 to 9, while content boxes run from 0 to 9, so index 0 has no swap
    ''' checkbox.
    ''' </summary>
    Public WithEvents chkSwapElmt1 As System.Windows.Forms.CheckBox
    Public WithEvents cmdChangeTarget As System.Windows.Forms.Button
    Public WithEvents optMrxMassCnt As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Radio buttons exclude each other only among siblings in one container, so moving one to
    ''' another container changes which choices can be combined.
    ''' </summary>
    Public WithEvents optMrxAtomCnt As System.Windows.Forms.RadioButton
    Public WithEvents Label72 As System.Windows.Forms.Label
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents optTgtMassCnt As System.Windows.Forms.RadioButton
    Public WithEvents optTgtAtomCnt As System.Windows.Forms.RadioButton
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents optSubstrate As System.Windows.Forms.RadioButton
    Public WithEvents optFoil As System.Windows.Forms.RadioButton
    Public WithEvents optPellet As System.Windows.Forms.RadioButton
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents chkIncludeBNabsForEstimation As System.Windows.Forms.CheckBox
    Public WithEvents cmdClearTarget As System.Windows.Forms.Button
    Public WithEvents cmdAllClear As System.Windows.Forms.Button
    Public WithEvents cmdClearMatrix As System.Windows.Forms.Button
    Public WithEvents txtBNthickness As System.Windows.Forms.TextBox
    Public WithEvents optEdgeL3 As System.Windows.Forms.RadioButton
    Public WithEvents optEdgeK As System.Windows.Forms.RadioButton
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtContent9 As System.Windows.Forms.TextBox
    Public WithEvents txtContent8 As System.Windows.Forms.TextBox
    Public WithEvents txtContent7 As System.Windows.Forms.TextBox
    Public WithEvents txtContent6 As System.Windows.Forms.TextBox
    Public WithEvents txtContent5 As System.Windows.Forms.TextBox
    Public WithEvents txtContent4 As System.Windows.Forms.TextBox
    Public WithEvents txtContent3 As System.Windows.Forms.TextBox
    Public WithEvents txtContent2 As System.Windows.Forms.TextBox
    Public WithEvents txtContent1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box has no matching chkSwapElmt, so loops that pair contents with swap checkboxes must
    ''' start at 1.
    ''' </summary>
    Public WithEvents txtContent0 As System.Windows.Forms.TextBox
    Public WithEvents txtPelletDiameter As System.Windows.Forms.TextBox
    Public WithEvents cmdCalculation As System.Windows.Forms.Button
    Public WithEvents txtExp0_Dmu As System.Windows.Forms.TextBox
    Public WithEvents txtMant0_Dmu As System.Windows.Forms.TextBox
    Public WithEvents txtExp9 As System.Windows.Forms.TextBox
    Public WithEvents txtExp8 As System.Windows.Forms.TextBox
    Public WithEvents txtExp7 As System.Windows.Forms.TextBox
    Public WithEvents txtExp6 As System.Windows.Forms.TextBox
End Class
