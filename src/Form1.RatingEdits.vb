' Keeps the selected player's entry in _ListOfPlayers in step with the edit controls: each rating
' box, skill check box, player card box and style combo writes its value into the entry at
' listBoxPlayerList.SelectedIndex as soon as it changes. Every such handler reads that entry,
' changes one member, writes it back at the same index, and does nothing while no row is selected.
' The ten rating boxes also clamp their text to 1..99 and colour themselves by band. Setting Text
' from inside a TextChanged handler raises TextChanged again, so a clamped value is stored by a
' nested run of the same handler. The search button, the player combo and the alphabetical list
' all move the selection through SelectPlayerRow, which leaves one row selected, and the menu item
' opens the About form.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shot power rating, and the model for the nine rating boxes after it, which differ only in
    ''' the control and the member written: store the number first, then check and clamp the text,
    ''' then colour the box.
    ''' </summary>
    Private Sub textBoxShotPwr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxShotPwr.TextChanged
        ' The exit comes before the checks, so with no row selected the box is neither clamped nor
        ' coloured and nothing is stored.
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        ' The code relies on row n of listBoxPlayerList and entry n of _ListOfPlayers being the
        ' same player, so the selected row number addresses the entry directly.
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' CInt runs before the range checks below, so on the first pass the raw typed number is
        ' stored. For example, 150 is stored as 150 first. An empty or non-numeric box keeps the
        ' last value, and the check below blanks it.
        If IsNumeric(textBoxShotPwr.Text) Then p.shotpower = CInt(textBoxShotPwr.Text)
        ' p goes back to its own index, so the list keeps one entry per player row.
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        ' sender is the box that raised the event, here textBoxShotPwr. The TryCast lets this
        ' block validate any TextBox without naming it.
        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            ' Reset to white first, so any value from 1 to 74 ends white, because no band in the
            ' chain below matches it.
            s.BackColor = Color.White
            Try
                ' Used only as a test: Integer.Parse throws on empty text, on decimals such as 1.5
                ' and on numbers beyond Integer's range, and the Catch then clears the box.
                Integer.Parse(s.Text)
            Catch
                ' Clearing the box raises TextChanged again. In that nested run IsNumeric("") is
                ' False, so the member keeps what was stored last. For example, typing 1.5 first
                ' stores CInt's 2, then the box empties and 2 stays stored.
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            ' Clamp to 1..99. Setting Text raises TextChanged inside this call, so the nested run
            ' stores the clamped number and colours the box, and this outer run then goes on with
            ' the new text. For example, 0 is stored as 0, the text becomes 1, and the nested run
            ' stores 1.
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            ' After the existing first store of 150, the text becomes 99. The nested run stores 99
            ' and paints the box red, and this run paints it red again from the same text.
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"



            ' After the clamp the text is 1..99, so the colour comes from the bands below: 75-79
            ' GreenYellow, 80-89 Yellow, 90-94 Orange and 95-99 Red.
            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                ' Each band includes its lower bound and excludes its upper one, so 80 falls in
                ' Yellow rather than GreenYellow, and 95 in Red rather than Orange.
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shot technique rating. It goes through the same store, clamp and colour steps as the shot
    ''' power box and writes p.shottech.
    ''' </summary>
    Private Sub textBoxShotTech_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxShotTech.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' IsNumeric accepts more than Integer.Parse does, and CInt rounds a decimal to the nearest
        ' whole number, with halves going to the even one. For example, 2.5 stores 2 before the
        ' box is cleared below.
        If IsNumeric(textBoxShotTech.Text) Then p.shottech = CInt(textBoxShotTech.Text)
        ' If ListOfPlayers is a structure, Item returned a copy, and only this assignment puts the
        ' changed copy back into the list.
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                ' The blank text is never written to p.shottech, because the nested run fails the
                ' IsNumeric check.
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            ' A value typed below 1 ends up as 1, both in the box and, through the nested
            ' TextChanged run, in p.shottech.
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Free kick accuracy rating, same steps as the shot power box, written to p.fkacc.
    ''' </summary>
    Private Sub textBoxFKAcc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxFKAcc.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' TextChanged also fires when code sets Text, so any code that fills textBoxFKAcc while a
        ' row is selected runs this handler too. Such a value is clamped and written back here.
        If IsNumeric(textBoxFKAcc.Text) Then p.fkacc = CInt(textBoxFKAcc.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                ' For example, 92 is neither below 1 nor above 99 and matches the 90-94 band, so
                ' the box turns orange and p.fkacc holds 92.
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub


    ''' <summary>
    ''' Swerve rating, same steps as the shot power box, written to p.swerve.
    ''' </summary>
    Private Sub textBoxSwerveCurving_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxSwerveCurving.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' Only this line and the Handles clause tie the box to its member. The rest of the body is
        ' the same across all ten rating boxes.
        If IsNumeric(textBoxSwerveCurving.Text) Then p.swerve = CInt(textBoxSwerveCurving.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            ' For example, typing 07 parses to 7 and passes the clamp unchanged, so the box keeps
            ' the leading zero. 7 is stored and the colour stays white.
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Heading rating, same steps as the shot power box, written to p.header.
    ''' </summary>
    Private Sub textBoxHeading_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxHeading.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' Each keystroke runs the whole handler. Typing 85 stores 8 after the first key and 85
        ' after the second, and the box goes from white to yellow.
        If IsNumeric(textBoxHeading.Text) Then p.header = CInt(textBoxHeading.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Jump rating, same steps as the shot power box, written to p.jump.
    ''' </summary>
    Private Sub textBoxJump_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxJump.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        If IsNumeric(textBoxJump.Text) Then p.jump = CInt(textBoxJump.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            ' For example, -3 passes IsNumeric and is stored as -3 first. The text then becomes 1,
            ' the nested run stores 1, and the box stays white.
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Technique rating, same steps as the shot power box, written to p.technique.
    ''' </summary>
    Private Sub textBoxTechnique_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxTechnique.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' The member is set before any check, so for a moment it can hold a value outside 1..99
        ' until the nested run stores the clamped one.
        If IsNumeric(textBoxTechnique.Text) Then p.technique = CInt(textBoxTechnique.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                ' For example, 97 lies in 95-99 and turns the box red. A typed 100 is already 99
                ' by this point, because of the clamp above.
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Aggression rating, same steps as the shot power box, written to p.aggression.
    ''' </summary>
    Private Sub textBoxAgression_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxAgression.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        If IsNumeric(textBoxAgression.Text) Then p.aggression = CInt(textBoxAgression.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            ' The clamp runs before the colouring. Once this handler finishes, the box holds
            ' either empty text or a whole number from 1 to 99.
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goalkeeper skill rating, same steps as the shot power box, written to p.gkskill.
    ''' </summary>
    Private Sub textBoxGKSkill_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxGKSkill.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' A value stored here with no later clamp is one the text box shows as typed. For example,
        ' 42 is kept as 42 and the box stays white.
        If IsNumeric(textBoxGKSkill.Text) Then p.gkskill = CInt(textBoxGKSkill.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Teamwork rating, same steps as the shot power box, written to p.teamwork.
    ''' </summary>
    Private Sub textBoxTeamWork_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxTeamWork.TextChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' As in the other rating boxes, if the selected row changes between keystrokes, the next
        ' keystroke writes into the newly selected player's entry.
        If IsNumeric(textBoxTeamWork.Text) Then p.teamwork = CInt(textBoxTeamWork.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p

        Dim s = TryCast(sender, TextBox)
        If s IsNot Nothing Then
            s.BackColor = Color.White
            Try
                Integer.Parse(s.Text)
            Catch
                s.Text = ""
                s.BackColor = Color.White
                Exit Sub
            End Try
            If s.Text = "" Then Exit Sub
            If Integer.Parse(s.Text) < 1 Then s.Text = "1"
            If Integer.Parse(s.Text) > 99 Then s.Text = "99"

            If Integer.Parse(s.Text) < 0 OrElse Integer.Parse(s.Text) > 100 Then
                s.BackColor = Color.White
            ElseIf Integer.Parse(s.Text) >= 75 AndAlso Integer.Parse(s.Text) < 80 Then
                s.BackColor = Color.GreenYellow
            ElseIf Integer.Parse(s.Text) >= 80 AndAlso Integer.Parse(s.Text) < 90 Then
                s.BackColor = Color.Yellow
            ElseIf Integer.Parse(s.Text) >= 90 AndAlso Integer.Parse(s.Text) < 95 Then
                s.BackColor = Color.Orange
            ElseIf Integer.Parse(s.Text) >= 95 AndAlso Integer.Parse(s.Text) < 100 Then
                s.BackColor = Color.Red
            ElseIf Integer.Parse(s.Text) > 99 Then
                s.Text = "99"
            End If
        End If
    End Sub


    ''' <summary>
    ''' Skill flag: copies the box's Checked state into p.dribling of the selected player. The
    ''' handlers down to checkBoxLongThrow repeat the same read, set and write-back steps, each for
    ''' its own Boolean member.
    ''' </summary>
    Private Sub checkBoxDribling_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxDribling.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' CheckedChanged fires when code sets Checked as well as on a click. Any code that sets
        ' these boxes while a row is selected therefore writes through this handler too.
        p.dribling = checkBoxDribling.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Writes p.tacticdrible. The box is read by its field name, so sender is not used here or in
    ''' the other flag handlers.
    ''' </summary>
    Private Sub checkBoxTacticDribling_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxTacticDribling.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.tacticdrible = checkBoxTacticDribling.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxPositioning_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPositioning.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.positioning = checkBoxPositioning.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Writes p.reaction of the selected entry.
    ''' </summary>
    Private Sub checkBoxReaction_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxReaction.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.reaction = checkBoxReaction.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxPlaymaking_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPlaymaking.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.playmaking = checkBoxPlaymaking.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxPassing_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPassing.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.passing = checkBoxPassing.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxScoring_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxScoring.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.scoring = checkBoxScoring.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Writes p.oneononescoring. The box name and member name differ here, so this handler is the
    ''' only link between them.
    ''' </summary>
    Private Sub checkBox1on1Scoring_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBox1on1Scoring.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.oneononescoring = checkBox1on1Scoring.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxPostPlayer_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPostPlayer.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.postplayer = checkBoxPostPlayer.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxLines_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxLines.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.lines = checkBoxLines.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Writes p.midleshoot of the selected entry.
    ''' </summary>
    Private Sub checkBoxMidleShooting_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxMidleShooting.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.midleshoot = checkBoxMidleShooting.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxSide_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxSide.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.side = checkBoxSide.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxCentre_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxCentre.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.centre = checkBoxCentre.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxPenalties_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPenalties.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.penalties = checkBoxPenalties.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Writes p.onetouchpass of the selected entry.
    ''' </summary>
    Private Sub checkBox1TouchPass_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBox1TouchPass.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.onetouchpass = checkBox1TouchPass.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxOutside_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxOutside.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.outside = checkBoxOutside.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxMarking_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxMarking.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.marking = checkBoxMarking.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxSliding_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxSliding.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.sliding = checkBoxSliding.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxCovering_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxCovering.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.covering = checkBoxCovering.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Writes p.dlinecontrol of the selected entry.
    ''' </summary>
    Private Sub checkBoxDLineControl_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxDLineControl.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.dlinecontrol = checkBoxDLineControl.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBoxPenaltyStopper_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxPenaltyStopper.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.penaltystop = checkBoxPenaltyStopper.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub checkBox1on1Stopper_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBox1on1Stopper.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.oneononestop = checkBox1on1Stopper.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Writes p.longthrow, the last of this group of flags.
    ''' </summary>
    Private Sub checkBoxLongThrow_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxLongThrow.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.longthrow = checkBoxLongThrow.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Same pattern as checkBoxDribling. Stores p.quickturn.
    ''' </summary>
    Private Sub checkBoxQuickTurn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxQuickTurn.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.quickturn = checkBoxQuickTurn.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Same pattern as checkBoxDribling. Stores p.scooping.
    ''' </summary>
    Private Sub checkBoxScooping_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxScooping.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.scooping = checkBoxScooping.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Same pattern as checkBoxDribling. Stores p.superSub.
    ''' </summary>
    Private Sub checkBoxSuperSub_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxSuperSub.CheckedChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.superSub = checkBoxSuperSub.Checked
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Player cards: the box that changed stores its state in p01 to p21 of the selected player,
    ''' in the order listBoxPlayerList_SelectedIndexChanged shows them.
    ''' </summary>
    Private Sub checkBoxPlayerCards_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles checkBoxoverlapping.CheckedChanged, checkBoxdeepCover.CheckedChanged, _
            checkBoxclassic.CheckedChanged, checkBoxanchorMan.CheckedChanged, _
            checkBoxtrickster.CheckedChanged, checkBoxspeedMerchant.CheckedChanged, _
            checkboxmazingRun.CheckedChanged, checkBoxpinpointPass.CheckedChanged, _
            checkBoxearlyCross.CheckedChanged, checkBoxBoxtoBox.CheckedChanged, _
            checkBoxcutBackPass.CheckedChanged, checkBoxincisiveRun.CheckedChanged, _
            checkBoxlongRanger.CheckedChanged, checkBoxenforcer.CheckedChanged, _
            checkBoxcoalPoacer.CheckedChanged, checkBoxdummyRun.CheckedChanged, _
            checkBoxfreeRoaming.CheckedChanged, checkBoxextraAttacker.CheckedChanged, _
            checkBoxchasingBack.CheckedChanged, chackBoxtalisman.CheckedChanged, _
            checkBoxfoxintheBox.CheckedChanged
        ' A box's position in this array picks its member name: index 0 gives p01 and index 20
        ' gives p21. The array must list the 21 boxes in p01..p21 order and hold every box in the
        ' Handles clause, because a box missing from it would give -1 and the name p00.
        Dim cards As CheckBox() = {checkBoxoverlapping, checkBoxdeepCover, checkBoxclassic, checkBoxanchorMan, _
            checkBoxtrickster, checkBoxspeedMerchant, checkboxmazingRun, checkBoxpinpointPass, _
            checkBoxearlyCross, checkBoxBoxtoBox, checkBoxcutBackPass, checkBoxincisiveRun, _
            checkBoxlongRanger, checkBoxenforcer, checkBoxcoalPoacer, checkBoxdummyRun, _
            checkBoxfreeRoaming, checkBoxextraAttacker, checkBoxchasingBack, chackBoxtalisman, _
            checkBoxfoxintheBox}
        ' The array is built before this check, so the check only stops the write, not the lookup.
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' CallByName sets the member named by the string at run time through late binding. For
        ' example, checkBoxclassic is at index 2, 2 + 1 = 3, ToString("00") gives 03, and its
        ' Checked value is assigned to p.p03.
        CallByName(p, "p" & (Array.IndexOf(cards, sender) + 1).ToString("00"), CallType.Let, CType(sender, CheckBox).Checked)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Selects the first player whose name matches the search text (case is ignored), so
    ''' tabPage5 shows that player. A name not in the list leaves the selection as it is.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' FindStringExact compares whole item texts and returns the first matching row, so when
        ' two players share a name the search always reaches the upper row.
        Dim index As Integer = listBoxPlayerList.FindStringExact(searchPlayer.Text)
        ' NoMatches is -1. The message quotes the search text exactly as typed.
        If index = ListBox.NoMatches Then
            MessageBox.Show("Player " & searchPlayer.Text & " not found...", "Search...", MessageBoxButtons.OK)
        Else
            ' Going through SelectPlayerRow rather than setting SelectedIndex directly also clears
            ' the rows that were selected before.
            SelectPlayerRow(index)
        End If
    End Sub

    ''' <summary>
    ''' listBoxPlayerList lets several rows be selected (MultiExtended), and there setting
    ''' SelectedIndex adds a row. The rows selected before are let go after it, so only this
    ''' player stays selected and shown, as after a click on the row.
    ''' </summary>
    Private Sub SelectPlayerRow(ByVal index As Integer)
        ' A -1 comes from an empty combo or a failed name lookup. Returning keeps the current
        ' selection and the player shown.
        If index < 0 Then Return
        ' The selected indices are copied to an array first, because SelectedIndices changes while
        ' rows are selected and deselected below.
        Dim previous As Integer() = listBoxPlayerList.SelectedIndices.Cast(Of Integer)().ToArray()
        ' The new row is selected before the others are let go, so at every step at least one row
        ' stays selected.
        listBoxPlayerList.SelectedIndex = index
        For Each row As Integer In previous
            ' The new row is skipped so a player who was already among the selected rows stays
            ' selected. For example, with rows 2 and 5 selected and index 5 requested, row 5 is
            ' set again and only row 2 is deselected.
            If row <> index Then listBoxPlayerList.SetSelected(row, False)
        Next
    End Sub

    ''' <summary>
    ''' comboBoxPlayers holds one name per player row, so its index selects the same player.
    ''' </summary>
    Private Sub comboBoxPlayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxPlayers.SelectedIndexChanged
        ' SelectedIndex is -1 when the combo has no selection, and SelectPlayerRow ignores that
        ' case.
        SelectPlayerRow(comboBoxPlayers.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The alphabetical list holds named players only, so the player row is found by name.
    ''' </summary>
    Private Sub listBoxSortetAlphaPlayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxSortetAlphaPlayer.SelectedIndexChanged
        ' A ListBox's Text is the text of its selected item. A name with no exact match in
        ' listBoxPlayerList gives -1, and the player list stays as it is.
        SelectPlayerRow(listBoxPlayerList.FindStringExact(listBoxSortetAlphaPlayer.Text))
    End Sub

    ''' <summary>
    ''' "Alpha Player Order" shows the alphabetical list, any other order hides it again.
    ''' </summary>
    Private Sub comboBoxPlayerAuswahl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxPlayerAuswahl.SelectedIndexChanged
        ' The comparison is against the whole item text, so the list appears only for an item that
        ' reads exactly Alpha Player Order.
        listBoxSortetAlphaPlayer.Visible = (comboBoxPlayerAuswahl.Text = "Alpha Player Order")
    End Sub


    ''' <summary>
    ''' Dribble style: stores the number shown in the combo into p.dribblestyle of the selected
    ''' player.
    ''' </summary>
    Private Sub comboBoxDribbleStyle_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxDribbleStyle.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' The combo text is parsed here, after the player lookup. With no player selected, nothing
        ' is stored.
        p.dribblestyle = Integer.Parse(comboBoxDribbleStyle.Text)
        ' The combo handlers below repeat these steps, each for its own style member.
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub


    ''' <summary>
    ''' Free kick style, stored in p.fkstyle.
    ''' </summary>
    Private Sub comboBoxFKStyle_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxFKStyle.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' Integer.Parse needs the combo text to be a whole number, such as 3. Empty or other text
        ' throws FormatException, so the combo's items must be numbers.
        p.fkstyle = Integer.Parse(comboBoxFKStyle.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub


    ''' <summary>
    ''' Penalty kick style, stored in p.pkstyle.
    ''' </summary>
    Private Sub comboBoxPKStyle_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxPKStyle.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.pkstyle = Integer.Parse(comboBoxPKStyle.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Stores p.dkstyle of the selected player.
    ''' </summary>
    Private Sub comboBoxDKStyle_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxDKStyle.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.dkstyle = Integer.Parse(comboBoxDKStyle.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' First goal celebration, stored in p.goalceleb1.
    ''' </summary>
    Private Sub comboBoxGoalCeleb1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxGoalCeleb1.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        ' The two celebration combos are independent: each handler touches only its own member, so
        ' the same number may be chosen in both.
        p.goalceleb1 = Integer.Parse(comboBoxGoalCeleb1.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    ''' <summary>
    ''' Second goal celebration, stored in p.goalceleb2.
    ''' </summary>
    Private Sub comboBoxGoalCeleb2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxGoalCeleb2.SelectedIndexChanged
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub
        Dim p As ListOfPlayers = _ListOfPlayers.Item(listBoxPlayerList.SelectedIndex)
        p.goalceleb2 = Integer.Parse(comboBoxGoalCeleb2.Text)
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = p
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' My.Forms.About is the project's default instance of the About form. Show opens it
        ' modelessly, so this form stays usable while About is open. After About has been closed,
        ' the next access through My.Forms creates a fresh instance.
        My.Forms.About.Show()
    End Sub

End Class
