' Rewrites one team's entries inside a compressed unnamed_11.bin that the user picks, by working
' on a decompressed copy in the application's Temp folder. The click handler copies the file there
' and runs zlibtool.exe to decompress it. It then runs 25 sections gated by CheckBoxSaveAll and
' five sections for each of six language check boxes, each following the same pattern of injury,
' nickname, name, call-office and zonal windows. Every section reads the whole .unzlib, copies one
' block at an offset derived from the selected list index, writes the block back and saves the
' file, so each section starts from the previous one's output. Afterwards one byte from
' TextBoxHomeStadium is written, zlibtool.exe recompresses, and the result replaces the original
' at the path kept in textBoxPfadunnamed_11.Text. The steps depend on a fixed order: decompress
' before any section, the stadium byte before compressing, and each delete before the rename or
' move that reuses its name.
#Region "Imports"

Imports PESLib
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Methods"
    ''' <summary>
    ''' Runs the whole save in one fixed sequence. Copy the chosen file to Temp, decompress it,
    ''' apply each enabled section to unnamed_11.bin.unzlib in source order, write the stadium byte
    ''' into it, recompress, swap the result in for the original. Nothing happens if no team is
    ''' selected or the dialog is cancelled.
    ''' </summary>
    Private Sub ButtonSaveTeamDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveTeamDB.Click, Button5.Click
        ' SelectedIndex is -1 while no team is highlighted, and that index is the multiplier in
        ' every offset below, so the check has to come before any file is touched. With index 0
        ' the offsets are the bare bases, for example 401206 and 76.
        If listBoxTeamList.SelectedIndex < 0 Then Exit Sub
        '''''''''''
        'OPEN FILE
        '''''''''''
        Dim dlgOpenFile As New OpenFileDialog()
        ' A filter is "description|pattern", and here the pattern is a complete file name, so the
        ' dialog lists only files called unnamed_11.bin.
        dlgOpenFile.Filter = "Bin-File (unnamed_11.bin)|unnamed_11.bin"
        ' The preset name matches the filter, and it is also the name the copy gets in Temp, which
        ' every later path hard-codes.
        dlgOpenFile.FileName = "unnamed_11.bin"
        dlgOpenFile.Title = "Datei Öffnen"

        ' Only OK goes on; after Cancel neither the Temp folder nor any game file is touched.
        If dlgOpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The later delete, move and stadium write read the path back from this text box
            ' rather than from the dialog.
            textBoxPfadunnamed_11.Text = dlgOpenFile.FileName

            ''''''''''''''''''
            'Delete Temp File
            ''''''''''''''''''
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_11.bin") Then
                ' CopyFile below is called without the overwrite flag and throws if the target
                ' already exists, so a copy left over from an earlier run has to be removed first.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin")

                ' This check sits inside the first one, so a leftover .unzlib is deleted only when
                ' a leftover .bin is also present.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib")
                End If
            End If

            ''''''''''''
            'COPY TO TEMP
            ''''''''''''
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_11.Text, Application.StartupPath & "/Temp/unnamed_11.bin")

            ''''''''''''''''''''
            'Start zlibtool.exe'
            ''''''''''''''''''''
            Dim win32zlibb As New Process()
            ' StartupPath gets ".\Temp\" appended with no separator, so "C:\Tool" becomes
            ' "C:\Tool.\Temp\"; Windows path handling drops a trailing dot on a segment, so this
            ' is the same Temp folder the "/Temp/" paths above use. When UseShellExecute is true,
            ' the .NET Framework default, the working directory is also where a bare FileName is
            ' looked for, so zlibtool.exe is expected in Temp beside the copied file.
            win32zlibb.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            win32zlibb.StartInfo.FileName = "zlibtool.exe"
            ' The code treats "-d" as the decompress run: every section, and the stadium write,
            ' opens unnamed_11.bin.unzlib in Temp, so the run depends on the tool writing that
            ' file next to its input.
            win32zlibb.StartInfo.Arguments = "unnamed_11.bin -d"
            ' Normal shows the tool's window while it runs instead of hiding it.
            win32zlibb.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            ' If the executable can't be found, Start throws at this point, while the original
            ' file still has no changes.
            win32zlibb.Start()
            ' WaitForExit blocks the UI thread until the tool ends, so the .unzlib is complete
            ' before the first section reads it. Success is judged only by the file being there:
            ' if it is missing, the first ReadAllBytes throws FileNotFoundException, or File.Open
            ' does if no section is enabled.
            win32zlibb.WaitForExit()
            ' The tool has already exited here; Close only releases the resources held by this
            ' Process object.
            win32zlibb.Close()

            ''''''''
            'Injury
            ''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Disabling the six language boxes stops the user from changing them afterwards,
                ' but Enabled has no effect on Checked. A language box that was already ticked
                ' still runs its sections further down in this same click, and nothing in this
                ' method enables the boxes again.
                checkBoxSelectEnglish.Enabled = False
                checkBoxSelectFrance.Enabled = False
                checkBoxSelectGerman.Enabled = False
                checkBoxSelectItaly.Enabled = False
                checkBoxSelectSpain.Enabled = False
                checkBoxSelectPortugal.Enabled = False

                ' Each section reads the whole decompressed file again and writes it back whole at
                ' its end. The sections therefore pass their results to each other through the
                ' file on disk, and each one sees every byte written by the sections before it in
                ' source order.
                Dim allZlibBytes() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' A VB array bound is the upper index, so (148) gives 149 elements, 0 to 148. The
                ' BlockCopy calls fill and return only the first 148.
                Dim newPlayerData1(148) As Byte
                ' Cycle through all selected players
                For i1 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                    Me.listBoxTeamList.SelectedIndex
                    ' There is exactly one pass, for the selected team index.
                    Dim pl1 As ListOfPlayers = _ListOfPlayers(i1)
                    ' Records in this table are 148 bytes apart, and this window starts 401206
                    ' bytes in. For index 0 it starts at 401206, and for index 5 at 401206 + 740 =
                    ' 401946. The file must be at least offset + 148 bytes long, which is 401354
                    ' for index 0, or BlockCopy throws ArgumentException.
                    Dim allZlibBytesPlayer1 As Int32 = 401206 + (i1 * 148)
                    ' BlockCopy takes offsets and counts in bytes and copies raw bytes, so the
                    ' buffer holds an exact image of the team's 148 bytes starting at the computed
                    ' offset.
                    System.Buffer.BlockCopy(allZlibBytes, allZlibBytesPlayer1, newPlayerData1, 0, 148)
                    Dim pl1Data1 As Player.Player = New Player.Player(newPlayerData1)
                    Dim pl1Offsetname1 As New Player.PlayerName
                    ' Injurie
                    pl1Offsetname1.Name = pl1.injury
                    ' The same 148 bytes go back to the same offset, so the array keeps its
                    ' length, and the file written below keeps its size and every byte outside
                    ' this window as it was read.
                    System.Buffer.BlockCopy(newPlayerData1, 0, allZlibBytes, allZlibBytesPlayer1, 148)
                    ' Go to next player and restart the loop
                    i1 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes)
            End If

            ''''''''''''
            'Nickname
            ''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The nickname window uses the same 148-byte stride from base 401202, four bytes
                ' before the injury window. For index 5 it starts at 401202 + 740 = 401942, while
                ' that team's injury window starts at 401946.
                Dim allZlibBytes2() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData2(148) As Byte
                ' Cycle through all selected players
                For i2 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                    Me.listBoxTeamList.SelectedIndex
                    ' The entry is taken by the list box's index, so the collection and the list
                    ' box must be in the same order: the position alone decides which entry's
                    ' fields are read for the team whose bytes are at these offsets.
                    Dim pl2 As ListOfPlayers = _ListOfPlayers(i2)
                    ' Because the base is 4 below the injury base, this team's window ends 4 bytes
                    ' before the injury window ends, and it never reaches the next team's nickname
                    ' window at +148.
                    Dim allZlibBytesPlayer2 As Int32 = 401202 + (i2 * 148)
                    System.Buffer.BlockCopy(allZlibBytes2, allZlibBytesPlayer2, newPlayerData2, _
                    0, 148)
                    Dim pl2Data2 As Player.Player = New Player.Player(newPlayerData2)
                    Dim pl2Offsetname2 As New Player.PlayerName
                    ' SHIRTNAME OFFSET + LETTER
                    pl2Offsetname2.Name = pl2.shirtname
                    ' Only 8 bytes return to the file, from 401202 + i × 148 to 7 past it. They
                    ' cover the 4 bytes just before the injury window and its first 4 bytes, so
                    ' this write can replace the start of what the injury section saved just
                    ' before.
                    System.Buffer.BlockCopy(newPlayerData2, 0, allZlibBytes2, allZlibBytesPlayer2, 8)
                    ' Go to next player and restart the loop
                    i2 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes2)
            End If

            ''''''''''
            'Name
            ''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The name window starts at 401132, 70 bytes below the nickname base. For index 10
                ' it starts at 401132 + 1480 = 402612 and ends at 402759.
                Dim allZlibBytes3() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData3(148) As Byte
                ' Cycle through all selected players
                For i3 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl3 As ListOfPlayers = _ListOfPlayers(i3)
                    ' Index 0 needs a file of at least 401280 bytes here, which is smaller than
                    ' the injury section's 401354 because this base is 74 bytes lower.
                    Dim allZlibBytesPlayer3 As Int32 = 401132 + (i3 * 148)
                    System.Buffer.BlockCopy(allZlibBytes3, allZlibBytesPlayer3, newPlayerData3, _
                    0, 148)
                    Dim pl3Data3 As Player.Player = New Player.Player(newPlayerData3)
                    Dim pl3Offsetname3 As New Player.PlayerName
                    pl3Offsetname3.Name = pl3.name
                    ' All 148 bytes go back, from 401132 + i × 148 to 401279 + i × 148. That range
                    ' contains the 8 nickname bytes and the first 74 injury bytes (401206 to
                    ' 401279 for index 0), so on those bytes the file now holds what this buffer
                    ' held until a later section writes them again.
                    System.Buffer.BlockCopy(newPlayerData3, 0, allZlibBytes3, allZlibBytesPlayer3, _
                    148)
                    ' Go to next player and restart the loop
                    i3 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes3)
            End If

            '''''''''''''''''
            'Call Office Name
            '''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Switches to a second table whose records are 1140 bytes apart, starting at 76.
                ' For index 2 the window starts at 76 + 2280 = 2356. Because the window length
                ' equals the stride, one team's window ends exactly where the next one begins: 76
                ' + 1140 = 1216 is index 1's start.
                Dim allZlibBytes4() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                ' This buffer is also declared with an upper bound, giving 1141 elements of which
                ' 1140 are filled and written back.
                Dim newPlayerData4(1140) As Byte
                ' Cycle through all selected players
                For i4 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl4 As ListOfPlayers = _ListOfPlayers(i4)
                    ' The file must be at least 76 + 1140 = 1216 bytes long for index 0, which the
                    ' larger offsets of the 148-byte table already demand.
                    Dim allZlibBytesPlayer4 As Int32 = 76 + (i4 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes4, allZlibBytesPlayer4, newPlayerData4, 0, 1140)
                    Dim pl4Data4 As Player.Player = New Player.Player(newPlayerData4)
                    Dim pl4Offsetname4 As New Player.PlayerName
                    ' call office name
                    pl4Offsetname4.Name = pl4.name
                    ' Unlike the zonal windows, the call-office windows are written back in full,
                    ' so every one of the 1140 bytes in the file becomes the buffer's content.
                    System.Buffer.BlockCopy(newPlayerData4, 0, allZlibBytes4, allZlibBytesPlayer4, 1140)
                    ' Go to next player and restart the loop
                    i4 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes4)
            End If

            '''''''''''''''''''''
            'Zonal Office_Name
            '''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The zonal window starts at 1196, which is 1120 past the 76 base. It begins 20
                ' bytes before the same team's call-office record ends and runs 1120 bytes into
                ' the next team's. For index 1 it starts at 1196 + 1140 = 2336, while index 2's
                ' call-office record starts at 2356.
                Dim allZlibBytes5() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData5(1140) As Byte
                ' Cycle through all selected players
                For i5 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl5 As ListOfPlayers = _ListOfPlayers(i5)
                    ' Only bytes 1196 + i × 1140 to 1203 + i × 1140 come back to the file from
                    ' this 1140-byte read. The stadium byte written later at 1214 + i × 1140 lies
                    ' 18 bytes past the base, outside those 8 bytes.
                    Dim allZlibBytesPlayer5 As Int32 = 1196 + (i5 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes5, allZlibBytesPlayer5, newPlayerData5, 0, 1140)
                    Dim pl5Data5 As Player.Player = New Player.Player(newPlayerData5)
                    Dim pl5Offsetname5 As New Player.PlayerName

                    ' ShirtName_PREV
                    pl5Offsetname5.Name = pl5.shirtname

                    ' To Restore Shirtname (Write to File)
                    System.Buffer.BlockCopy(newPlayerData5, 0, allZlibBytes5, allZlibBytesPlayer5, 8)

                    ' Go to next player and restart the loop
                    i5 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes5)
            End If

            '''''''''''''''''''''     
            'BACK INJURY NICKNAME
            '''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The second SaveAll group starts again at the injury window, 401206 + i × 148. It
                ' reads the file the first group left, including that group's name write over
                ' these bytes, and writes all 148 back.
                Dim allZlibBytes6() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData6(148) As Byte
                ' Cycle through all selected players
                For i6 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl6 As ListOfPlayers = _ListOfPlayers(i6)
                    ' For index 0 this is 401206 again, the same window as the first injury
                    ' section. Two sections on one window differ only in what the file held when
                    ' each of them read it.
                    Dim allZlibBytesPlayer6 As Int32 = 401206 + (i6 * 148)
                    System.Buffer.BlockCopy(allZlibBytes6, allZlibBytesPlayer6, newPlayerData6, _
                    0, 148)
                    Dim pl6Data6 As Player.Player = New Player.Player(newPlayerData6)
                    Dim pl6Offsetname6 As New Player.PlayerName

                    '•BACK Injurie
                    pl6Offsetname6.Name = pl6.injury

                    System.Buffer.BlockCopy(newPlayerData6, 0, allZlibBytes6, allZlibBytesPlayer6, _
                    148)

                    ' Go to next player and restart the loop
                    i6 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes6)
            End If

            ''''''''''''
            'BACK_NickName
            ''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The nickname window again, 401202 + i × 148. For index 0 it reads from 401202
                ' and returns only 401202 to 401209.
                Dim allZlibBytes7() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData7(148) As Byte
                ' Cycle through all selected players
                For i7 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl7 As ListOfPlayers = _ListOfPlayers(i7)
                    Dim allZlibBytesPlayer7 As Int32 = 401202 + (i7 * 148)
                    System.Buffer.BlockCopy(allZlibBytes7, allZlibBytesPlayer7, newPlayerData7, _
                    0, 148)
                    Dim pl7Data7 As Player.Player = New Player.Player(newPlayerData7)
                    Dim pl7Offsetname7 As New Player.PlayerName

                    '•BACK_NickName
                    pl7Offsetname7.Name = pl7.shirtname

                    System.Buffer.BlockCopy(newPlayerData7, 0, allZlibBytes7, allZlibBytesPlayer7, _
                    8)

                    ' Go to next player and restart the loop
                    i7 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes7)
            End If

            ''''''''''''''''''''
            '•BACK_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The name window again. For index 3 it starts at 401132 + 444 = 401576, and all
                ' 148 bytes are written back.
                Dim allZlibBytes8() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData8(148) As Byte
                ' Cycle through all selected players
                For i8 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl8 As ListOfPlayers = _ListOfPlayers(i8)
                    Dim allZlibBytesPlayer8 As Int32 = 401132 + (i8 * 148)
                    System.Buffer.BlockCopy(allZlibBytes8, allZlibBytesPlayer8, newPlayerData8, _
                    0, 148)
                    Dim pl8Data8 As Player.Player = New Player.Player(newPlayerData8)
                    Dim pl8Offsetname8 As New Player.PlayerName

                    '•BACK_Name
                    pl8Offsetname8.Name = pl8.name

                    System.Buffer.BlockCopy(newPlayerData8, 0, allZlibBytes8, allZlibBytesPlayer8, _
                    148)

                    ' Go to next player and restart the loop
                    i8 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes8)
            End If

            ''''''''''''''''''''
            '•BACK_CallOffice_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' This group's call-office window starts at 146, 70 past the first group's 76. For
                ' index 1 it starts at 146 + 1140 = 1286. It covers all but the first 70 bytes of
                ' the team's 76-based record plus the first 70 bytes of the next team's, and it is
                ' written back whole.
                Dim allZlibBytes9() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData9(1140) As Byte
                ' Cycle through all selected players
                For i9 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl9 As ListOfPlayers = _ListOfPlayers(i9)
                    Dim allZlibBytesPlayer9 As Int32 = 146 + (i9 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes9, allZlibBytesPlayer9, newPlayerData9, 0, 1140)
                    Dim pl9Data9 As Player.Player = New Player.Player(newPlayerData9)
                    Dim pl9Offsetname9 As New Player.PlayerName
                    '•BACK_CallOffice_Name
                    pl9Offsetname9.Name = pl9.name
                    System.Buffer.BlockCopy(newPlayerData9, 0, allZlibBytes9, allZlibBytesPlayer9, 1140)
                    ' Go to next player and restart the loop
                    i9 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes9)
            End If

            ''''''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            ''''''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The zonal window again at 1196 + i × 1140, with the same 8-byte write-back as in
                ' the first group; for index 0 that is 1196 to 1203.
                Dim allZlibBytes10() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData10(1140) As Byte
                ' Cycle through all selected players
                For i10 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl10 As ListOfPlayers = _ListOfPlayers(i10)
                    Dim allZlibBytesPlayer10 As Int32 = 1196 + (i10 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes10, allZlibBytesPlayer10, newPlayerData10, _
                    0, 1140)
                    Dim pl10Data10 As Player.Player = New Player.Player(newPlayerData10)
                    Dim pl10Offsetname10 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl10Offsetname10.Name = pl10.shirtname

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData10, 0, allZlibBytes10, allZlibBytesPlayer10, _
                                                                                                    8)

                    ' Go to next player and restart the loop
                    i10 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes10)
            End If

            '''''''''''''''''''''
            '•BACK Injurie
            '''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Third group, injury window. For index 2 it starts at 401206 + 296 = 401502.
                Dim allZlibBytes41() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData41(148) As Byte
                ' Cycle through all selected players
                For i41 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl41 As ListOfPlayers = _ListOfPlayers(i41)
                    Dim allZlibBytesPlayer41 As Int32 = 401206 + (i41 * 148)
                    System.Buffer.BlockCopy(allZlibBytes41, allZlibBytesPlayer41, newPlayerData41, _
                    0, 148)
                    Dim pl41Data41 As Player.Player = New Player.Player(newPlayerData41)
                    Dim pl41Offsetname41 As New Player.PlayerName

                    '•BACK Injurie
                    pl41Offsetname41.Name = pl41.injury

                    System.Buffer.BlockCopy(newPlayerData41, 0, allZlibBytes41, allZlibBytesPlayer41, _
                    148)

                    ' Go to next player and restart the loop
                    i41 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes41)
            End If

            ''''''''''''
            'BACK_NickName
            ''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Nickname window; for index 2 it starts at 401202 + 296 = 401498, and the 8
                ' written bytes end at 401505, four bytes into the injury window above.
                Dim allZlibBytes42() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData42(148) As Byte
                ' Cycle through all selected players
                For i42 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl42 As ListOfPlayers = _ListOfPlayers(i42)
                    Dim allZlibBytesPlayer42 As Int32 = 401202 + (i42 * 148)
                    System.Buffer.BlockCopy(allZlibBytes42, allZlibBytesPlayer42, newPlayerData42, _
                    0, 148)
                    Dim pl42Data42 As Player.Player = New Player.Player(newPlayerData42)
                    Dim pl42Offsetname42 As New Player.PlayerName

                    '•BACK_NickName
                    pl42Offsetname42.Name = pl42.shirtname

                    System.Buffer.BlockCopy(newPlayerData42, 0, allZlibBytes42, allZlibBytesPlayer42, _
                    8)

                    ' Go to next player and restart the loop
                    i42 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes42)
            End If

            ''''''''''''''''''''
            '•BACK_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Name window; for index 2 it starts at 401132 + 296 = 401428 and ends at 401575.
                Dim allZlibBytes43() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData43(148) As Byte
                ' Cycle through all selected players
                For i43 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl43 As ListOfPlayers = _ListOfPlayers(i43)
                    Dim allZlibBytesPlayer43 As Int32 = 401132 + (i43 * 148)
                    System.Buffer.BlockCopy(allZlibBytes43, allZlibBytesPlayer43, newPlayerData43, _
                    0, 148)
                    Dim pl43Data43 As Player.Player = New Player.Player(newPlayerData43)
                    Dim pl43Offsetname43 As New Player.PlayerName

                    '•BACK_Name
                    pl43Offsetname43.Name = pl43.name

                    System.Buffer.BlockCopy(newPlayerData43, 0, allZlibBytes43, allZlibBytesPlayer43, _
                    148)

                    ' Go to next player and restart the loop
                    i43 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes43)
            End If

            ''''''''''''''''''''
            '•BACK_CallOffice_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The call-office window here starts at 216, 140 past the 76 base. For index 3 it
                ' starts at 216 + 3420 = 3636 and ends at 4775, which is 140 bytes into index 4's
                ' 76-based record starting at 4636.
                Dim allZlibBytes44() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData44(1140) As Byte
                ' Cycle through all selected players
                For i44 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl44 As ListOfPlayers = _ListOfPlayers(i44)
                    Dim allZlibBytesPlayer44 As Int32 = 216 + (i44 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes44, allZlibBytesPlayer44, newPlayerData44, 0, 1140)
                    Dim pl44Data44 As Player.Player = New Player.Player(newPlayerData44)
                    Dim pl44Offsetname44 As New Player.PlayerName
                    '•BACK_CallOffice_Name
                    pl44Offsetname44.Name = pl44.name
                    System.Buffer.BlockCopy(newPlayerData44, 0, allZlibBytes44, allZlibBytesPlayer44, 1140)
                    ' Go to next player and restart the loop
                    i44 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes44)
            End If

            ''''''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            ''''''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The zonal window; for index 3 it starts at 1196 + 3420 = 4616, and the stadium
                ' byte at 4634 is 18 bytes past it.
                Dim allZlibBytes45() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData45(1140) As Byte
                ' Cycle through all selected players
                For i45 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl45 As ListOfPlayers = _ListOfPlayers(i45)
                    Dim allZlibBytesPlayer45 As Int32 = 1196 + (i45 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes45, allZlibBytesPlayer45, newPlayerData45, _
                    0, 1140)
                    Dim pl45Data45 As Player.Player = New Player.Player(newPlayerData45)
                    Dim pl45Offsetname45 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl45Offsetname45.Name = pl45.shirtname

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData45, 0, allZlibBytes45, allZlibBytesPlayer45, _
                    8)

                    ' Go to next player and restart the loop
                    i45 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes45)
            End If

            '''''''''''''''''''''
            '•BACK Injurie
            '''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Fourth group, injury window. For index 1 it starts at 401206 + 148 = 401354,
                ' right where index 0's injury window ends.
                Dim allZlibBytes46() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData46(148) As Byte
                ' Cycle through all selected players
                For i46 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl46 As ListOfPlayers = _ListOfPlayers(i46)
                    Dim allZlibBytesPlayer46 As Int32 = 401206 + (i46 * 148)
                    System.Buffer.BlockCopy(allZlibBytes46, allZlibBytesPlayer46, newPlayerData46, _
                    0, 148)
                    Dim pl46Data46 As Player.Player = New Player.Player(newPlayerData46)
                    Dim pl46Offsetname46 As New Player.PlayerName

                    '•BACK Injurie
                    pl46Offsetname46.Name = pl46.injury

                    System.Buffer.BlockCopy(newPlayerData46, 0, allZlibBytes46, allZlibBytesPlayer46, _
                    148)

                    ' Go to next player and restart the loop
                    i46 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes46)
            End If

            ''''''''''''
            'BACK_NickName
            ''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Nickname window; for index 1 it starts at 401350, so its 8 bytes run from 401350
                ' to 401357.
                Dim allZlibBytes47() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData47(148) As Byte
                ' Cycle through all selected players
                For i47 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl47 As ListOfPlayers = _ListOfPlayers(i47)
                    Dim allZlibBytesPlayer47 As Int32 = 401202 + (i47 * 148)
                    System.Buffer.BlockCopy(allZlibBytes47, allZlibBytesPlayer47, newPlayerData47, _
                    0, 148)
                    Dim pl47Data47 As Player.Player = New Player.Player(newPlayerData47)
                    Dim pl47Offsetname47 As New Player.PlayerName

                    '•BACK_NickName
                    pl47Offsetname47.Name = pl47.shirtname

                    System.Buffer.BlockCopy(newPlayerData47, 0, allZlibBytes47, allZlibBytesPlayer47, _
                    8)

                    ' Go to next player and restart the loop
                    i47 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes47)
            End If

            ''''''''''''''''''''
            '•BACK_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Name window; for index 1 it starts at 401280, the first byte after index 0's
                ' name window.
                Dim allZlibBytes48() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData48(148) As Byte
                ' Cycle through all selected players
                For i48 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl48 As ListOfPlayers = _ListOfPlayers(i48)
                    Dim allZlibBytesPlayer48 As Int32 = 401132 + (i48 * 148)
                    System.Buffer.BlockCopy(allZlibBytes48, allZlibBytesPlayer48, newPlayerData48, _
                    0, 148)
                    Dim pl48Data48 As Player.Player = New Player.Player(newPlayerData48)
                    Dim pl48Offsetname48 As New Player.PlayerName

                    '•BACK_Name
                    pl48Offsetname48.Name = pl48.name

                    System.Buffer.BlockCopy(newPlayerData48, 0, allZlibBytes48, allZlibBytesPlayer48, _
                    148)

                    ' Go to next player and restart the loop
                    i48 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes48)
            End If

            ''''''''''''''''''''
            '•BACK_CallOffice_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The call-office window starts at 286, 210 past the 76 base. For index 4 it
                ' starts at 286 + 4560 = 4846 and runs to 5985.
                Dim allZlibBytes49() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData49(1140) As Byte
                ' Cycle through all selected players
                For i49 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl49 As ListOfPlayers = _ListOfPlayers(i49)
                    Dim allZlibBytesPlayer49 As Int32 = 286 + (i49 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes49, allZlibBytesPlayer49, newPlayerData49, 0, 1140)
                    Dim pl49Data49 As Player.Player = New Player.Player(newPlayerData49)
                    Dim pl49Offsetname49 As New Player.PlayerName
                    '•BACK_CallOffice_Name
                    pl49Offsetname49.Name = pl49.name
                    System.Buffer.BlockCopy(newPlayerData49, 0, allZlibBytes49, allZlibBytesPlayer49, 1140)
                    ' Go to next player and restart the loop
                    i49 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes49)
            End If

            ''''''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            ''''''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The zonal window; for index 4 it starts at 1196 + 4560 = 5756, and only 5756 to
                ' 5763 are written back.
                Dim allZlibBytes50() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData50(1140) As Byte
                ' Cycle through all selected players
                For i50 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl50 As ListOfPlayers = _ListOfPlayers(i50)
                    Dim allZlibBytesPlayer50 As Int32 = 1196 + (i50 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes50, allZlibBytesPlayer50, newPlayerData50, _
                    0, 1140)
                    Dim pl50Data50 As Player.Player = New Player.Player(newPlayerData50)
                    Dim pl50Offsetname50 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl50Offsetname50.Name = pl50.shirtname

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData50, 0, allZlibBytes50, allZlibBytesPlayer50, _
                    8)

                    ' Go to next player and restart the loop
                    i50 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes50)
            End If

            '''''''''''''''''''''
            '•BACK Injurie
            '''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Fifth and last SaveAll group, injury window. For index 6 it starts at 401206 +
                ' 888 = 402094.
                Dim allZlibBytes51() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData51(148) As Byte
                ' Cycle through all selected players
                For i51 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl51 As ListOfPlayers = _ListOfPlayers(i51)
                    Dim allZlibBytesPlayer51 As Int32 = 401206 + (i51 * 148)
                    System.Buffer.BlockCopy(allZlibBytes51, allZlibBytesPlayer51, newPlayerData51, _
                    0, 148)
                    Dim pl51Data51 As Player.Player = New Player.Player(newPlayerData51)
                    Dim pl51Offsetname51 As New Player.PlayerName

                    '•BACK Injurie
                    pl51Offsetname51.Name = pl51.injury

                    System.Buffer.BlockCopy(newPlayerData51, 0, allZlibBytes51, allZlibBytesPlayer51, _
                    148)

                    ' Go to next player and restart the loop
                    i51 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes51)
            End If

            ''''''''''''
            'BACK_NickName
            ''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Nickname window; for index 6 it starts at 402090.
                Dim allZlibBytes52() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData52(148) As Byte
                ' Cycle through all selected players
                For i52 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl52 As ListOfPlayers = _ListOfPlayers(i52)
                    Dim allZlibBytesPlayer52 As Int32 = 401202 + (i52 * 148)
                    System.Buffer.BlockCopy(allZlibBytes52, allZlibBytesPlayer52, newPlayerData52, _
                    0, 148)
                    Dim pl52Data52 As Player.Player = New Player.Player(newPlayerData52)
                    Dim pl52Offsetname52 As New Player.PlayerName

                    '•BACK_NickName
                    pl52Offsetname52.Name = pl52.shirtname

                    System.Buffer.BlockCopy(newPlayerData52, 0, allZlibBytes52, allZlibBytesPlayer52, _
                    8)

                    ' Go to next player and restart the loop
                    i52 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes52)
            End If

            ''''''''''''''''''''
            '•BACK_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Name window; for index 6 it starts at 401132 + 888 = 402020.
                Dim allZlibBytes53() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData53(148) As Byte
                ' Cycle through all selected players
                For i53 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl53 As ListOfPlayers = _ListOfPlayers(i53)
                    Dim allZlibBytesPlayer53 As Int32 = 401132 + (i53 * 148)
                    System.Buffer.BlockCopy(allZlibBytes53, allZlibBytesPlayer53, newPlayerData53, _
                    0, 148)
                    Dim pl53Data53 As Player.Player = New Player.Player(newPlayerData53)
                    Dim pl53Offsetname53 As New Player.PlayerName

                    '•BACK_Name
                    pl53Offsetname53.Name = pl53.name

                    System.Buffer.BlockCopy(newPlayerData53, 0, allZlibBytes53, allZlibBytesPlayer53, _
                    148)

                    ' Go to next player and restart the loop
                    i53 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes53)
            End If

            ''''''''''''''''''''
            '•BACK_CallOffice_Name
            ''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' The call-office window starts at 356, 280 past the 76 base. For index 0 it spans
                ' 356 to 1495, which is bytes 280 onward of team 0's record and the first 280
                ' bytes of team 1's, all written back.
                Dim allZlibBytes54() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData54(1140) As Byte
                ' Cycle through all selected players
                For i54 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl54 As ListOfPlayers = _ListOfPlayers(i54)
                    Dim allZlibBytesPlayer54 As Int32 = 356 + (i54 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes54, allZlibBytesPlayer54, newPlayerData54, 0, 1140)
                    Dim pl54Data54 As Player.Player = New Player.Player(newPlayerData54)
                    Dim pl54Offsetname54 As New Player.PlayerName
                    '•BACK_CallOffice_Name
                    pl54Offsetname54.Name = pl54.name
                    System.Buffer.BlockCopy(newPlayerData54, 0, allZlibBytes54, allZlibBytesPlayer54, 1140)
                    ' Go to next player and restart the loop
                    i54 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes54)
            End If

            ''''''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            ''''''''''''''''''''''''
            If CheckBoxSaveAll.Checked = True Then
                ' Last SaveAll section. When it finishes, the file holds every SaveAll result, and
                ' the language sections below start from that file.
                Dim allZlibBytes55() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData55(1140) As Byte
                ' Cycle through all selected players
                For i55 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl55 As ListOfPlayers = _ListOfPlayers(i55)
                    Dim allZlibBytesPlayer55 As Int32 = 1196 + (i55 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes55, allZlibBytesPlayer55, newPlayerData55, _
                    0, 1140)
                    Dim pl55Data55 As Player.Player = New Player.Player(newPlayerData55)
                    Dim pl55Offsetname55 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl55Offsetname55.Name = pl55.shirtname

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData55, 0, allZlibBytes55, allZlibBytesPlayer55, _
                    8)

                    ' Go to next player and restart the loop
                    i55 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes55)
            End If

            ''''''''''''''''''''''
            'Injuries_English
            ''''''''''''''''''''''
            If checkBoxSelectEnglish.Checked = True Then
                ' The English sections use the same windows as the SaveAll sections. If both
                ' SaveAll and English are checked, these run after all 25 SaveAll sections, on the
                ' file those sections produced.
                Dim allZlibBytes11() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData11(148) As Byte
                ' Cycle through all selected players
                For i11 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl11 As ListOfPlayers = _ListOfPlayers(i11)
                    ' For index 7 the window starts at 401206 + 1036 = 402242.
                    Dim allZlibBytesPlayer11 As Int32 = 401206 + (i11 * 148)
                    System.Buffer.BlockCopy(allZlibBytes11, allZlibBytesPlayer11, newPlayerData11, _
                    0, 148)
                    Dim pl11Data11 As Player.Player = New Player.Player(newPlayerData11)
                    Dim pl11Offsetname11 As New Player.PlayerName

                    '•BACK Injurie
                    pl11Offsetname11.Name = pl11.injury

                    System.Buffer.BlockCopy(newPlayerData11, 0, _
                                             allZlibBytes11, allZlibBytesPlayer11, 148)
                    ' Go to next player and restart the loop
                    i11 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes11)
            End If

            '''''''''''''
            'BACK_Nickname_English
            '''''''''''''
            If checkBoxSelectEnglish.Checked = True Then
                ' English nickname window; for index 7 it starts at 401202 + 1036 = 402238, and
                ' only 402238 to 402245 are written back.
                Dim allZlibBytes12() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData12(148) As Byte
                ' Cycle through all selected players
                For i12 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl12 As ListOfPlayers = _ListOfPlayers(i12)
                    Dim allZlibBytesPlayer12 As Int32 = 401202 + (i12 * 148)
                    System.Buffer.BlockCopy(allZlibBytes12, allZlibBytesPlayer12, newPlayerData12, _
                    0, 148)
                    Dim pl12Data12 As Player.Player = New Player.Player(newPlayerData12)
                    Dim pl12Offsetname12 As New Player.PlayerName

                    ' SHIRTNAME OFFSET + LETTER
                    pl12Offsetname12.Name = pl12.shirtname

                    System.Buffer.BlockCopy(newPlayerData12, 0, allZlibBytes12, allZlibBytesPlayer12, _
                    8)
                    ' Go to next player and restart the loop
                    i12 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes12)
            End If

            ''''''''''''
            'BACK_Name_English
            ''''''''''''
            If checkBoxSelectEnglish.Checked = True Then
                ' English name window; for index 7 it starts at 401132 + 1036 = 402168 and ends at
                ' 402315.
                Dim allZlibBytes13() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData13(148) As Byte
                ' Cycle through all selected players
                For i13 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl13 As ListOfPlayers = _ListOfPlayers(i13)
                    Dim allZlibBytesPlayer13 As Int32 = 401132 + (i13 * 148)
                    System.Buffer.BlockCopy(allZlibBytes13, allZlibBytesPlayer13, newPlayerData13, _
                    0, 148)
                    Dim pl13Data13 As Player.Player = New Player.Player(newPlayerData13)
                    Dim pl13Offsetname13 As New Player.PlayerName

                    '•BACK_Name
                    pl13Offsetname13.Name = pl13.name

                    System.Buffer.BlockCopy(newPlayerData13, 0, allZlibBytes13, allZlibBytesPlayer13, _
                    148)

                    ' Go to next player and restart the loop
                    i13 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes13)
            End If

            '''''''''''''''''
            'Call Office Name
            '''''''''''''''''
            If checkBoxSelectEnglish.Checked = True Then
                ' English uses base 76 for its call-office window, the same base as the first
                ' SaveAll group. For index 7 it starts at 76 + 7980 = 8056, and all 1140 bytes are
                ' returned.
                Dim allZlibBytes14() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData14(1140) As Byte
                ' Cycle through all selected players
                For i14 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl14 As ListOfPlayers = _ListOfPlayers(i14)
                    Dim allZlibBytesPlayer14 As Int32 = 76 + (i14 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes14, allZlibBytesPlayer14, newPlayerData14, 0, 1140)
                    Dim pl14Data14 As Player.Player = New Player.Player(newPlayerData14)
                    Dim pl14Offsetname14 As New Player.PlayerName

                    pl14Offsetname14.Name = pl14.name

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData14, 0, allZlibBytes14, allZlibBytesPlayer14, 1140)
                    ' Go to next player and restart the loop
                    i14 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes14)
            End If

            '''''''''''''''''''''
            'Zonal Office_Name
            '''''''''''''''''''''
            If checkBoxSelectEnglish.Checked = True Then
                ' English zonal window; for index 7 it starts at 1196 + 7980 = 9176, with the
                ' usual 8-byte write-back.
                Dim allZlibBytes15() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData15(1140) As Byte
                ' Cycle through all selected players
                For i15 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl15 As ListOfPlayers = _ListOfPlayers(i15)
                    Dim allZlibBytesPlayer15 As Int32 = 1196 + (i15 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes15, allZlibBytesPlayer15, newPlayerData15, _
                    0, 1140)
                    Dim pl15Data15 As Player.Player = New Player.Player(newPlayerData15)
                    Dim pl15Offsetname15 As New Player.PlayerName

                    ' ShirtName_PREV
                    pl15Offsetname15.Name = pl15.shirtname

                    ' To Restore Shirtname (Write to File)
                    System.Buffer.BlockCopy(newPlayerData15, 0, allZlibBytes15, allZlibBytesPlayer15, _
                    8)

                    ' Go to next player and restart the loop
                    i15 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes15)
            End If

            ''''''''''''''''''''''
            'Injuries_France
            ''''''''''''''''''''''
            If checkBoxSelectFrance.Checked = True Then
                ' The France sections follow the same five-step pattern. When several languages
                ' are checked they run in source order, so France starts from the file English
                ' left.
                Dim allZlibBytes16() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData16(148) As Byte
                ' Cycle through all selected players
                For i16 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl16 As ListOfPlayers = _ListOfPlayers(i16)
                    ' For index 4 this is 401206 + 592 = 401798.
                    Dim allZlibBytesPlayer16 As Int32 = 401206 + (i16 * 148)
                    System.Buffer.BlockCopy(allZlibBytes16, allZlibBytesPlayer16, newPlayerData16, _
                    0, 148)
                    Dim pl16Data16 As Player.Player = New Player.Player(newPlayerData16)
                    Dim pl16Offsetname16 As New Player.PlayerName

                    '•BACK Injurie
                    pl16Offsetname16.Name = pl16.injury

                    System.Buffer.BlockCopy(newPlayerData16, 0, _
                                             allZlibBytes16, allZlibBytesPlayer16, 148)
                    ' Go to next player and restart the loop
                    i16 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes16)
            End If

            '''''''''''
            'BACK_Nickname_France
            '''''''''''
            If checkBoxSelectFrance.Checked = True Then
                ' France nickname window; for index 4 it starts at 401202 + 592 = 401794.
                Dim allZlibBytes17() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData17(148) As Byte
                ' Cycle through all selected players
                For i17 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl17 As ListOfPlayers = _ListOfPlayers(i17)
                    Dim allZlibBytesPlayer17 As Int32 = 401202 + (i17 * 148)
                    System.Buffer.BlockCopy(allZlibBytes17, allZlibBytesPlayer17, newPlayerData17, _
                    0, 148)
                    Dim pl17Data17 As Player.Player = New Player.Player(newPlayerData17)
                    Dim pl17Offsetname17 As New Player.PlayerName

                    ' SHIRTNAME OFFSET + LETTER
                    pl17Offsetname17.Name = pl17.shirtname

                    System.Buffer.BlockCopy(newPlayerData17, 0, allZlibBytes17, allZlibBytesPlayer17, _
                    8)
                    ' Go to next player and restart the loop
                    i17 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes17)
            End If

            ''''''''''''
            'BACK_Name_France
            ''''''''''''
            If checkBoxSelectFrance.Checked = True Then
                ' France name window; for index 4 it starts at 401132 + 592 = 401724.
                Dim allZlibBytes18() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData18(148) As Byte
                ' Cycle through all selected players
                For i18 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl18 As ListOfPlayers = _ListOfPlayers(i18)
                    Dim allZlibBytesPlayer18 As Int32 = 401132 + (i18 * 148)
                    System.Buffer.BlockCopy(allZlibBytes18, allZlibBytesPlayer18, newPlayerData18, _
                    0, 148)
                    Dim pl18Data18 As Player.Player = New Player.Player(newPlayerData18)
                    Dim pl18Offsetname18 As New Player.PlayerName

                    '•BACK_Name
                    pl18Offsetname18.Name = pl18.name

                    System.Buffer.BlockCopy(newPlayerData18, 0, allZlibBytes18, allZlibBytesPlayer18, _
                    148)

                    ' Go to next player and restart the loop
                    i18 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes18)
            End If

            '''''''''''''''''
            'BACK_CallOffice_Name
            '''''''''''''''''
            If checkBoxSelectFrance.Checked = True Then
                ' France's call-office base is 146, the same as the second SaveAll group. For
                ' index 4 it starts at 146 + 4560 = 4706.
                Dim allZlibBytes19() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData19(1140) As Byte
                ' Cycle through all selected players
                For i19 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl19 As ListOfPlayers = _ListOfPlayers(i19)
                    Dim allZlibBytesPlayer19 As Int32 = 146 + (i19 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes19, allZlibBytesPlayer19, newPlayerData19, 0, 1140)
                    Dim pl19Data19 As Player.Player = New Player.Player(newPlayerData19)
                    Dim pl19Offsetname19 As New Player.PlayerName

                    pl19Offsetname19.Name = pl19.name

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData19, 0, allZlibBytes19, allZlibBytesPlayer19, 1140)
                    ' Go to next player and restart the loop
                    i19 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes19)
            End If

            '''''''''''''''''''''
            'Zonal Office_Name
            '''''''''''''''''''''
            If checkBoxSelectFrance.Checked = True Then
                ' France zonal window; for index 4 it starts at 5756, the same as in the fourth
                ' SaveAll group.
                Dim allZlibBytes20() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData20(1140) As Byte
                ' Cycle through all selected players
                For i20 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl20 As ListOfPlayers = _ListOfPlayers(i20)
                    Dim allZlibBytesPlayer20 As Int32 = 1196 + (i20 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes20, allZlibBytesPlayer20, newPlayerData20, _
                    0, 1140)
                    Dim pl20Data20 As Player.Player = New Player.Player(newPlayerData20)
                    Dim pl20Offsetname20 As New Player.PlayerName

                    ' ShirtName_PREV
                    pl20Offsetname20.Name = pl20.shirtname

                    ' To Restore Shirtname (Write to File)
                    System.Buffer.BlockCopy(newPlayerData20, 0, allZlibBytes20, allZlibBytesPlayer20, _
                    8)

                    ' Go to next player and restart the loop
                    i20 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes20)
            End If

            ''''''''''''''''''''''
            'Injuries_German
            ''''''''''''''''''''''
            If checkBoxSelectGerman.Checked = True Then
                ' The German sections run on the file left by France, or by whichever earlier
                ' section ran last.
                Dim allZlibBytes21() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData21(148) As Byte
                ' Cycle through all selected players
                For i21 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl21 As ListOfPlayers = _ListOfPlayers(i21)
                    ' For index 8 this is 401206 + 1184 = 402390.
                    Dim allZlibBytesPlayer21 As Int32 = 401206 + (i21 * 148)
                    System.Buffer.BlockCopy(allZlibBytes21, allZlibBytesPlayer21, newPlayerData21, _
                    0, 148)
                    Dim pl21Data11 As Player.Player = New Player.Player(newPlayerData21)
                    Dim pl21Offsetname21 As New Player.PlayerName

                    '•BACK Injurie
                    pl21Offsetname21.Name = pl21.injury

                    System.Buffer.BlockCopy(newPlayerData21, 0, _
                                             allZlibBytes21, allZlibBytesPlayer21, 148)
                    ' Go to next player and restart the loop
                    i21 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes21)
            End If

            ''''''''''''''''''
            'BACK_Nickname_German
            ''''''''''''''''''
            If checkBoxSelectGerman.Checked = True Then
                ' German nickname window; for index 8 it starts at 401202 + 1184 = 402386.
                Dim allZlibBytes22() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData22(148) As Byte
                ' Cycle through all selected players
                For i22 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl22 As ListOfPlayers = _ListOfPlayers(i22)
                    Dim allZlibBytesPlayer22 As Int32 = 401202 + (i22 * 148)
                    System.Buffer.BlockCopy(allZlibBytes22, allZlibBytesPlayer22, newPlayerData22, _
                    0, 148)
                    Dim pl22Data22 As Player.Player = New Player.Player(newPlayerData22)
                    Dim pl22Offsetname22 As New Player.PlayerName

                    ' SHIRTNAME OFFSET + LETTER
                    pl22Offsetname22.Name = pl22.shirtname

                    System.Buffer.BlockCopy(newPlayerData22, 0, allZlibBytes22, allZlibBytesPlayer22, _
                    8)
                    ' Go to next player and restart the loop
                    i22 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes22)
            End If

            '''''''''''
            'BACK_Name_German
            '''''''''''
            If checkBoxSelectGerman.Checked = True Then
                ' German name window; for index 8 it starts at 401132 + 1184 = 402316.
                Dim allZlibBytes23() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData23(148) As Byte
                ' Cycle through all selected players
                For i23 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl23 As ListOfPlayers = _ListOfPlayers(i23)
                    Dim allZlibBytesPlayer23 As Int32 = 401132 + (i23 * 148)
                    System.Buffer.BlockCopy(allZlibBytes23, allZlibBytesPlayer23, newPlayerData23, _
                    0, 148)
                    Dim pl23Data23 As Player.Player = New Player.Player(newPlayerData23)
                    Dim pl23Offsetname23 As New Player.PlayerName

                    '•BACK_Name
                    pl23Offsetname23.Name = pl23.name

                    System.Buffer.BlockCopy(newPlayerData23, 0, allZlibBytes23, allZlibBytesPlayer23, _
                    148)

                    ' Go to next player and restart the loop
                    i23 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes23)
            End If

            ''''''''''''''''
            'BACK_CallOffice_Name
            ''''''''''''''''
            If checkBoxSelectGerman.Checked = True Then
                ' German's call-office base is 216, the same as the third SaveAll group. For index
                ' 8 it starts at 216 + 9120 = 9336.
                Dim allZlibBytes24() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData24(1140) As Byte
                ' Cycle through all selected players
                For i24 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl24 As ListOfPlayers = _ListOfPlayers(i24)
                    Dim allZlibBytesPlayer24 As Int32 = 216 + (i24 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes24, allZlibBytesPlayer24, newPlayerData24, 0, 1140)
                    Dim pl24Data24 As Player.Player = New Player.Player(newPlayerData24)
                    Dim pl24Offsetname24 As New Player.PlayerName

                    pl24Offsetname24.Name = pl24.name

                    ' To Restore Text (Write to File) (OK)
                    System.Buffer.BlockCopy(newPlayerData24, 0, allZlibBytes24, allZlibBytesPlayer24, 1140)
                    ' Go to next player and restart the loop
                    i24 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes24)
            End If

            '''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            '''''''''''''''''''''
            If checkBoxSelectGerman.Checked = True Then
                ' German zonal window; for index 8 it starts at 1196 + 9120 = 10316.
                Dim allZlibBytes25() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData25(1140) As Byte
                ' Cycle through all selected players
                For i25 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl25 As ListOfPlayers = _ListOfPlayers(i25)
                    Dim allZlibBytesPlayer25 As Int32 = 1196 + (i25 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes25, allZlibBytesPlayer25, newPlayerData25, _
                    0, 1140)
                    Dim pl25Data25 As Player.Player = New Player.Player(newPlayerData25)
                    Dim pl25Offsetname25 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl25Offsetname25.Name = pl25.shirtname

                    ' To Restore Text (Write to File) (OK)
                    System.Buffer.BlockCopy(newPlayerData25, 0, allZlibBytes25, allZlibBytesPlayer25, _
                                                                                                    8)

                    ' Go to next player and restart the loop
                    i25 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes25)
            End If

            ''''''''''''''''''''''
            'Injuries_Italy
            ''''''''''''''''''''''
            If checkBoxSelectItaly.Checked = True Then
                ' The Italy sections repeat the pattern on the file as the German sections left
                ' it.
                Dim allZlibBytes26() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData26(148) As Byte
                ' Cycle through all selected players
                For i26 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl26 As ListOfPlayers = _ListOfPlayers(i26)
                    ' For index 9 this is 401206 + 1332 = 402538.
                    Dim allZlibBytesPlayer26 As Int32 = 401206 + (i26 * 148)
                    System.Buffer.BlockCopy(allZlibBytes26, allZlibBytesPlayer26, newPlayerData26, _
                    0, 148)
                    Dim pl26Data26 As Player.Player = New Player.Player(newPlayerData26)
                    Dim pl26Offsetname26 As New Player.PlayerName

                    '•BACK Injurie
                    pl26Offsetname26.Name = pl26.injury

                    System.Buffer.BlockCopy(newPlayerData26, 0, _
                                             allZlibBytes26, allZlibBytesPlayer26, 148)
                    ' Go to next player and restart the loop
                    i26 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes26)
            End If

            '''''''''''
            'BACK_Nickname_Italy
            '''''''''''
            If checkBoxSelectItaly.Checked = True Then
                ' Italy nickname window; for index 9 it starts at 401202 + 1332 = 402534.
                Dim allZlibBytes27() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData27(148) As Byte
                ' Cycle through all selected players
                For i27 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl27 As ListOfPlayers = _ListOfPlayers(i27)
                    Dim allZlibBytesPlayer27 As Int32 = 401202 + (i27 * 148)
                    System.Buffer.BlockCopy(allZlibBytes27, allZlibBytesPlayer27, newPlayerData27, _
                    0, 148)
                    Dim pl27Data27 As Player.Player = New Player.Player(newPlayerData27)
                    Dim pl27Offsetname27 As New Player.PlayerName

                    ' SHIRTNAME OFFSET + LETTER
                    pl27Offsetname27.Name = pl27.shirtname

                    System.Buffer.BlockCopy(newPlayerData27, 0, allZlibBytes27, allZlibBytesPlayer27, _
                    8)
                    ' Go to next player and restart the loop
                    i27 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes27)
            End If

            ''''''''''''
            'BACK_Name_Italy
            ''''''''''''
            If checkBoxSelectItaly.Checked = True Then
                ' Italy name window; for index 9 it starts at 401132 + 1332 = 402464.
                Dim allZlibBytes28() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData28(148) As Byte
                ' Cycle through all selected players
                For i28 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl28 As ListOfPlayers = _ListOfPlayers(i28)
                    Dim allZlibBytesPlayer28 As Int32 = 401132 + (i28 * 148)
                    System.Buffer.BlockCopy(allZlibBytes28, allZlibBytesPlayer28, newPlayerData28, _
                    0, 148)
                    Dim pl28Data28 As Player.Player = New Player.Player(newPlayerData28)
                    Dim pl28Offsetname28 As New Player.PlayerName

                    '•BACK_Name
                    pl28Offsetname28.Name = pl28.name

                    System.Buffer.BlockCopy(newPlayerData28, 0, allZlibBytes28, allZlibBytesPlayer28, _
                    148)

                    ' Go to next player and restart the loop
                    i28 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes28)
            End If

            '''''''''''''''''
            'BACK_CallOffice_Name
            '''''''''''''''''
            If checkBoxSelectItaly.Checked = True Then
                ' Italy's call-office base is 286, as in the fourth SaveAll group. For index 9 it
                ' starts at 286 + 10260 = 10546.
                Dim allZlibBytes29() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData29(1140) As Byte
                ' Cycle through all selected players
                For i29 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl29 As ListOfPlayers = _ListOfPlayers(i29)
                    Dim allZlibBytesPlayer29 As Int32 = 286 + (i29 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes29, allZlibBytesPlayer29, newPlayerData29, 0, 1140)
                    Dim pl29Data29 As Player.Player = New Player.Player(newPlayerData29)
                    Dim pl29Offsetname29 As New Player.PlayerName

                    pl29Offsetname29.Name = pl29.name

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData29, 0, allZlibBytes29, allZlibBytesPlayer29, 1140)
                    ' Go to next player and restart the loop
                    i29 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes29)
            End If

            '''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            '''''''''''''''''''''
            If checkBoxSelectItaly.Checked = True Then
                ' Italy zonal window; for index 9 it starts at 1196 + 10260 = 11456.
                Dim allZlibBytes30() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData30(1140) As Byte
                ' Cycle through all selected players
                For i30 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl30 As ListOfPlayers = _ListOfPlayers(i30)
                    Dim allZlibBytesPlayer30 As Int32 = 1196 + (i30 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes30, allZlibBytesPlayer30, newPlayerData30, _
                    0, 1140)
                    Dim pl30Data30 As Player.Player = New Player.Player(newPlayerData30)
                    Dim pl30Offsetname30 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl30Offsetname30.Name = pl30.shirtname

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData30, 0, allZlibBytes30, allZlibBytesPlayer30, _
                    8)

                    ' Go to next player and restart the loop
                    i30 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes30)
            End If

            '''''''''''''''''''''''
            'Injuries_Spain
            '''''''''''''''''''''''
            If checkBoxSelectSpain.Checked = True Then
                ' The Spain sections repeat the pattern on the file as Italy left it.
                Dim allZlibBytes31() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData31(148) As Byte
                ' Cycle through all selected players
                For i31 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl31 As ListOfPlayers = _ListOfPlayers(i31)
                    ' For index 2 this is 401502, the same window the third SaveAll group read for
                    ' that team.
                    Dim allZlibBytesPlayer31 As Int32 = 401206 + (i31 * 148)
                    System.Buffer.BlockCopy(allZlibBytes31, allZlibBytesPlayer31, newPlayerData31, _
                    0, 148)
                    Dim pl31Data31 As Player.Player = New Player.Player(newPlayerData31)
                    Dim pl31Offsetname31 As New Player.PlayerName

                    '•BACK Injurie
                    pl31Offsetname31.Name = pl31.injury

                    System.Buffer.BlockCopy(newPlayerData31, 0, _
                                             allZlibBytes31, allZlibBytesPlayer31, 148)
                    ' Go to next player and restart the loop
                    i31 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes31)
            End If

            '''''''''''
            'BACK_Nickname_Spain
            '''''''''''
            If checkBoxSelectSpain.Checked = True Then
                ' Spain nickname window; for index 2 it starts at 401498.
                Dim allZlibBytes32() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData32(148) As Byte
                ' Cycle through all selected players
                For i32 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl32 As ListOfPlayers = _ListOfPlayers(i32)
                    Dim allZlibBytesPlayer32 As Int32 = 401202 + (i32 * 148)
                    System.Buffer.BlockCopy(allZlibBytes32, allZlibBytesPlayer32, newPlayerData32, _
                    0, 148)
                    Dim pl32Data32 As Player.Player = New Player.Player(newPlayerData32)
                    Dim pl32Offsetname32 As New Player.PlayerName

                    ' SHIRTNAME OFFSET + LETTER
                    pl32Offsetname32.Name = pl32.shirtname

                    System.Buffer.BlockCopy(newPlayerData32, 0, allZlibBytes32, allZlibBytesPlayer32, _
                    8)
                    ' Go to next player and restart the loop
                    i32 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes32)
            End If

            '''''''''''
            '•BACK_Name_Spain
            '''''''''''
            If checkBoxSelectSpain.Checked = True Then
                ' Spain name window; for index 2 it starts at 401428.
                Dim allZlibBytes33() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData33(148) As Byte
                ' Cycle through all selected players
                For i33 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl33 As ListOfPlayers = _ListOfPlayers(i33)
                    Dim allZlibBytesPlayer33 As Int32 = 401132 + (i33 * 148)
                    System.Buffer.BlockCopy(allZlibBytes33, allZlibBytesPlayer33, newPlayerData33, _
                    0, 148)
                    Dim pl33Data33 As Player.Player = New Player.Player(newPlayerData33)
                    Dim pl33Offsetname33 As New Player.PlayerName

                    '•BACK_Name
                    pl33Offsetname33.Name = pl33.name

                    System.Buffer.BlockCopy(newPlayerData33, 0, allZlibBytes33, allZlibBytesPlayer33, _
                    148)

                    ' Go to next player and restart the loop
                    i33 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes33)
            End If

            ''''''''''''''''''''
            '•BACK_CallOffice_Name
            ''''''''''''''''''''
            If checkBoxSelectSpain.Checked = True Then
                ' Spain's call-office base is 356, as in the fifth SaveAll group. For index 2 it
                ' starts at 356 + 2280 = 2636.
                Dim allZlibBytes34() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData34(1140) As Byte
                ' Cycle through all selected players
                For i34 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl34 As ListOfPlayers = _ListOfPlayers(i34)
                    Dim allZlibBytesPlayer34 As Int32 = 356 + (i34 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes34, allZlibBytesPlayer34, newPlayerData34, 0, 1140)
                    Dim pl34Data34 As Player.Player = New Player.Player(newPlayerData34)
                    Dim pl34Offsetname34 As New Player.PlayerName
                    '•BACK_CallOffice_Name
                    pl34Offsetname34.Name = pl34.name
                    System.Buffer.BlockCopy(newPlayerData34, 0, allZlibBytes34, allZlibBytesPlayer34, 1140)
                    ' Go to next player and restart the loop
                    i34 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes34)
            End If

            ''''''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            ''''''''''''''''''''''''
            If checkBoxSelectSpain.Checked = True Then
                ' Spain zonal window; for index 2 it starts at 1196 + 2280 = 3476.
                Dim allZlibBytes35() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData35(1140) As Byte
                ' Cycle through all selected players
                For i35 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl35 As ListOfPlayers = _ListOfPlayers(i35)
                    Dim allZlibBytesPlayer35 As Int32 = 1196 + (i35 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes35, allZlibBytesPlayer35, newPlayerData35, _
                    0, 1140)
                    Dim pl35Data35 As Player.Player = New Player.Player(newPlayerData35)
                    Dim pl35Offsetname35 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl35Offsetname35.Name = pl35.shirtname

                    ' To Restore Shirtname (Write to File)
                    System.Buffer.BlockCopy(newPlayerData35, 0, allZlibBytes35, allZlibBytesPlayer35, _
                    8)

                    ' Go to next player and restart the loop
                    i35 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes35)
            End If

            '''''''''''''''''''''''''
            'Injuries_Portugal
            '''''''''''''''''''''''''
            If checkBoxSelectPortugal.Checked = True Then
                ' The Portugal sections are the last ones to run, and the stadium write uses the
                ' file they leave.
                Dim allZlibBytes36() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData36(148) As Byte
                ' Cycle through all selected players
                For i36 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl36 As ListOfPlayers = _ListOfPlayers(i36)
                    Dim allZlibBytesPlayer36 As Int32 = 401206 + (i36 * 148)
                    System.Buffer.BlockCopy(allZlibBytes36, allZlibBytesPlayer36, newPlayerData36, _
                    0, 148)
                    Dim pl36Data36 As Player.Player = New Player.Player(newPlayerData36)
                    Dim pl36Offsetname36 As New Player.PlayerName

                    '•BACK Injurie
                    pl36Offsetname36.Name = pl36.injury

                    System.Buffer.BlockCopy(newPlayerData36, 0, _
                                             allZlibBytes36, allZlibBytesPlayer36, 148)
                    ' Go to next player and restart the loop
                    i36 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes36)
            End If

            '''''''''''''
            'BACK_Nickname_Portugal
            '''''''''''''
            If checkBoxSelectPortugal.Checked = True Then
                ' Portugal nickname window at 401202 + i × 148; for index 0 only 401202 to 401209
                ' change.
                Dim allZlibBytes37() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData37(148) As Byte
                ' Cycle through all selected players
                For i37 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl37 As ListOfPlayers = _ListOfPlayers(i37)
                    Dim allZlibBytesPlayer37 As Int32 = 401202 + (i37 * 148)
                    System.Buffer.BlockCopy(allZlibBytes37, allZlibBytesPlayer37, newPlayerData37, _
                    0, 148)
                    Dim pl37Data37 As Player.Player = New Player.Player(newPlayerData37)
                    Dim pl37Offsetname37 As New Player.PlayerName

                    ' SHIRTNAME OFFSET + LETTER
                    pl37Offsetname37.Name = pl37.shirtname

                    System.Buffer.BlockCopy(newPlayerData37, 0, allZlibBytes37, allZlibBytesPlayer37, _
                    8)
                    ' Go to next player and restart the loop
                    i37 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes37)
            End If

            ''''''''''''
            'BACK_Name_Portugal
            ''''''''''''
            If checkBoxSelectPortugal.Checked = True Then
                ' Portugal name window at 401132 + i × 148, written back whole.
                Dim allZlibBytes38() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData38(148) As Byte
                ' Cycle through all selected players
                For i38 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl38 As ListOfPlayers = _ListOfPlayers(i38)
                    Dim allZlibBytesPlayer38 As Int32 = 401132 + (i38 * 148)
                    System.Buffer.BlockCopy(allZlibBytes38, allZlibBytesPlayer38, newPlayerData38, _
                    0, 148)
                    Dim pl38Data38 As Player.Player = New Player.Player(newPlayerData38)
                    Dim pl38Offsetname38 As New Player.PlayerName

                    '•BACK_Name
                    pl38Offsetname38.Name = pl38.name

                    System.Buffer.BlockCopy(newPlayerData38, 0, allZlibBytes38, allZlibBytesPlayer38, _
                    148)

                    ' Go to next player and restart the loop
                    i38 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes38)
            End If

            '''''''''''''''''
            'BACK_CallOffice_Name
            '''''''''''''''''
            If checkBoxSelectPortugal.Checked = True Then
                ' Portugal's call-office window starts at 776, a base no SaveAll group uses: 700
                ' past the 76 base. For index 0 it spans 776 to 1915, the last 440 bytes of team
                ' 0's record and the first 700 of team 1's.
                Dim allZlibBytes39() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData39(1140) As Byte
                ' Cycle through all selected players
                For i39 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl39 As ListOfPlayers = _ListOfPlayers(i39)
                    Dim allZlibBytesPlayer39 As Int32 = 776 + (i39 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes39, allZlibBytesPlayer39, newPlayerData39, 0, 1140)
                    Dim pl39Data39 As Player.Player = New Player.Player(newPlayerData39)
                    Dim pl39Offsetname39 As New Player.PlayerName

                    pl39Offsetname39.Name = pl39.name

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData39, 0, allZlibBytes39, allZlibBytesPlayer39, 1140)
                    ' Go to next player and restart the loop
                    i39 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes39)
            End If

            '''''''''''''''''''''
            '•BACK_ZonalOffice_Name
            '''''''''''''''''''''
            If checkBoxSelectPortugal.Checked = True Then
                ' Last section before the stadium write; the 8 bytes it returns end 10 bytes
                ' before the stadium position.
                Dim allZlibBytes40() As Byte = IO.File.ReadAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib")
                Dim newPlayerData40(1140) As Byte
                ' Cycle through all selected players
                For i40 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                Me.listBoxTeamList.SelectedIndex
                    Dim pl40 As ListOfPlayers = _ListOfPlayers(i40)
                    Dim allZlibBytesPlayer40 As Int32 = 1196 + (i40 * 1140)
                    System.Buffer.BlockCopy(allZlibBytes40, allZlibBytesPlayer40, newPlayerData40, _
                    0, 1140)
                    Dim pl40Data40 As Player.Player = New Player.Player(newPlayerData40)
                    Dim pl40Offsetname40 As New Player.PlayerName

                    '•BACK_ShirtName
                    pl40Offsetname40.Name = pl40.shirtname

                    ' To Restore Text (Write to File)
                    System.Buffer.BlockCopy(newPlayerData40, 0, allZlibBytes40, allZlibBytesPlayer40, _
                    8)

                    ' Go to next player and restart the loop
                    i40 += 1
                Next
                ' Overwrite file
                IO.File.WriteAllBytes(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", allZlibBytes40)
            End If

            ' FileMode.Open requires the file to exist and opens it for reading and writing. The
            ' stadium offset below is one of the decompressed data, like the sections' offsets,
            ' so the byte goes into the .unzlib before it is recompressed.
            Dim streamer1 As New System.IO.BinaryWriter _
             (System.IO.File.Open(Application.StartupPath & "\Temp\unnamed_11.bin.unzlib", IO.FileMode.Open))

            ' The Try starts after the stream has been opened, so if File.Open itself throws there
            ' is nothing to close. Once the stream is open, the Finally block runs whether the
            ' loop completes or throws.
            Try
                ' The same single-index loop as in the sections. This i1 is a new variable scoped
                ' to this For and is unrelated to the injury section's i1.
                For i1 As Int32 = Me.listBoxTeamList.SelectedIndex To _
                 Me.listBoxTeamList.SelectedIndex
                    ' The stadium position is 18 bytes past the zonal base, at 1214 + i * 1140. For
                    ' index 3 that is 4634.
                    streamer1.BaseStream.Position = 1214 + i1 * 1140
                    ' Declaring a Byte makes BinaryWriter.Write use its one-byte overload; an
                    ' Integer would write four bytes and change the three bytes after the stadium
                    ' position as well.
                    Dim b1 As Byte
                    ' This assignment compiles only with Option Strict Off, because the text is
                    ' converted to Byte at run time. Only whole numbers 0 to 255 get through;
                    ' fractions are rounded, so "12.5" becomes 12. Empty, non-numeric or out-of-range
                    ' text throws here, before anything is recompressed, so the original file is
                    ' left as it was.
                    b1 = TextBoxHomeStadium.Text
                    ' Writes one byte at the set position and moves the position on by one; when
                    ' that position lies inside the file, the file keeps its length.
                    streamer1.Write(b1)
                Next
            Finally
                ' Close flushes the written byte and releases the file handle, also when the
                ' conversion throws. The compress step below opens this file again.
                streamer1.Close()
            End Try

            '''''''''''''
            ' Compress to Zlibtool.exe (c)
            '''''''''''''
            ' Hook Zlibtool.exe with specific paramters
            Dim win32zlib As New Process()
            ' The same working directory, executable lookup and trailing-dot path as the
            ' decompress run above.
            win32zlib.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            win32zlib.StartInfo.FileName = "zlibtool.exe"
            ' Without "-d" the code expects the output as unnamed_11.bin.unzlib.zlib in Temp,
            ' which the rename below picks up.
            win32zlib.StartInfo.Arguments = "unnamed_11.bin.unzlib"
            win32zlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            ' The file handle from the stadium write was released in the Finally block, so the
            ' tool can open the .unzlib.
            win32zlib.Start()
            ' Blocking until the tool exits means the .zlib output is complete before it is
            ' renamed and moved.
            win32zlib.WaitForExit()
            win32zlib.Close()

            'Delete Temp Files unzlib and unzlib.zlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_11.bin")
            ' This removes the working .unzlib, and the delete just before it removed the Temp
            ' copy of the original. The "./Temp/" paths resolve to the same folder as ".\Temp\"
            ' through the dropped trailing dot, for example "C:\Tool./Temp/".
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_11.bin.unzlib")
            ' RenameFile takes a bare new name, not a path, and throws if that name is already
            ' taken in the folder, which is why the Temp copy of unnamed_11.bin is deleted first.
            ' The renamed file is then moved to the original path only after the original is
            ' deleted, because MoveFile without overwrite throws when the destination exists.
            ' Between those two calls the original path holds no file.
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_11.bin.unzlib.zlib", "unnamed_11.bin")

            'Delete Originaldatei
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_11.Text)

            ' Replace new File with orig File Path
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_11.bin", _
                                             textBoxPfadunnamed_11.Text)

            ' Tell the user that the changes were made and saved
            MessageBox.Show("Team´s relinked !!", "Done...", MessageBoxButtons.OK)

        End If

    End Sub

#End Region

End Class
