' Copies edits made in the player-editor controls into the entry of _ListOfPlayers at the list
' box's selected index, and exports the whole list to a text file. Every editing handler uses the
' same three steps: read the selected entry into a local, change one field from the control, and
' store the local back at the same index. Most handlers return early when no player is selected,
' while the ability-flag and style handlers need a valid selection before they run. The stat text
' boxes are only checked, clamped to 1..99 and coloured by value; mentality is the one numeric
' stat that is also stored. The export walks the list by index and writes one labelled,
' comma-separated line per player after a header line.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the tick state into the selected player's playmaking flag. This handler and each
    ''' ability-flag handler after it need SelectedIndex to be a valid index into _ListOfPlayers,
    ''' because the index is used as it stands.
    ''' </summary>
    Private Sub checkBoxPlaymaking_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.playmaking = checkBoxPlaymaking.Checked
        ' Storing the local back at the same index puts the edit into the list whether the element
        ' is held by reference or as a copied value; every editing handler in this file ends this
        ' way.
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Same read, change and store-back steps for the passing flag; the export writes this flag
    ''' through bool2int.
    ''' </summary>
    Private Sub checkBoxPassing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.passing = checkBoxPassing.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxScoring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.scoring = checkBoxScoring.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' The box named 1on1Scoring feeds the field oneononescoring.
    ''' </summary>
    Private Sub checkBox1on1Scoring_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.oneononescoring = checkBox1on1Scoring.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPostPlayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.postplayer = checkBoxPostPlayer.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.lines = checkBoxLines.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' The box spelled MidleShooting feeds the field midleshoot.
    ''' </summary>
    Private Sub checkBoxMidleShooting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.midleshoot = checkBoxMidleShooting.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxSide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.side = checkBoxSide.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxCentre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.centre = checkBoxCentre.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPenalties_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.penalties = checkBoxPenalties.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' The box named 1TouchPass feeds onetouchpass.
    ''' </summary>
    Private Sub checkBox1TouchPass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.onetouchpass = checkBox1TouchPass.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxOutside_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.outside = checkBoxOutside.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxMarking_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.marking = checkBoxMarking.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxSliding_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.sliding = checkBoxSliding.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxCovering_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.covering = checkBoxCovering.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' The box named DLineControl feeds dlinecontrol.
    ''' </summary>
    Private Sub checkBoxDLineControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.dlinecontrol = checkBoxDLineControl.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPenaltyStopper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.penaltystop = checkBoxPenaltyStopper.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' The box named 1on1Stopper feeds oneononestop.
    ''' </summary>
    Private Sub checkBox1on1Stopper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.oneononestop = checkBox1on1Stopper.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Last ability flag; with the other flags it makes up the 23 values at the end of each
    ''' exported line.
    ''' </summary>
    Private Sub checkBoxLongThrow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.longthrow = checkBoxLongThrow.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Integer.Parse reads the shown text, not the item position, so the stored value is the number
    ''' displayed. The text must be a whole number: an empty or non-numeric entry makes Parse throw
    ''' FormatException.
    ''' </summary>
    Private Sub comboBoxDribbleStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.dribblestyle = Integer.Parse(comboBoxDribbleStyle.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Same parse as the dribble style: the free-kick style is the integer shown in the box.
    ''' </summary>
    Private Sub comboBoxFKStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.fkstyle = Integer.Parse(comboBoxFKStyle.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub comboBoxPKStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.pkstyle = Integer.Parse(comboBoxPKStyle.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Same parse for dk style; the text must hold a whole number.
    ''' </summary>
    Private Sub comboBoxDKStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.dkstyle = Integer.Parse(comboBoxDKStyle.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Goal celebrations 1 and 2 are parsed from their boxes' text the same way and stored
    ''' separately.
    ''' </summary>
    Private Sub comboBoxGoalCeleb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.goalceleb1 = Integer.Parse(comboBoxGoalCeleb1.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub comboBoxGoalCeleb2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.goalceleb2 = Integer.Parse(comboBoxGoalCeleb2.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Selecting a different player runs no code here; the list box selection only sets the index
    ''' the other handlers use.
    ''' </summary>
    Private Sub listBoxPlayerList_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxPlayerList.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shared check for the fifteen stat boxes listed in Handles. It clears text that is not an
    ''' integer, clamps numbers into 1..99 and colours the box by band. It does not write anything
    ''' into _ListOfPlayers, so these stats are not stored by this handler.
    ''' </summary>
    Private Sub textBoxAll_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles textBoxAttack.TextChanged, textBoxDefence.TextChanged, textBoxBalance.TextChanged, _
            textBoxStamina.TextChanged, textBoxSpeed.TextChanged, textBoxAcc.TextChanged, _
            textBoxResponse.TextChanged, textBoxAgility.TextChanged, textBoxDribleAcc.TextChanged, _
            textBoxDribleSpd.TextChanged, textBoxShortPassAcc.TextChanged, textBoxShortPassSpd.TextChanged, _
            textBoxLongPassAcc.TextChanged, textBoxLongPassSpd.TextChanged, textBoxShotAcc.TextChanged
        Dim MyTextbox As TextBox

        'If the sender is a text box
        If TypeOf sender Is TextBox Then
            MyTextbox = DirectCast(sender, TextBox)
            ' Resetting to white first means a value below 75 ends uncoloured, because none of the
            ' band branches below apply to it.
            MyTextbox.BackColor = Color.White

            ' Parse is used only as a test. The bare Catch takes both FormatException, as for "7a"
            ' or an empty box, and OverflowException, as for "99999999999"; either way the box is
            ' cleared and the handler stops.
            Try
                ' Try to Parse the string in the textbox
                Int32.Parse(MyTextbox.Text)

            Catch
                ' If the string in the textbox cannot
                ' be parsed clear the textbox
                MyTextbox.Text = ""
                MyTextbox.BackColor = Color.White
                Exit Sub
            End Try

            ' Verify that the textbox is not empty
            If MyTextbox.Text = "" Then
                Exit Sub
            End If

            ' If under relevant, set to relevant
            If Int32.Parse(MyTextbox.Text) < 1 Then
                MyTextbox.Text = "1"
            End If
            ' If over relevant, set to relevant
            If Int32.Parse(MyTextbox.Text) > 99 Then
                MyTextbox.Text = "99"
            End If


            ' Colour bands after clamping: 77 gives GreenYellow, 85 Yellow, 92 Orange and 97 Red;
            ' 50 stays white from the reset above.
            If (Int32.Parse(MyTextbox.Text) < 0 OrElse Int32.Parse(MyTextbox.Text) > 100) Then
                MyTextbox.BackColor = Color.White
            ElseIf (Int32.Parse(MyTextbox.Text) >= 75 AndAlso Int32.Parse(MyTextbox.Text) < 80) Then
                MyTextbox.BackColor = Color.GreenYellow
            ElseIf (Int32.Parse(MyTextbox.Text) >= 80 AndAlso Int32.Parse(MyTextbox.Text) < 90) Then
                MyTextbox.BackColor = Color.Yellow
            ElseIf (Int32.Parse(MyTextbox.Text) >= 90 AndAlso Int32.Parse(MyTextbox.Text) < 95) Then
                MyTextbox.BackColor = Color.Orange
            ElseIf (Int32.Parse(MyTextbox.Text) >= 95 AndAlso Int32.Parse(MyTextbox.Text) < 100) Then
                MyTextbox.BackColor = Color.Red
            ElseIf Int32.Parse(MyTextbox.Text) > 99 Then
                MyTextbox.Text = "99"
            End If



        End If

    End Sub

    ''' <summary>
    ''' Does the same as the stat-box check but also stores the value as mentality, and returns
    ''' early when no player is selected.
    ''' </summary>
    Private Sub textBoxMentality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxMentality.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' The value is stored before clamping. Typing "120" stores 120 first, then the clamp below
        ' sets the text to "99", which re-runs this handler and stores 99. IsNumeric accepts
        ' "2.5"; CInt rounds it to 2, but Int32.Parse below rejects it, so the box is cleared
        ' while mentality keeps 2.
        If IsNumeric(textBoxMentality.Text) Then Player.mentality = CInt(textBoxMentality.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

        ' From here the same clear, clamp and colour steps run on the mentality box itself.
        Dim MyTextbox As TextBox

        'If the sender is a text box
        If TypeOf sender Is TextBox Then
            MyTextbox = DirectCast(sender, TextBox)
            MyTextbox.BackColor = Color.White

            Try
                ' Try to Parse the string in the textbox
                Int32.Parse(MyTextbox.Text)

            Catch
                ' If the string in the textbox cannot
                ' be parsed clear the textbox
                MyTextbox.Text = ""
                MyTextbox.BackColor = Color.White
                Exit Sub
            End Try

            ' Verify that the textbox is not empty
            If MyTextbox.Text = "" Then
                Exit Sub
            End If

            ' If under relevant, set to relevant
            If Int32.Parse(MyTextbox.Text) < 1 Then
                MyTextbox.Text = "1"
            End If
            ' If over relevant, set to relevant
            If Int32.Parse(MyTextbox.Text) > 99 Then
                MyTextbox.Text = "99"
            End If

            ' Same colour bands as the shared stat handler: 75-79 GreenYellow, 80-89 Yellow, 90-94
            ' Orange, 95-99 Red.
            If (Int32.Parse(MyTextbox.Text) < 0 OrElse Int32.Parse(MyTextbox.Text) > 100) Then
                MyTextbox.BackColor = Color.White
            ElseIf (Int32.Parse(MyTextbox.Text) >= 75 AndAlso Int32.Parse(MyTextbox.Text) < 80) Then
                MyTextbox.BackColor = Color.GreenYellow
            ElseIf (Int32.Parse(MyTextbox.Text) >= 80 AndAlso Int32.Parse(MyTextbox.Text) < 90) Then
                MyTextbox.BackColor = Color.Yellow
            ElseIf (Int32.Parse(MyTextbox.Text) >= 90 AndAlso Int32.Parse(MyTextbox.Text) < 95) Then
                MyTextbox.BackColor = Color.Orange
            ElseIf (Int32.Parse(MyTextbox.Text) >= 95 AndAlso Int32.Parse(MyTextbox.Text) < 100) Then
                MyTextbox.BackColor = Color.Red
            ElseIf Int32.Parse(MyTextbox.Text) > 99 Then
                MyTextbox.Text = "99"
            End If



        End If

    End Sub



    ''' <summary>
    ''' Runs from both the button and the Export to CSV menu item. It builds all lines in memory,
    ''' with the header first and then one line per player, and writes them in one call only after
    ''' the user confirms a file name.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click, ExportToCSVToolStripMenuItem.Click

        'SaveFileDialog
        Dim saveFileDialog As SaveFileDialog = New SaveFileDialog()
        saveFileDialog.Title = "Enter name of CSV file ..."
        ' The first filter entry limits the dialog to .csv files; the second lets any file be
        ' chosen.
        saveFileDialog.Filter = "PES2009 CSV file|*.csv|All files (*.*)|*.*"


        ' The ArrayList holds the header and each player line, in output order.
        Dim strings As ArrayList = New ArrayList()

        strings.Add("NAME,SHIRTNAME,ATTACK")

        ' On Cancel the method returns here, so no lines are built and no file is touched.
        If saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then


            ' The bound comes from the list box item count but the entries come from
            ' _ListOfPlayers by the same index, so the two lists must be the same length and in
            ' the same order.
            For i As Integer = 0 To listBoxPlayerList.Items.Count - 1
                ' Handles pending window messages between players so the form keeps repainting
                ' during a long export.
                Application.DoEvents()
                Dim Player As ListOfPlayers = _ListOfPlayers.Item(i)
                ' Each line holds the name, then labelled groups: the position from pozice2intCSV
                ' of the registered text; weak-foot accuracy, frequency and condition; 27 numeric
                ' stats from attack to condition; and 23 ability flags through bool2int. Each line
                ' ends with a comma. With no players, only the header is written.
                strings.Add(Player.name & ":   " & "Position:   " & pozice2intCSV(Player.registered) & ",     Stärken:   " & Player.weakfootacc & "," & Player.weakfootfreq & "," & Player.condition & ",     Werte:   " & Player.attack & "," & Player.defence & "," & Player.body & "," & Player.stamina & "," & Player.topspeed & "," & Player.acceleration & "," & Player.response & "," & Player.agility & "," & Player.dribleacc & "," & Player.driblespeed & "," & Player.shortpassacc & "," & Player.shortpassspd & "," & Player.longpassacc & "," & Player.longpassspeed & "," & Player.shotacc & "," & Player.shotpower & "," & Player.shottech & "," & Player.fkacc & "," & Player.swerve & "," & Player.header & "," & Player.jump & "," & Player.technique & "," & Player.aggression & "," & Player.mentality & "," & Player.gkskill & "," & Player.teamwork & "," & Player.condition & ",      Sterne:    " & bool2int(Player.dribling) & "," & bool2int(Player.tacticdrible) & "," & bool2int(Player.positioning) & "," & bool2int(Player.reaction) & "," & bool2int(Player.playmaking) & "," & bool2int(Player.passing) & "," & bool2int(Player.scoring) & "," & bool2int(Player.oneononescoring) & "," & bool2int(Player.postplayer) & "," & bool2int(Player.lines) & "," & bool2int(Player.midleshoot) & "," & bool2int(Player.side) & "," & bool2int(Player.centre) & "," & bool2int(Player.penalties) & "," & bool2int(Player.onetouchpass) & "," & bool2int(Player.outside) & "," & bool2int(Player.marking) & "," & bool2int(Player.sliding) & "," & bool2int(Player.covering) & "," & bool2int(Player.dlinecontrol) & "," & bool2int(Player.penaltystop) & "," & bool2int(Player.oneononestop) & "," & bool2int(Player.longthrow) & ",")

            Next


        Else
            Exit Sub
        End If

        ' VB gives the upper bound, so this sizes the array to exactly strings.Count. For example,
        ' 3 players give 4 lines and indices 0 to 3. The header guarantees at least one line.
        Dim Arr(strings.Count - 1) As String

        For i As Integer = 0 To strings.Count - 1
            Arr(i) = strings.Item(i).ToString()
        Next

        Try

            ' Creates the file or overwrites it, encoding every line as UTF-16 (Encoding.Unicode).
            System.IO.File.WriteAllLines(saveFileDialog.FileName, Arr, System.Text.Encoding.Unicode)

        Catch ex As Exception
            ' Any write failure, such as a locked file or a missing folder, is shown to the user
            ' and the export ends; nothing is retried.
            MessageBox.Show(ex.Message)

        End Try

        ' Puts the default cursor back whether the write succeeded or failed, since the Catch does
        ' not rethrow.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The name is stored exactly as typed, including an empty string, with no numeric check.
    ''' </summary>
    Private Sub textBoxPlayerName_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxPlayerName.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.name = textBoxPlayerName.Text
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' The shirt name is also stored verbatim, independent of the player name.
    ''' </summary>
    Private Sub textBoxPlayerShirtName_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxPlayerShirtName.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.shirtname = textBoxPlayerShirtName.Text
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub textBoxPlayerSpacing_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxPlayerSpacing.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' An empty or non-numeric box keeps the last value, so the box can be cleared before a new
        ' value is typed. The same holds for age, height, weight and commentary.
        If IsNumeric(textBoxPlayerSpacing.Text) Then Player.spacing = CInt(textBoxPlayerSpacing.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' CInt rounds a decimal entry to an even number on a tie, so "27.5" stores 28 and "26.5"
    ''' stores 26.
    ''' </summary>
    Private Sub textBoxAge_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxAge.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        If IsNumeric(textBoxAge.Text) Then Player.age = CInt(textBoxAge.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Stores the position in the combo's item list, not its text, so the value depends on the item
    ''' order; it is -1 when the combo has no selection.
    ''' </summary>
    Private Sub comboBoxNationality_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxNationality.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.nationality = comboBoxNationality.SelectedIndex
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' The stronger foot is stored as the combo text, not as a number.
    ''' </summary>
    Private Sub comboBoxFoot_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxFoot.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.strongerfoot = comboBoxFoot.Text
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub


    ''' <summary>
    ''' The favourite side is also kept as the combo text.
    ''' </summary>
    Private Sub comboBoxFavSide_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxFavSide.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.favoriteside = comboBoxFavSide.Text
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Height and weight take any numeric text with no range limit, unlike the stat boxes clamped
    ''' to 1..99.
    ''' </summary>
    Private Sub textBoxHeight_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxHeight.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        If IsNumeric(textBoxHeight.Text) Then Player.height = CInt(textBoxHeight.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub textBoxWeight_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxWeight.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        If IsNumeric(textBoxWeight.Text) Then Player.weight = CInt(textBoxWeight.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Parsed from the text, so the combo must show a whole number; an empty or non-numeric text
    ''' throws FormatException. Weak-foot frequency and condition below follow the same rule.
    ''' </summary>
    Private Sub comboBoxWeakFootAcc_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxWeakFootAcc.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.weakfootacc = Integer.Parse(comboBoxWeakFootAcc.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub comboBoxWeakFootFreq_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxWeakFootFreq.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.weakfootfreq = Integer.Parse(comboBoxWeakFootFreq.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub comboBoxCondition_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxCondition.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.condition = Integer.Parse(comboBoxCondition.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Injury tolerance is stored as the combo text, while weak foot and condition are parsed to
    ''' integers.
    ''' </summary>
    Private Sub comboBoxInjuryTolerancy_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxInjuryTolerancy.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.injury = comboBoxInjuryTolerancy.Text
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Commentary is stored as a number taken from the text box.
    ''' </summary>
    Private Sub textBoxCommentary_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxCommentary.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        If IsNumeric(textBoxCommentary.Text) Then Player.commentary = CInt(textBoxCommentary.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Each position checkbox writes one position flag. These handlers also run when the
    ''' registered-position combo ticks a box below.
    ''' </summary>
    Private Sub checkBoxPosGK_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosGK.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.GK = checkBoxPosGK.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosSW_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosSW.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.SW = checkBoxPosSW.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosCB_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosCB.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.CB = checkBoxPosCB.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosSB_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosSB.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.SB = checkBoxPosSB.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosWB_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosWB.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.WB = checkBoxPosWB.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosDM_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosDM.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.DM = checkBoxPosDM.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosCM_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosCM.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.CM = checkBoxPosCM.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosSM_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosSM.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.SM = checkBoxPosSM.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosAM_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosAM.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.AM = checkBoxPosAM.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosWF_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosWF.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.WF = checkBoxPosWF.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosSS_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosSS.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.SS = checkBoxPosSS.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    Private Sub checkBoxPosCF_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPosCF.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        Player.CF = checkBoxPosCF.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub

    ''' <summary>
    ''' Stores the registered position and ticks the checkbox that matches it, so the registered
    ''' position also shows as a playable position.
    ''' </summary>
    Private Sub comboBoxRegPosition_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxRegPosition.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim Player As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' This text is what the export passes to pozice2intCSV.
        Player.registered = comboBoxRegPosition.Text
        ' Combo texts map to boxes as written here; for example "SWP" ticks SW and "DMF" ticks DM.
        ' Boxes are only ticked, never cleared, so positions ticked earlier stay ticked. Text that
        ' matches none of the twelve leaves every box as it was. Ticking a box that was not ticked
        ' runs its CheckedChanged handler.
        If comboBoxRegPosition.Text = "GK" Then checkBoxPosGK.Checked = True
        If comboBoxRegPosition.Text = "SWP" Then checkBoxPosSW.Checked = True
        If comboBoxRegPosition.Text = "CB" Then checkBoxPosCB.Checked = True
        If comboBoxRegPosition.Text = "SB" Then checkBoxPosSB.Checked = True
        If comboBoxRegPosition.Text = "WB" Then checkBoxPosWB.Checked = True
        If comboBoxRegPosition.Text = "DMF" Then checkBoxPosDM.Checked = True
        If comboBoxRegPosition.Text = "CMF" Then checkBoxPosCM.Checked = True
        If comboBoxRegPosition.Text = "SMF" Then checkBoxPosSM.Checked = True
        If comboBoxRegPosition.Text = "AMF" Then checkBoxPosAM.Checked = True
        If comboBoxRegPosition.Text = "WF" Then checkBoxPosWF.Checked = True
        If comboBoxRegPosition.Text = "SS" Then checkBoxPosSS.Checked = True
        If comboBoxRegPosition.Text = "CF" Then checkBoxPosCF.Checked = True

        ' Stores the local, which carries the new registered text, back at the selected index.
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = Player

    End Sub


End Class
