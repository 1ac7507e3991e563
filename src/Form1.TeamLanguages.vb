' Fills two team list boxes from a binary file whose path is in the path text box. Each loader
' reads the whole file into the shared playerArray, copies 570-byte slices into the shared Verein
' buffer starting at a base offset tied to one checkbox, and adds one name per slice to
' listBoxTeamList, listBoxTeams2 and _ListOfPlayers. Checking the German, France, Italy, Spain or
' Portugal box unchecks the other five and reloads from that box's offset; unchecking a box
' changes nothing. ButtonRefreshTeams_Click runs all six offsets into the same lists and then
' clears every checkbox. The remaining handlers copy the selected entry of a list box into its
' paired text box.
Imports PESLib.Player

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Felder"

#End Region


#Region "Events"

    ''' <summary>
    ''' Loads the list boxes from the German base offset 2774952 when its box becomes checked. A
    ''' restore to unchecked leaves the lists exactly as they were.
    ''' </summary>
    Private Sub checkBoxSelectGerman_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoxSelectGerman.CheckedChanged

        ' Unchecking the other boxes below raises their CheckedChanged handlers, and each of them
        ' starts with this same guard, so those nested calls return at once instead of clearing
        ' and reloading the lists a second time.
        If checkBoxSelectGerman.Checked Then
            ' WinForms raises CheckedChanged only when the value actually changes, so boxes that
            ' are already unchecked trigger nothing here.
            checkBoxSelectFrance.Checked = False
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            ' Only the two list boxes are emptied; _ListOfPlayers is only appended to in this
            ' file, so its count keeps rising with each load while the list boxes restart at zero.
            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

            ' The body also adds 1 to i, so i takes the values 0, 2, 4 … 680 when the body runs:
            ' 341 passes, and the list boxes end up with 341 entries.
            For i = 0 To 680
                ' Upper bound 570 gives a 571-byte array; the copy below fills the first 570
                ' bytes, so the last byte stays zero. A new array on each pass means later passes
                ' never overwrite the bytes handed to an earlier Player.
                Verein = New Byte(570) {}
                ' The slice starts at base + i * 570 with i even, so the slices begin 1140 bytes
                ' apart: i = 2 starts at 2776092. The last slice, i = 680, ends at 2774952 +
                ' 387600 + 570 = 3163122; a shorter file makes BlockCopy throw, and nothing here
                ' catches that.
                Buffer.BlockCopy(playerArray, 2774952 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                ' The same Name value goes into both list boxes and into the new ListOfPlayers
                ' entry, so within one load entry k of listBoxTeamList matches entry k of
                ' listBoxTeams2.
                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                ' This increment, together with the one done by Next, advances i by 2 per pass.
                i += 1
            Next


            ' The loop always adds 341 items, so index 0 exists. Setting it raises
            ' listBoxTeamList's SelectedIndexChanged; listBoxTeams2 gets no selection in this
            ' handler.
            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Same flow as the German handler, but with base offset 2774882, which is 70 bytes below the
    ''' German base.
    ''' </summary>
    Private Sub checkBoxSelectFrance_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoxSelectFrance.CheckedChanged

        ' The guard keeps the nested CheckedChanged calls made when other boxes are unchecked from
        ' reloading the lists.
        If checkBoxSelectFrance.Checked Then

            checkBoxSelectEnglish.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            ' i again runs 0, 2 … 680 because of the increment at the end of the body, giving 341
            ' entries.
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                ' The last slice (i = 680) ends at 2774882 + 388170 = 3163052 bytes, so the file
                ' must be at least that long.
                Buffer.BlockCopy(playerArray, 2774882 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next


            ' Index 0 always exists after the 341 additions; only listBoxTeamList gets a
            ' selection.
            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Same flow with base offset 2775022, 70 bytes above the German base.
    ''' </summary>
    Private Sub checkBoxSelectItaly_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoxSelectItaly.CheckedChanged

        If checkBoxSelectItaly.Checked Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                ' The last slice ends at 2775022 + 388170 = 3163192 bytes; a shorter file stops
                ' the loop with an exception from BlockCopy.
                Buffer.BlockCopy(playerArray, 2775022 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next


            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Same flow with base offset 2775092, 140 bytes above the German base.
    ''' </summary>
    Private Sub checkBoxSelectSpain_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoxSelectSpain.CheckedChanged

        If checkBoxSelectSpain.Checked Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                ' The final slice (i = 680) spans bytes 2774... up to 2775092 + 388170 = 3163262.
                Buffer.BlockCopy(playerArray, 2775092 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next


            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Same flow with base offset 2775512. This offset is 420 bytes above the Spain base, while the
    ''' other bases are spaced 70 bytes apart.
    ''' </summary>
    Private Sub checkBoxSelectPortugal_CheckedChanged(sender As Object, e As EventArgs) Handles checkBoxSelectPortugal.CheckedChanged

        If checkBoxSelectPortugal.Checked Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680
                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                ' The last slice ends at 2775512 + 388170 = 3163682, the largest end of the six
                ' bases, so this load needs the longest file.
                Buffer.BlockCopy(playerArray, 2775512 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next


            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub


    ''' <summary>
    ''' Reloads from base offset 2774812, the lowest of the six, but only while the English box is
    ''' checked; otherwise it returns without touching the lists. It carries no Handles clause, so
    ''' it runs only when attached with AddHandler or called directly.
    ''' </summary>
    Private Sub ButtonRefreshEng_Click(sender As Object, e As EventArgs)
        ' checkBoxSelectEnglish has no CheckedChanged handler in this file, so checking it alone
        ' does not load anything; this method does the English load.
        If checkBoxSelectEnglish.Checked Then
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()
            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            ' As in the checkbox handlers, i takes only even values, giving 341 passes.
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                ' The last slice ends at 2774812 + 388170 = 3162982 bytes.
                Buffer.BlockCopy(playerArray, 2774812 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next

            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Repeats the France checkbox load (base 2774882) on demand while the France box is checked.
    ''' It carries no Handles clause.
    ''' </summary>
    Private Sub ButtonRefreshFra_Click(sender As Object, e As EventArgs)
        If checkBoxSelectFrance.Checked Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False
            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()
            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                ' Same base as checkBoxSelectFrance_CheckedChanged, so both produce the same 341
                ' names.
                Buffer.BlockCopy(playerArray, 2774882 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next

            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Repeats the German load (base 2774952) on demand while the German box is checked.
    ''' </summary>
    Private Sub ButtonRefreshGer_Click(sender As Object, e As EventArgs)
        If checkBoxSelectGerman.Checked Then
            checkBoxSelectFrance.Checked = False
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()
            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                Buffer.BlockCopy(playerArray, 2774952 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next

            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Repeats the Italy load (base 2775022) on demand while the Italy box is checked.
    ''' </summary>
    Private Sub ButtonRefreshIta_Click(sender As Object, e As EventArgs)
        If checkBoxSelectItaly.Checked Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectSpain.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                Buffer.BlockCopy(playerArray, 2775022 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next

            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Repeats the Spain load (base 2775092) on demand while the Spain box is checked.
    ''' </summary>
    Private Sub ButtonRefreshSpa_Click(sender As Object, e As EventArgs)
        If checkBoxSelectSpain.Checked Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectPortugal.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680

                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                Buffer.BlockCopy(playerArray, 2775092 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next

            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Repeats the Portugal load (base 2775512) on demand while the Portugal box is checked.
    ''' </summary>
    Private Sub ButtonRefreshPor_Click(sender As Object, e As EventArgs)
        If checkBoxSelectPortugal.Checked Then
            checkBoxSelectEnglish.Checked = False
            checkBoxSelectFrance.Checked = False
            checkBoxSelectGerman.Checked = False
            checkBoxSelectItaly.Checked = False
            checkBoxSelectSpain.Checked = False

            listBoxTeamList.Items.Clear()
            listBoxTeams2.Items.Clear()

            'Einlesen dauer bissl
            playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
            For i = 0 To 680
                ''Wird eine Kopie der Daten genommen
                Verein = New Byte(570) {}
                Buffer.BlockCopy(playerArray, 2775512 + i * 570, Verein, 0, 570)
                Dim myPlayer As Player = New Player(Verein)
                Dim playerListName As PlayerName = New PlayerName()


                listBoxTeamList.Items.Add(playerListName.Name)
                listBoxTeams2.Items.Add(playerListName.Name)
                Dim lis As ListOfPlayers = New ListOfPlayers
                lis.name = playerListName.Name
                _ListOfPlayers.Add(lis)
                i += 1
            Next

            listBoxTeamList.SelectedIndex = 0

        End If
    End Sub

    ''' <summary>
    ''' Loads all six bases one after another into the same lists: English, France, German, Italy,
    ''' Spain, Portugal, in ascending offset order. Each block adds 341 names, so each list box ends
    ''' with 6 × 341 = 2046 entries. Entry k comes from block k \ 341; for example, entry 700 is the
    ''' 19th name of the German block (700 − 682 = 18, counted from zero).
    ''' </summary>
    Private Sub ButtonRefreshTeams_Click(sender As Object, e As EventArgs) Handles ButtonRefreshTeams.Click
        ' The lists are cleared once, before the first block; the later blocks append to them.
        listBoxTeamList.Items.Clear()
        listBoxTeams2.Items.Clear()

        ' Each block reads the file again into playerArray; every slice is taken from the most
        ' recent read.
        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        ' The extra increment in the body means i takes the values 0, 2 … 680 in every block.
        For i = 0 To 680
            Verein = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2774812 + i * 570, Verein, 0, 570)
            Dim myPlayer As Player = New Player(Verein)
            Dim playerListName As PlayerName = New PlayerName()


            listBoxTeamList.Items.Add(playerListName.Name)
            listBoxTeams2.Items.Add(playerListName.Name)

            Dim lis As ListOfPlayers = New ListOfPlayers
            lis.name = playerListName.Name
            _ListOfPlayers.Add(lis)
            i += 1
        Next

        ' The France block starts after the 341 English entries, at list index 341.
        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        For i = 0 To 680
            Verein = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2774882 + i * 570, Verein, 0, 570)
            Dim myPlayer As Player = New Player(Verein)
            Dim playerListName As PlayerName = New PlayerName()


            listBoxTeamList.Items.Add(playerListName.Name)
            listBoxTeams2.Items.Add(playerListName.Name)
            Dim lis As ListOfPlayers = New ListOfPlayers
            lis.name = playerListName.Name
            _ListOfPlayers.Add(lis)
            i += 1
        Next

        ' The German block fills list indexes 682 to 1022.
        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        For i = 0 To 680
            Verein = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2774952 + i * 570, Verein, 0, 570)
            Dim myPlayer As Player = New Player(Verein)
            Dim playerListName As PlayerName = New PlayerName()


            listBoxTeamList.Items.Add(playerListName.Name)
            listBoxTeams2.Items.Add(playerListName.Name)
            Dim lis As ListOfPlayers = New ListOfPlayers
            lis.name = playerListName.Name
            _ListOfPlayers.Add(lis)
            i += 1
        Next

        ' The Italy block fills list indexes 1023 to 1363.
        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        For i = 0 To 680
            Verein = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2775022 + i * 570, Verein, 0, 570)
            Dim myPlayer As Player = New Player(Verein)
            Dim playerListName As PlayerName = New PlayerName()


            listBoxTeamList.Items.Add(playerListName.Name)
            listBoxTeams2.Items.Add(playerListName.Name)
            Dim lis As ListOfPlayers = New ListOfPlayers
            lis.name = playerListName.Name
            _ListOfPlayers.Add(lis)
            i += 1
        Next

        ' The Spain block fills list indexes 1364 to 1704.
        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        For i = 0 To 680
            Verein = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2775092 + i * 570, Verein, 0, 570)
            Dim myPlayer As Player = New Player(Verein)
            Dim playerListName As PlayerName = New PlayerName()


            listBoxTeamList.Items.Add(playerListName.Name)
            listBoxTeams2.Items.Add(playerListName.Name)
            Dim lis As ListOfPlayers = New ListOfPlayers
            lis.name = playerListName.Name
            _ListOfPlayers.Add(lis)
            i += 1
        Next

        ' The Portugal block comes last and fills list indexes 1705 to 2045. It needs the file to
        ' reach byte 3163682.
        playerArray = IO.File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)
        For i = 0 To 680
            Verein = New Byte(570) {}
            Buffer.BlockCopy(playerArray, 2775512 + i * 570, Verein, 0, 570)
            Dim myPlayer As Player = New Player(Verein)
            Dim playerListName As PlayerName = New PlayerName()


            listBoxTeamList.Items.Add(playerListName.Name)
            listBoxTeams2.Items.Add(playerListName.Name)
            Dim lis As ListOfPlayers = New ListOfPlayers
            lis.name = playerListName.Name
            _ListOfPlayers.Add(lis)
            i += 1
        Next

        ' The boxes are unchecked after loading. Each CheckedChanged handler acts only when its
        ' box is checked, so these changes leave the combined 2046-entry lists in place.
        checkBoxSelectEnglish.Checked = False
        checkBoxSelectFrance.Checked = False
        checkBoxSelectGerman.Checked = False
        checkBoxSelectItaly.Checked = False
        checkBoxSelectSpain.Checked = False
        checkBoxSelectPortugal.Checked = False
        ' Both list boxes get index 0 here, which is valid because 2046 entries were just added.
        ' Each assignment raises that list box's SelectedIndexChanged.
        listBoxTeamList.SelectedIndex = 0
        listBoxTeams2.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Each selection change in a player attribute list box, whether made by the user or in code,
    ''' overwrites the paired text box with the selected entry's text. Anything typed into the text
    ''' box is lost.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles listBoxPlayerAttack.SelectedIndexChanged
        textBoxAttack.Text = listBoxPlayerAttack.Text
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPLayerDefence.SelectedIndexChanged
        textBoxDefence.Text = listBoxPLayerDefence.Text
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPLayerBalance.SelectedIndexChanged
        textBoxBalance.Text = listBoxPLayerBalance.Text
    End Sub

    ''' <summary>
    ''' Keeps textBoxStamina in step with listBoxPlayerStamina.
    ''' </summary>
    Private Sub listBoxPlayerStamina_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerStamina.SelectedIndexChanged
        textBoxStamina.Text = listBoxPlayerStamina.Text
    End Sub

    Private Sub listBoxPlayerSpeed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerSpeed.SelectedIndexChanged
        textBoxSpeed.Text = listBoxPlayerSpeed.Text
    End Sub

    ''' <summary>
    ''' Pairs listBoxPlayerAccerlation with textBoxAcc; a renamed control must keep both this
    ''' Handles clause and the target text box in step.
    ''' </summary>
    Private Sub listBoxPlayerAccerlation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerAccerlation.SelectedIndexChanged
        textBoxAcc.Text = listBoxPlayerAccerlation.Text
    End Sub

    Private Sub listBoxPlayerResponse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerResponse.SelectedIndexChanged
        textBoxResponse.Text = listBoxPlayerResponse.Text
    End Sub

    Private Sub listBoxPlayerAgility_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerAgility.SelectedIndexChanged
        textBoxAgility.Text = listBoxPlayerAgility.Text
    End Sub

    ''' <summary>
    ''' The dribbling pair is listBoxPlayerDribbAcc to textBoxDribleAcc, and the next handler pairs
    ''' listBoxPlayerDribSpeed with textBoxDribleSpd.
    ''' </summary>
    Private Sub listBoxPlayerDribbAcc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerDribbAcc.SelectedIndexChanged
        textBoxDribleAcc.Text = listBoxPlayerDribbAcc.Text
    End Sub

    Private Sub listBoxPlayerDribSpeed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerDribSpeed.SelectedIndexChanged
        textBoxDribleSpd.Text = listBoxPlayerDribSpeed.Text
    End Sub

    ''' <summary>
    ''' The four pass handlers each map to their own text box: ShortPassAcc, ShortPassSpd,
    ''' LongPassAcc and LongPassSpd.
    ''' </summary>
    Private Sub listBoxPlayerShortPassAcc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerShortPassAcc.SelectedIndexChanged
        textBoxShortPassAcc.Text = listBoxPlayerShortPassAcc.Text
    End Sub

    Private Sub listBoxPlayerShortPassSpeed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerShortPassSpeed.SelectedIndexChanged
        textBoxShortPassSpd.Text = listBoxPlayerShortPassSpeed.Text
    End Sub

    Private Sub listBoxPlayerLongPassAcc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerLongPassAcc.SelectedIndexChanged
        textBoxLongPassAcc.Text = listBoxPlayerLongPassAcc.Text
    End Sub

    Private Sub listBoxPlayerLongPassSpeed_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerLongPassSpeed.SelectedIndexChanged
        textBoxLongPassSpd.Text = listBoxPlayerLongPassSpeed.Text
    End Sub

    ''' <summary>
    ''' The three shot handlers fill textBoxShotAcc, textBoxShotPwr and textBoxShotTech from their
    ''' matching list boxes.
    ''' </summary>
    Private Sub listBoxPlayerShootAcc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerShootAcc.SelectedIndexChanged
        textBoxShotAcc.Text = listBoxPlayerShootAcc.Text
    End Sub

    Private Sub listBoxPlayerShootPower_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerShootPower.SelectedIndexChanged
        textBoxShotPwr.Text = listBoxPlayerShootPower.Text
    End Sub

    Private Sub listBoxPlayerShootTech_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerShootTech.SelectedIndexChanged
        textBoxShotTech.Text = listBoxPlayerShootTech.Text
    End Sub

    ''' <summary>
    ''' listBoxPlayerFreeKick feeds textBoxFKAcc, a pairing that the names alone do not make
    ''' obvious.
    ''' </summary>
    Private Sub listBoxPlayerFreeKick_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerFreeKick.SelectedIndexChanged
        textBoxFKAcc.Text = listBoxPlayerFreeKick.Text
    End Sub

    ''' <summary>
    ''' listBoxPlayerCurving feeds textBoxSwerveCurving.
    ''' </summary>
    Private Sub listBoxPlayerCurving_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerCurving.SelectedIndexChanged
        textBoxSwerveCurving.Text = listBoxPlayerCurving.Text
    End Sub

    Private Sub listBoxPlayerHeading_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerHeading.SelectedIndexChanged
        textBoxHeading.Text = listBoxPlayerHeading.Text
    End Sub

    ''' <summary>
    ''' The control is spelled ListBoxPlayerJump with a capital L here, and it must match the
    ''' Handles clause.
    ''' </summary>
    Private Sub ListBoxPlayerJump_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxPlayerJump.SelectedIndexChanged
        textBoxJump.Text = ListBoxPlayerJump.Text
    End Sub

    Private Sub listBoxPlayerTech_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerTech.SelectedIndexChanged
        textBoxTechnique.Text = listBoxPlayerTech.Text
    End Sub

    Private Sub listBoxPlayerAggression_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerAggression.SelectedIndexChanged
        textBoxAgression.Text = listBoxPlayerAggression.Text
    End Sub

    Private Sub listBoxPlayerMentality_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerMentality.SelectedIndexChanged
        textBoxMentality.Text = listBoxPlayerMentality.Text
    End Sub

    ''' <summary>
    ''' listBoxPlayerGoalkeeperSkill feeds textBoxGKSkill.
    ''' </summary>
    Private Sub listBoxPlayerGoalkeeperSkill_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerGoalkeeperSkill.SelectedIndexChanged
        textBoxGKSkill.Text = listBoxPlayerGoalkeeperSkill.Text
    End Sub

    Private Sub listBoxPlayerTeamWork_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerTeamWork.SelectedIndexChanged
        textBoxTeamWork.Text = listBoxPlayerTeamWork.Text
    End Sub

    ''' <summary>
    ''' Copies the selected ID entry's text into textBoxPlayerID as a string; no number is parsed
    ''' here.
    ''' </summary>
    Private Sub listBoxPlayerID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerID.SelectedIndexChanged
        textBoxPlayerID.Text = listBoxPlayerID.Text
    End Sub

    ''' <summary>
    ''' Copies the selected age entry into textBoxAge as text. Like the other pairs, it runs again
    ''' each time the selection changes.
    ''' </summary>
    Private Sub listBoxPlayerAge_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listBoxPlayerAge.SelectedIndexChanged
        textBoxAge.Text = listBoxPlayerAge.Text
    End Sub
#End Region

End Class
