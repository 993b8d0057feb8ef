<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives XAFS_Sample2 as a user does. While an action runs, a timer on the test thread answers
''' each message box with OK (its text is kept in Messages), gives FileName to an open file
''' dialog (or cancels it when FileName is Nothing), and closes the About box.
''' </summary>
Friend Module Ui

    Public Messages As New List(Of String)
    Public FileName As String
    Public AboutText As String

    Function Open() As XAFS_Sample2
        Dim f As New XAFS_Sample2()
        Messages.Clear()
        Answering(Sub() f.Show())
        Return f
    End Function

    ''' <summary>Runs act and returns the texts of the message boxes it showed.</summary>
    Function Answering(act As Action) As List(Of String)
        Dim t As New Timer With {.Interval = 30}
        Messages.Clear()
        AddHandler t.Tick, AddressOf Answer
        t.Start()
        Application.DoEvents()
        Try
            act()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return Messages
    End Function

    Private Function Field(o As Object, type As Type, name As String) As Object
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(f, f.GetType(), "msgbox_text")))
                f.DialogResult = DialogResult.OK
            ElseIf TypeOf f Is AboutBox1 Then
                AboutText = CType(f, AboutBox1).lblProductName.Text
                CType(f, AboutBox1).OKButton.PerformClick()
            ElseIf TypeOf f Is XAFS_Sample2 Then
                Dim main = CType(f, XAFS_Sample2)
                For Each d As FileDialog In {main.CommonDialog1save, main.CommonDialog2Open}
                    Dim form = CType(Field(d, GetType(CommonDialog), "form"), Form)
                    If form IsNot Nothing AndAlso form.Visible Then
                        CType(Field(d, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = FileName
                        CType(Field(d, GetType(FileDialog), If(FileName Is Nothing, "cancelButton", "openSaveButton")), Button).PerformClick()
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>Types text into a box, as a user does, and answers what it shows.</summary>
    Function Type(box As TextBox, text As String) As List(Of String)
        Return Answering(Sub() box.Text = text)
    End Function

    ''' <summary>Types the rows given as element, content, ... from the target on; "" leaves a content alone.</summary>
    Function Sample(f As XAFS_Sample2, ParamArray rows() As String) As XAFS_Sample2
        Dim elements = {f.txtElement0, f.txtElement1, f.txtElement2}
        Dim contents = {f.txtContent0, f.txtContent1, f.txtContent2}
        For i = 0 To rows.Length \ 2 - 1
            Type(elements(i), rows(2 * i))
            If rows(2 * i + 1) <> "" Then Type(contents(i), rows(2 * i + 1))
        Next
        Return f
    End Function

    Function Click(button As Button) As List(Of String)
        Return Answering(Sub() button.PerformClick())
    End Function

    Function Choose(choice As ButtonBase) As List(Of String)
        Return Answering(Sub() If TypeOf choice Is CheckBox Then CType(choice, CheckBox).CheckState = CheckState.Checked Else CType(choice, RadioButton).Checked = True)
    End Function

    ''' <summary>
    ''' The program started by the Quit test: it starts as the program does, through Sub Main, and a
    ''' timer answers the start-up notice, then chooses File > Quit. Its status is the program's.
    ''' </summary>
    Sub Main()
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick, AddressOf Answer
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.OfType(Of XAFS_Sample2)().FirstOrDefault()
                               If f IsNot Nothing AndAlso f.Visible AndAlso Messages.Count > 0 AndAlso Application.OpenForms.Count = 1 Then
                                   t.Stop()
                                   ' As a click, Quit comes from the message loop, not from within the timer's tick.
                                   f.BeginInvoke(New MethodInvoker(AddressOf f.QuitToolStripMenuItem.PerformClick))
                               End If
                           End Sub
        t.Start()
        Module1.Main()
    End Sub

End Module
