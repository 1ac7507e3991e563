''' <summary>
''' A start-up form that copies its language choice onto checkboxes on Form1 and whose button closes
''' it, optionally showing the updater. Load presets the combo to English; each selection change
''' clears the five non-English boxes, then ticks the one matching the text.
''' </summary>
Public Class start

    Private Sub start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comboBoxLanguage.Text = "English"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        ' When auto-update is ticked, the updater is shown modally after the close request.
        If CheckBoxAutoUpdate.Checked = True Then
            updater.ShowDialog()
            Me.Close()
        End If
    End Sub


    Private Sub comboBoxLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxLanguage.SelectedIndexChanged
        ' CheckBoxEng is not in this reset list; it is ticked only for English and cleared by any
        ' other recognised choice, so unmatched text leaves it as it was.
        For Each box As CheckBox In {Form1.CheckBoxFra, Form1.CheckBoxGer, Form1.CheckBoxIta, Form1.CheckBoxSpa, Form1.CheckBoxPor}
            box.Checked = False
        Next
        If comboBoxLanguage.Text = "English" Then
            Form1.CheckBoxEng.Checked = True
        End If
        ' Each choice ticks its own box and clears English. A box ticked by an earlier choice is
        ' cleared above, so only one language ends up ticked.
        If comboBoxLanguage.Text = "France" Then
            Form1.CheckBoxFra.Checked = True
            Form1.CheckBoxEng.Checked = False
        End If
        If comboBoxLanguage.Text = "German" Then
            Form1.CheckBoxGer.Checked = True
            Form1.CheckBoxEng.Checked = False
        End If
        If comboBoxLanguage.Text = "Italy" Then
            Form1.CheckBoxIta.Checked = True
            Form1.CheckBoxEng.Checked = False
        End If
        If comboBoxLanguage.Text = "Spain" Then
            Form1.CheckBoxSpa.Checked = True
            Form1.CheckBoxEng.Checked = False
        End If

        If comboBoxLanguage.Text = "Portuguese" Then
            Form1.CheckBoxPor.Checked = True
            Form1.CheckBoxEng.Checked = False
        End If
    End Sub
End Class
