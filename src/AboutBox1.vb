''' <summary>
''' The About box that Help > version shows: the product name, its version and an OK button.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblProductName As New Label
    Friend WithEvents OKButton As New Button

    Public Sub New()
        Text = "About " & Application.ProductName
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(260, 100)
        lblProductName.SetBounds(12, 12, 236, 40)
        lblProductName.Text = Application.ProductName & "  version " & Application.ProductVersion
        OKButton.SetBounds(173, 64, 75, 25)
        OKButton.Text = "OK"
        OKButton.DialogResult = DialogResult.OK
        AcceptButton = OKButton
        Controls.Add(lblProductName)
        Controls.Add(OKButton)
    End Sub

End Class
