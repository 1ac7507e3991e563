''' <summary>
''' A dialog whose load enables its five language checkboxes and whose two buttons both only close
''' it, so nothing here reads the boxes' state.
''' </summary>
Public Class SaveTeamOF
    Private Sub ButtonSaveTeamsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveTeamsClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonSaveTeamLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveTeamLanguage.Click
        Me.Close()

    End Sub

    Private Sub SaveTeamOF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs on every load, re-enabling all five boxes each time.
        Me.checkBoxSaveTeamFrance.Enabled = True
        Me.checkBoxSaveTeamGerman.Enabled = True
        Me.checkBoxSaveTeamItaly.Enabled = True
        Me.checkBoxSaveTeamsEnglish.Enabled = True
        Me.checkBoxSaveTeamSpain.Enabled = True
    End Sub

End Class
