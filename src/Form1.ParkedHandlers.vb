Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "PES 2010 dll"

    ''' <summary>
    ''' Keeps the chosen dll's path in Pfad for the save button.
    ''' </summary>
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dlgOpenDll As New OpenFileDialog
        dlgOpenDll.Filter = "Dll-File (*.dll)|*.dll"
        dlgOpenDll.FileName = "*.dll"
        dlgOpenDll.Title = "Datei Öffnen"

        If dlgOpenDll.ShowDialog() = DialogResult.OK Then
            Pfad = dlgOpenDll.FileName
        End If
    End Sub

    ''' <summary>
    ''' Writes the dll loaded with Button1 to the chosen place.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Pfad = Nothing Then Exit Sub

        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "dll"
        sfd.FileName = "*.dll"
        sfd.Filter = "Dll-File (*.dll)|*.dll"
        sfd.FilterIndex = 1
        sfd.OverwritePrompt = True
        sfd.Title = "Datei speichern"

        If sfd.ShowDialog() = DialogResult.OK Then
            File.WriteAllBytes(sfd.FileName, File.ReadAllBytes(Pfad))
            MessageBox.Show("dll saved...", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

#End Region

#Region "Face / Hair"

    ''' <summary>
    ''' listBoxFaces and listBoxHair hold one entry per player row; the chosen values go into the
    ''' selected player's row.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim i As Integer = listBoxPlayerList.SelectedIndex
        If i < 0 Then Return
        ' After Open OF... both lists are empty.
        If i < listBoxFaces.Items.Count Then listBoxFaces.Items(i) = comboBoxFaces.Text
        If i < listBoxHair.Items.Count Then listBoxHair.Items(i) = comboBoxHair.Text
    End Sub

    Private Sub comboBoxFaces_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxFaces.SelectedIndexChanged
        checkBoxFaces.Checked = True
    End Sub

    Private Sub comboBoxHair_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxHair.SelectedIndexChanged
        checkBoxHair.Checked = True
    End Sub

    Private Sub listBoxFaces_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxFaces.SelectedIndexChanged
        comboBoxFaces.Text = listBoxFaces.Text
    End Sub

    Private Sub listBoxHair_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxHair.SelectedIndexChanged
        comboBoxHair.Text = listBoxHair.Text
    End Sub

#End Region

#Region "Teams"

    Private Sub listBoxTeamList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxTeamList.SelectedIndexChanged
        Dim i As Integer = listBoxTeamList.SelectedIndex
        ' Clearing the list on a new load leaves no selection.
        If i < 0 Then Return
        ' Showing a team is no rename: the rename handlers store at the team's index of
        ' _ListOfPlayers, where the players stand, so they are off while the names are shown.
        RemoveHandler textBoxTeamsRename.TextChanged, AddressOf textBoxTeamsRename_TextChanged
        RemoveHandler textBoxTeamsShortRename.TextChanged, AddressOf textBoxTeamsShortRename_TextChanged
        textBoxTeamsRename.Text = listBoxTeamList.Text
        ' Short names and IDs are only there after Open OF...alt.
        If i < listBoxTeamsShort.Items.Count Then textBoxTeamsShortRename.Text = listBoxTeamsShort.Items(i).ToString
        If i < listBoxTeamID.Items.Count Then textBoxTeamID.Text = listBoxTeamID.Items(i).ToString
        AddHandler textBoxTeamsRename.TextChanged, AddressOf textBoxTeamsRename_TextChanged
        AddHandler textBoxTeamsShortRename.TextChanged, AddressOf textBoxTeamsShortRename_TextChanged
    End Sub

    Private Sub listBoxTeamsShort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxTeamsShort.SelectedIndexChanged
        textBoxTeamsShortRename.Text = listBoxTeamsShort.Text
    End Sub

    ''' <summary>
    ''' Same as textBoxTeamsRename_TextChanged, for the short name the team saves read as shirtname.
    ''' </summary>
    Private Sub textBoxTeamsShortRename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxTeamsShortRename.TextChanged
        If listBoxTeamList.SelectedIndex < 0 Then Return
        Dim tempListOfPlayer As ListOfPlayers = _ListOfPlayers(listBoxTeamList.SelectedIndex)
        tempListOfPlayer.shirtname = textBoxTeamsShortRename.Text
    End Sub

    Private Sub ButtonSaveTeamOF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveTeamOF.Click
        SaveTeamOF.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only keeps the path; ButtonSaveTeamDB asks for the file again.
    ''' </summary>
    Private Sub loadTeamsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadTeamsButton.Click
        Dim Teams11 As New OpenFileDialog
        Teams11.Filter = "Bin-File (unnamed_11.bin)|unnamed_11.bin"
        Teams11.FileName = "unnamed_11.bin"
        Teams11.Title = "Datei Öffnen"
        If Teams11.ShowDialog = Windows.Forms.DialogResult.OK Then
            textBoxPfadunnamed_11.Text = Teams11.FileName
        End If
    End Sub

    Private Sub ExportTeamsToCSVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportTeamsToCSVToolStripMenuItem.Click
        Dim FilePath As String = Application.StartupPath & "\output\Teams.csv"
        SaveListToCsv(listBoxTeamList, FilePath)

        MessageBox.Show("Teams exportet, you find the File in the output Folder !")
    End Sub

#End Region

#Region "Radar"

    Private Sub ButtonChangeColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeColor.Click
        ' OK on the colour form only hides it, so the save buttons still read its values.
        My.Forms.color.ShowDialog()
    End Sub

    ''' <summary>
    ''' Button7_Click (the old radar save) opens textBoxPfadunnamed_13.
    ''' </summary>
    Private Sub ButtonLoadRadarunnamed_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadRadarunnamed_13.Click
        Dim Radar13 As New OpenFileDialog
        Radar13.Filter = "Bin-File (unnamed_13.bin)|unnamed_13.bin"
        Radar13.FileName = "unnamed_13.bin"
        Radar13.Title = "Datei Öffnen"
        If Radar13.ShowDialog = Windows.Forms.DialogResult.OK Then
            textBoxPfadunnamed_13.Text = Radar13.FileName
        End If
    End Sub

    Private Sub ButtonSaveRadarDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveRadarDB.Click
        Dim Radar13 As New OpenFileDialog
        Radar13.Filter = "Bin-File (unnamed_13.bin)|unnamed_13.bin"
        Radar13.FileName = "unnamed_13.bin"
        Radar13.Title = "Datei Öffnen"
        If Radar13.ShowDialog = Windows.Forms.DialogResult.OK Then
            textBoxPfadunnamed_13.Text = Radar13.FileName
            Button7_Click(sender, e)
        End If
    End Sub

#End Region

#Region "Stadium"

    Private Sub checkBoxStadium_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxStadium.CheckedChanged
        groupBoxStadiums.Enabled = checkBoxStadium.Checked
    End Sub

    Private Sub listBoxStadium_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxStadium.SelectedIndexChanged
        textBoxStadium.Text = listBoxStadium.Text
    End Sub

    ''' <summary>
    ''' No stadium field is kept in _ListOfPlayers; the edited name is taken over by "accept...".
    ''' </summary>
    Private Sub textBoxStadium_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxStadium.TextChanged
        ButtonStadium.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts the edited name into the stadium list, which the stadium export writes out.
    ''' </summary>
    Private Sub ButtonStadium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStadium.Click
        If listBoxStadium.SelectedIndex >= 0 Then
            listBoxStadium.Items(listBoxStadium.SelectedIndex) = textBoxStadium.Text
        End If
    End Sub

#End Region

#Region "Online DB / EXE"

    ''' <summary>
    ''' The online database saves read TextBox3; Save... (SaveToolStripMenuItem1) works on the copy
    ''' Temp\tempd.bin.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim dlgOpenDB As New OpenFileDialog
        dlgOpenDB.Filter = "Bin-File (*.*)|*.*"
        dlgOpenDB.FileName = "*.*"
        dlgOpenDB.Title = "Datei Öffnen"

        If dlgOpenDB.ShowDialog() = DialogResult.OK Then
            TextBox3.Text = dlgOpenDB.FileName
            My.Computer.FileSystem.CopyFile(TextBox3.Text, Application.StartupPath & "\Temp\tempd.bin", True)
        End If
    End Sub

    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        Dim dlgOpenExe As New OpenFileDialog
        dlgOpenExe.Filter = "Exe-File (*.exe)|*.exe"
        dlgOpenExe.FileName = "*.exe"
        dlgOpenExe.Title = "Datei Öffnen"

        If dlgOpenExe.ShowDialog() = DialogResult.OK Then
            textBoxPfadEXE.Text = dlgOpenExe.FileName
        End If
    End Sub

#End Region

End Class
