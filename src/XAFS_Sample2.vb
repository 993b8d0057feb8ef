' Declares a Windows Forms window whose controls are a film-status check box, film and substrate
' thickness text boxes, an element text box, open and save file dialogs, a panel, and a menu strip
' with file and help items. The constructor builds the controls through InitializeComponent and
' then lowers a setup flag, and Dispose releases the shared component container before the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents chkHoldFilmStatus As System.Windows.Forms.CheckBox
    Public WithEvents txtFilmthickness As System.Windows.Forms.TextBox
    Public WithEvents txtSubstrateThickness As System.Windows.Forms.TextBox
    Public CommonDialog2Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtElement0 As System.Windows.Forms.TextBox
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

#Region "Form variables"
	''' <summary>
	''' Starts True and stays True until the constructor's InitializeComponent call returns, so code
	''' reading it can tell control setup from later use.
	''' </summary>
	Private IsInitializing As Boolean = True

	Private g As Double
	Private b As Double
	Private c As Double

	Private d As Double
	Private f As Double
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Cleared only after InitializeComponent, so the flag covers all of control creation.
        IsInitializing = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose (Disposing True), and the Nothing
        ' check skips a container that was never created.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form still releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub

End Class
