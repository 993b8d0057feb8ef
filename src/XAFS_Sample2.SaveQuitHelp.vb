' Saves the form's sample composition, geometry inputs and computed results to a text file, quits
' the application, or opens the help page. The save routine writes a quoted, comma-separated
' header with WriteLine and then branches on pfc to choose which geometry inputs and result labels
' to append with PrintLine. The file's layout therefore depends on pfc, which is stored on the
' first line. Nothing is written unless the first component row is filled in and the save dialog
' is confirmed.
Partial Friend Class XAFS_Sample2
    Inherits System.Windows.Forms.Form

    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        ' Saving needs an element name and a positive content in the first row. Val returns 0 for
        ' non-numeric text, so such text is rejected as well.
        If txtElement0.Text = "" Or Val(txtContent0.Text) < 0.0000000000000001 Then

            MsgBox("insufficient parameter !", vbExclamation)

            Exit Sub

        End If

        ' Cancelling the dialog returns before any file is opened or created.
        If CommonDialog1save.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim filename As String = CommonDialog1save.FileName

        ' File number 1 is fixed, and Output mode replaces any existing file of that name.
        FileOpen(1, filename, OpenMode.Output)

        WriteLine(1, I_aw_t, kl, I_aw_m, pfc)

        WriteLine(1, nc)

        WriteLine(1, txtElement0.Text, txtContent0.Text)

        ' nc counts the component rows after row 0. For example, nc = 2 writes rows 0, 1 and 2,
        ' and any nc above 8 still stops at row 9.
        If nc > 0 Then
            WriteLine(1, txtElement1.Text, txtContent1.Text)

            If nc > 1 Then
                WriteLine(1, txtElement2.Text, txtContent2.Text)

                If nc > 2 Then
                    WriteLine(1, txtElement3.Text, txtContent3.Text)

                    If nc > 3 Then
                        WriteLine(1, txtElement4.Text, txtContent4.Text)

                        If nc > 4 Then
                            WriteLine(1, txtElement5.Text, txtContent5.Text)

                            If nc > 5 Then
                                WriteLine(1, txtElement6.Text, txtContent6.Text)

                                If nc > 6 Then
                                    WriteLine(1, txtElement7.Text, txtContent7.Text)

                                    If nc > 7 Then

                                        WriteLine(1, txtElement8.Text, txtContent8.Text)

                                        If nc > 8 Then
                                            WriteLine(1, txtElement9.Text, txtContent9.Text)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Dim sample_name As String
        Dim subs_name As String

        ' The order of these two values depends on pfc, so reading them back requires the pfc
        ' value from the first line.
        If pfc > -50 Then
            PrintLine(1, txtPelletDiameter.Text)
            PrintLine(1, txtBNthickness.Text)
        Else
            PrintLine(1, txtSubstrateThickness.Text)
            PrintLine(1, txtPelletDiameter.Text)
        End If

        PrintLine(1, "-------------- result ------------")

        ' pfc selects one of three layouts: above 0 gives pellet results, above -50 up to 0 gives
        ' film results, and -50 or below gives substrate results. For example, pfc = 0 takes the
        ' film branch.
        If pfc > 0 Then

            sample_name = " BN thickness (mm) and weight (mg)  "
            ' PrintLine spaces its items into print zones without quotes, so this results section
            ' is plain text unlike the WriteLine header.
            PrintLine(1, sample_name, txtBNthickness.Text, lblBNweight.Text)

            subs_name = "Pellet (recommended weight)  "
            PrintLine(1, subs_name, lblRecommendedWeight.Text)

            PrintLine(1, lblStatus.Text)


            PrintLine(1, lblTotalMut.Text)

            PrintLine(1, lblMut.Text)

            PrintLine(1, lblDMut.Text)

        ElseIf pfc > -50 Then

            subs_name = "Film (recommended thickness) "
            PrintLine(1, subs_name, lblRecommendedWeight.Text)

            PrintLine(1, lblStatus.Text)


            PrintLine(1, lblTotalMut.Text)

            PrintLine(1, lblMut.Text)

            PrintLine(1, lblDMut.Text)

        Else

            subs_name = "substrate myu-t "
            PrintLine(1, lblSubstrateMut.Text)

            PrintLine(1, lblHldFS_DmutFilm.Text)

            PrintLine(1, lblHldFS_TotMutFilm.Text)

            PrintLine(1, lblHldFS_FilmThickness.Text)

            PrintLine(1, chkHoldFilmStatus.CheckState)


        End If

        FileClose(1)

    End Sub


    ''' <summary>
    ''' Application.Exit closes the open forms and returns from Application.Run in Sub Main, so the program ends normally.
    ''' </summary>
    Private Sub QuitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Application.Exit()
    End Sub


    Private Sub HelpToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        ' Opens index.html through the Windows Forms Help class, with this form as the parent.
        Help.ShowHelp(Me, "index.html")
    End Sub
End Class
