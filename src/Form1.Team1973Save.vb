' Saves the selected team's data back into a chosen unnamed_1973.bin by round-tripping it through
' the Temp folder under the application directory. The file is copied there and unpacked to
' unnamed_1973.bin.unzlib by an external zlibtool.exe. Every later step works on that unpacked
' copy: it reads the copy whole, copies fixed-size slices at offsets computed from the team list's
' selected index, and writes the copy whole again. The save-all box and the six league boxes
' choose which groups of slices are handled, and each block rereads the file, so the order of the
' blocks decides which bytes win where ranges overlap. listBoxTeamList, _ListOfPlayers and
' textBoxPfadunnamed_1973 carry state through all steps; the text box holds the destination path
' until the packed result replaces the file there.
Imports PESLib

Imports System
Imports System.IO.FileStream

Imports System.Net.WebRequestMethods
Imports System.IO.Path

Imports Microsoft.Win32
Imports System.Diagnostics

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs the whole save in one pass. It copies the chosen file into Temp, decompresses it,
	''' patches the selected team's records once for each league switch, writes the home stadium
	''' byte, recompresses, then puts the result back at the chosen path. Nothing happens unless a
	''' team is selected and the dialog returns OK.
	''' </summary>
	Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave1973.Click

		' SelectedIndex is -1 when no team is picked. Leaving here keeps -1 out of every offset
		' below, where 401206 + i * 148 would become 401058, one record before the first, and
		' _ListOfPlayers would be indexed with -1.
		If listBoxTeamList.SelectedIndex < 0 Then Exit Sub
		'home-, awaystadium und co
		Dim oPfad As New OpenFileDialog 'definiert die Variable, sonst immer populäre Fehlermeldungen
		' With this filter the dialog lists only files of exactly this name, so the file patched
		' and replaced later is expected to be an unnamed_1973.bin.
		oPfad.Filter = "Bin-File (unnamed_1973.bin)|unnamed_1973.bin"
		' Presetting the name means pressing OK without clicking a file still targets
		' unnamed_1973.bin in the folder the dialog shows.
		oPfad.FileName = "unnamed_1973.bin" 'ohne dies, wird irgentein Namen dazu erfunden, was zu Fehlern führt
		oPfad.Title = "Datei Öffnen" 'Dialog Titel

		' Cancel or closing the dialog skips everything below, so neither Temp nor the chosen file
		' is touched in that case.
		If oPfad.ShowDialog = Windows.Forms.DialogResult.OK Then
			Dim PathOfBinFileAfterPressingSaveToFileButton As String = oPfad.FileName
			' The text box keeps the chosen path for the end of this method, where the same string
			' is first deleted and then used as the move target. Changing it in between would
			' replace a different file.
			textBoxPfadunnamed_1973.Text = PathOfBinFileAfterPressingSaveToFileButton

			' Copies left in Temp by an earlier run that stopped midway are removed first, because
			' CopyFile below is called without overwrite and throws IOException when the target
			' already exists. The .unzlib file is only checked inside this branch, so a leftover
			' .unzlib without a matching .bin stays in place.
			If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin") Then
				My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin")
				If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib") Then
					My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib")
				End If
			End If

			' Only this copy is edited. The file at the chosen path keeps its content until it is
			' deleted near the end, so an exception anywhere before that leaves it as it was and
			' leaves the partial work in Temp.
			My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1973.Text, Application.StartupPath + "/Temp/unnamed_1973.bin")

			'-----------------------------------------------------------------------------------------------------------

			Dim otztoolunnamed_1973unzlib As New System.Diagnostics.Process
			' Running the tool with Temp as its working directory lets the bare file names in
			' Arguments refer to the copies there.
			otztoolunnamed_1973unzlib.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
			otztoolunnamed_1973unzlib.StartInfo.FileName = "zlibtool.exe"
			' The "-d" switch selects unpacking. Every block below reads unnamed_1973.bin.unzlib
			' from Temp, so if the tool does not produce it, the first ReadAllBytes throws
			' FileNotFoundException.
			otztoolunnamed_1973unzlib.StartInfo.Arguments = "unnamed_1973.bin -d"
			otztoolunnamed_1973unzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
			otztoolunnamed_1973unzlib.Start()
			' Blocking until the tool exits means the .unzlib file is complete before any block
			' reads it. Without the wait, the read could run while the file is still being
			' written.
			otztoolunnamed_1973unzlib.WaitForExit()
			' Close frees the Process object's resources. The tool has already exited at this
			' point, so this does not end it.
			otztoolunnamed_1973unzlib.Close()

			'-----------------------------------------------------------------------------------------------------------
			If CheckBoxSaveAll.Checked = True Then
				' Disabling the six league boxes does not change their Checked state. A box
				' checked before save-all was ticked still runs its own group further down, so the
				' same slices are handled twice in one save. Nothing in this method enables the
				' boxes again.
				checkBoxSelectEnglish.Enabled = False
				checkBoxSelectFrance.Enabled = False
				checkBoxSelectGerman.Enabled = False
				checkBoxSelectItaly.Enabled = False
				checkBoxSelectSpain.Enabled = False
				checkBoxSelectPortugal.Enabled = False

				'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
				'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
				'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				' VB array bounds are inclusive, so TheData(148) holds 149 bytes. The 148-byte
				' copies fill indices 0 to 147, and index 148 stays zero in every block of this
				' size.
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					' The team list index is used unchanged as the index into _ListOfPlayers, so
					' entry i there must belong to the team shown at position i in the list.
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' The slice for team i starts at 401206 + i * 148. For i = 2 that is 401502,
					' covering bytes 401502 to 401649. BlockCopy throws ArgumentException when the
					' file ends before the slice does.
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury

					' All 148 bytes go back to the offset they came from, so bytes outside 401206
					' + i * 148 to 401353 + i * 148 are untouched.
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					' Together with Next, this adds 2 to i, which passes the end value at once.
					' Start and end are both SelectedIndex, so the body runs once for the selected
					' team either way.
					i += 1
				Next i
				' Writing the whole array back lets the next block, which reads the file afresh,
				' start from this block's result.
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				' This block does not reuse the array above. It starts from whatever the last
				' WriteAllBytes stored.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 4 this slice starts at 401202 + 592 = 401794. It begins 4 bytes
					' before the 401206 slice of the same index, so the two 148-byte ranges share
					' 144 bytes.
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname

					' Only the first 8 of the 148 bytes read go back. For i = 0 that is offsets
					' 401202 to 401209, and the last four of those are also the first four bytes
					' of the 401206 slice handled just before.
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i
				'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
				'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
				'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If 'checki
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				' The third slice of each group reads the file after the 8-byte write above, so
				' what it copies already contains that write.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 6 the slice starts at 401132 + 888 = 402020. For i = 0 it runs from
					' 401132 to 401279, which fully contains the 8 bytes at 401202 and most of the
					' 401206 slice.
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					' Writing back all 148 bytes carries the bytes just read, including those at
					' 401202 to 401209 from the previous block. Rereading the file first is what
					' keeps that earlier result.
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'kdata
			If CheckBoxSaveAll.Checked = True Then
				' The kdata blocks work on 1140-byte slices near the start of the file instead of
				' the 148-byte area around 401132.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				' TheData(1140) holds 1141 bytes. The copies fill indices 0 to 1139, and index
				' 1140 stays zero.
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' The slice starts at 76 + i * 1140, so i = 1 gives 1216 and i = 2 gives 2356.
					' For i = 0 it spans 76 to 1215, which contains both the 8 bytes rewritten at
					' 1196 below and the stadium byte at 1214.
					System.Buffer.BlockCopy(fileData, 76 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					' The full 1140 bytes return to the same place, so this block carries forward
					' any bytes in that range written earlier in this save.
					System.Buffer.BlockCopy(TheData, 0, fileData, 76 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' This slice starts at 1196 + i * 1140, the same spacing as the kdata slices.
					' Reading 1140 bytes needs the file to reach 2336 + i * 1140 bytes, even
					' though only 8 bytes are written back.
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					' Only 8 bytes go back. For i = 3 they are offsets 4616 to 4623.
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i

				' The first save-all group ends here, with the kdata start 76 that the English box
				' also uses below. The next save-all groups repeat the same five blocks with kdata
				' starts 146, 216, 286 and 356.
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If 'checki kdata
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				' The second save-all group repeats the slices at 401206, 401202 and 401132 and
				' the 8-byte write at 1196. Only its kdata start differs: 146, as in the France
				' group below.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' As before, i = 1 gives 401206 + 148 = 401354.
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 7 the slice starts at 401202 + 1036 = 402238. The full 148 bytes
					' must lie inside the file, even though only 8 are written back.
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' The kdata start 146 is 70 past the first group's 76. For i = 3 it gives 146
					' + 3420 = 3566, and for i = 0 the slice 146 to 1285 again covers 1196 and
					' 1214.
					System.Buffer.BlockCopy(fileData, 146 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 146 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' The 1196 slice is the same in every group, so each group that runs rewrites
					' the same 8 bytes at 1196 + i * 1140.
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------

			If CheckBoxSaveAll.Checked = True Then
				' The third save-all group uses kdata start 216, the same start the German group
				' uses below.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 2 this gives 216 + 2280 = 2496. For i = 0 the slice 216 to 1355
					' reaches past 1196, so it spans the 8-byte region and the stadium byte too.
					System.Buffer.BlockCopy(fileData, 216 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 216 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------

			If CheckBoxSaveAll.Checked = True Then
				' The fourth save-all group uses kdata start 286, the same start the Italy group
				' uses below.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 4 this gives 286 + 4560 = 4846, and the file must hold at least 5986
					' bytes for the copy to succeed.
					System.Buffer.BlockCopy(fileData, 286 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 286 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------

			If CheckBoxSaveAll.Checked = True Then
				' The fifth and last save-all group uses kdata start 356, the same start the Spain
				' group uses below. Portugal's 776 has no save-all group.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 5 this gives 356 + 5700 = 6056. The five save-all kdata starts step
					' by 70: 76, 146, 216, 286, 356.
					System.Buffer.BlockCopy(fileData, 356 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 356 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If CheckBoxSaveAll.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If

			'------
			If checkBoxSelectEnglish.Checked = True Then
				' From here each league box runs its own group of five blocks, checked
				' independently of save-all. The English group uses the same offsets as the first
				' save-all group, so with both active these slices are handled twice in a row.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectEnglish.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectEnglish.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If checkBoxSelectEnglish.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' Same kdata start 76 as the first save-all group. For i = 2 the slice starts
					' at 2356.
					System.Buffer.BlockCopy(fileData, 76 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 76 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If checkBoxSelectEnglish.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					' As in every group, only offsets 1196 + i * 1140 to 1203 + i * 1140 change
					' here.
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------
			'------
			'------
			If checkBoxSelectFrance.Checked = True Then
				' The France group uses the same 148-byte slices, with kdata start 146.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectFrance.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectFrance.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If checkBoxSelectFrance.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 1 this gives 146 + 1140 = 1286.
					System.Buffer.BlockCopy(fileData, 146 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 146 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If checkBoxSelectFrance.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------

			If checkBoxSelectGerman.Checked = True Then
				' The German group uses the same 148-byte slices, with kdata start 216.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectGerman.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectGerman.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If checkBoxSelectGerman.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 3 this gives 216 + 3420 = 3636.
					System.Buffer.BlockCopy(fileData, 216 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 216 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If checkBoxSelectGerman.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------
			If checkBoxSelectItaly.Checked = True Then
				' The Italy group uses the same 148-byte slices, with kdata start 286.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectItaly.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectItaly.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------------------------
			'------
			'------
			'------
			'kdata
			If checkBoxSelectItaly.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 1 this gives 286 + 1140 = 1426.
					System.Buffer.BlockCopy(fileData, 286 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 286 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If checkBoxSelectItaly.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------
			If checkBoxSelectSpain.Checked = True Then
				' The Spain group uses the same 148-byte slices, with kdata start 356.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectSpain.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectSpain.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If checkBoxSelectSpain.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' For i = 2 this gives 356 + 2280 = 2636.
					System.Buffer.BlockCopy(fileData, 356 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 356 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If checkBoxSelectSpain.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------
			If checkBoxSelectPortugal.Checked = True Then
				' The Portugal group uses the same three 148-byte slices as the others. Its kdata
				' start differs, 776, and no save-all group uses that start, so only this box
				' reaches that slice.
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401206 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401206 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.injury
					System.Buffer.BlockCopy(TheData, 0, fileData, 401206 + i * 148, 148)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectPortugal.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401202 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401202 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 401202 + i * 148, 8)
					i += 1
				Next i

				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			If checkBoxSelectPortugal.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(148) As Byte
				'Position = 401132 i hab nur lust auf frei erfundenen dreck
				'int i, endwert nur damit ich nicht innerhalb befehlsverlauf stehe
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 401132 + i * 148, TheData, 0, 148)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 401132 + i * 148, 148)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'------------------------
			'------
			'------
			'------
			'kdata
			If checkBoxSelectPortugal.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					' 776 lies 420 past 356, not 70. For i = 1 the slice starts at 1916, and for i
					' = 0 it spans 776 to 1915, so it also covers 1196 to 1203 and the stadium
					' byte at 1214.
					System.Buffer.BlockCopy(fileData, 776 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.name
					System.Buffer.BlockCopy(TheData, 0, fileData, 776 + i * 1140, 1140)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'kdata sleevename
			If checkBoxSelectPortugal.Checked = True Then
				Dim fileData As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib")
				Dim TheData(1140) As Byte
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					Dim curPlayer As ListOfPlayers = _ListOfPlayers(i)
					System.Buffer.BlockCopy(fileData, 1196 + i * 1140, TheData, 0, 1140)
					Dim playfer = New PESLib.Player.Player(TheData)
					Dim pn As New PESLib.Player.PlayerName

					pn.Name = curPlayer.shirtname
					System.Buffer.BlockCopy(TheData, 0, fileData, 1196 + i * 1140, 8)
					i += 1
				Next i
				System.IO.File.WriteAllBytes(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", fileData)
			End If
			'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
			'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
			'////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
			' The stadium byte goes into the unpacked copy, before it is packed again.
			Dim bwoDataBase As New System.IO.BinaryWriter(IO.File.Open(Application.StartupPath + "\Temp\unnamed_1973.bin.unzlib", IO.FileMode.Open))
			' FileMode.Open requires the .unzlib file to already exist, which it does after the
			' unpack step. The Finally below closes the writer even when the Text conversion
			' throws, so the file handle is not kept open.
			Try
				' This loop has no extra increment. Start and end are equal, so it runs once, for
				' the selected team.
				For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex
					' The byte goes to 1214 + i * 1140, 18 bytes past the 8-byte slot at 1196 + i
					' * 1140. For i = 3 it lands at 4634. A FileStream position past the end is
					' allowed, and the write then extends the file.
					bwoDataBase.BaseStream.Position = 1214 + i * 1140 + 0 '1214 = ersten bytes mit HomeStadiumDATEN
					' Assigning Text to a Byte relies on VB's implicit string conversion. Text that is
					' not numeric throws InvalidCastException, and numbers outside 0 to 255 throw
					' OverflowException. Fractions are rounded to even, so "2.5" becomes 2. Any of
					' these happens before the original is replaced.
					Dim teamplayerstadiumB0 As Byte = TextBoxHomeStadium.Text : bwoDataBase.Write(teamplayerstadiumB0)

				Next i
			Finally
				' Closing flushes the written byte to disk and releases the file. This must happen
				' before the packing tool below opens the same file.
				bwoDataBase.Close()
			End Try
			'------
			Dim oztoolunnamed_1973zlib As New System.Diagnostics.Process
			' The packing run uses the same Temp working directory as the unpack run, so it sees
			' the file just written.
			oztoolunnamed_1973zlib.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
			oztoolunnamed_1973zlib.StartInfo.FileName = "zlibtool.exe"
			' Without "-d" the tool packs. The rename below expects its output as
			' unnamed_1973.bin.unzlib.zlib in Temp, and RenameFile throws if that file is absent.
			oztoolunnamed_1973zlib.StartInfo.Arguments = "unnamed_1973.bin.unzlib"
			oztoolunnamed_1973zlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
			oztoolunnamed_1973zlib.Start()
			' Waiting for the tool to exit makes the packed file complete before the deletes and
			' the rename run.
			oztoolunnamed_1973zlib.WaitForExit()
			oztoolunnamed_1973zlib.Close()
			' The Temp .bin is deleted first because RenameFile throws when a file with the new
			' name already exists in that folder.
			My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1973.bin")
			' The unpacked copy is deleted because its content now exists in packed form, and
			' leaving it would only matter to the cleanup at the start of the next save.
			My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1973.bin.unzlib")
			' RenameFile takes a bare file name, not a path, so the packed file stays in Temp
			' under the name unnamed_1973.bin.
			My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_1973.bin.unzlib.zlib", "unnamed_1973.bin")
			' MoveFile below is called without overwrite and throws when the target exists, so the
			' original is deleted first. From this point until the move completes, the chosen path
			' holds no file.
			My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_1973.Text)
			' After the move, Temp holds neither unnamed_1973.bin nor its .unzlib copy, so the
			' next save starts with nothing left to clean up.
			My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_1973.bin", textBoxPfadunnamed_1973.Text)

			' This message appears only when no step above threw. Any exception skips it and
			' leaves this handler unhandled.
			MessageBox.Show("Team´s relinked !!", "Done...", MessageBoxButtons.OK)
		End If
	End Sub
End Class
