' Each handler lets the user pick one zlib-packed .bin file, copies it into a Temp folder under
' the startup path, and unpacks it there with the external zlibtool.exe. The load handlers then
' slice fixed-size records out of the unpacked bytes into the form-level playerArray and Balls
' fields. The save handlers repack the file and move the result over the file the user picked. The
' online-DB saves first overwrite one large block of the unpacked file with bytes from the
' form-level kompletniOF. The list box and text box handlers copy edited names into the
' _ListOfPlayers entry at the selected index. Handlers that use the same base file name also share
' the same temp file names.
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the ball records from unnamed_1964.bin after unpacking a temp copy; the file the user
    ''' picked is never written here.
    ''' </summary>
    Private Sub ButtonLoadBalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadBalls.Click
        Dim _OpenFileBalls1 As New OpenFileDialog()
        ' Only the pattern after the bar filters. With no wildcard, the dialog lists only a file
        ' named exactly unnamed_1964.bin, whatever the label before the bar says.
        _OpenFileBalls1.Filter = "Bin-File (unnamed_1.bin)|unnamed_1964.bin"

        _OpenFileBalls1.FileName = "unnamed_1964.bin"
        _OpenFileBalls1.Title = "Datei Öffnen"
        If _OpenFileBalls1.ShowDialog() = DialogResult.OK Then

            Dim Dateipfad As String = _OpenFileBalls1.FileName

            ' The copy further down reads its source path back from this text box rather than from
            ' Dateipfad, so the two have to stay in step.
            textBoxPfadunnamed_1964.Text = Dateipfad

            ' CopyFile without an overwrite flag throws IOException if the target exists, so a
            ' temp copy left over from an earlier run is removed first. The .unzlib check is
            ' nested, so that file is only removed when the .bin was also present.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1964.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1964.bin")

                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1964.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1964.bin.unzlib")
                End If

            End If

            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1964.Text, Application.StartupPath & "/Temp/unnamed_1964.bin")

            Dim processunzlibballs As New Process()
            ' zlibtool is given bare file names only, so it depends on this working directory
            ' being the folder that holds the copied file.
            processunzlibballs.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            processunzlibballs.StartInfo.FileName = "zlibtool.exe"
            ' With "-d" the tool unpacks, and its output is read below under the same name with
            ' ".unzlib" appended.
            processunzlibballs.StartInfo.Arguments = "unnamed_1964.bin -d"
            processunzlibballs.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            processunzlibballs.Start()
            ' This blocks the UI thread until the tool ends. Without it, ReadAllBytes could run
            ' before the .unzlib file exists; if the tool writes nothing, that call throws
            ' FileNotFoundException.
            processunzlibballs.WaitForExit()
            processunzlibballs.Close()

            ' playerArray is a form field, so the unpacked bytes stay available after this handler
            ' returns, until another load replaces them.
            playerArray = System.IO.File.ReadAllBytes(Application.StartupPath & "/Temp/unnamed_1964.bin.unzlib")

            Dim i As Integer = 0

            ' The test sits at the end, so the body runs at least once; i takes 0, 2, …, 36, which
            ' is 19 passes.
            Do
                ' The bound 72 is an upper index, so the buffer holds 73 bytes. Only the first 36
                ' are filled and the rest stay zero. A new buffer each pass means Balls ends up
                ' holding the last record.
                Balls = New Byte(72) {}
                ' The record starts at 28 + i*36, and i steps by 2, so starts lie 72 bytes apart:
                ' i=0 gives 28, i=2 gives 100, i=36 gives 1324. The last copy ends at byte 1360,
                ' and a shorter unpacked file makes BlockCopy throw ArgumentException.
                Buffer.BlockCopy(playerArray, 28 + i * 36, Balls, 0, 36)
                'Alle eigenschaften einer bestimmten Ball:

                Dim DateiListOfPlayers As New ListOfPlayers()
                ' The player object is built from the whole 73-byte buffer, including its zero
                ' tail.
                Dim DateiPlayerPart1 As New PESLib.Player.Player(Balls)

                ' Player Name und Nummer
                Dim nf2 As New PESLib.Player.PlayerName()

                ' The name comes from a PlayerName built without the record bytes, not from
                ' anything read out of Balls.
                DateiListOfPlayers.BallName = nf2.Name

                i += 2
            Loop While (i <= 36)
        End If
    End Sub

    ''' <summary>
    ''' Sends the user's unnamed_1.bin through zlibtool twice, unpacking and then repacking, and
    ''' puts the repacked file back at the picked path.
    ''' </summary>
    Private Sub ButtonSaveBalls1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveBalls.Click


        Dim _OpenFileBalls1 As New OpenFileDialog()
        _OpenFileBalls1.Filter = "Bin-File (unnamed_1.bin)|unnamed_1.bin"

        _OpenFileBalls1.FileName = "unnamed_1.bin"
        _OpenFileBalls1.Title = "Datei Öffnen"

        If _OpenFileBalls1.ShowDialog() = DialogResult.OK Then

            Dim _Dateipfadballs1 As String = _OpenFileBalls1.FileName

            ' This text box path serves as both the copy source and the final destination of the
            ' repacked file.
            textBoxPfadunnamed_1.Text = _Dateipfadballs1

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1.bin")

                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1.bin.unzlib")
                End If

            End If

            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1.Text, Application.StartupPath & "/Temp/unnamed_1.bin")

            Dim _processunzlibballs1 As New Process()
            _processunzlibballs1.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processunzlibballs1.StartInfo.FileName = "zlibtool.exe"
            ' The "-d" switch unpacks into unnamed_1.bin.unzlib in the temp folder.
            _processunzlibballs1.StartInfo.Arguments = "unnamed_1.bin -d"
            _processunzlibballs1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processunzlibballs1.Start()
            _processunzlibballs1.WaitForExit()
            _processunzlibballs1.Close()

            ' The next step repacks the .unzlib file on disk, not this array. Any change meant to
            ' reach the saved file has to be written to that file before zlibtool runs again.
            Dim _playerArray As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "/Temp/unnamed_1.bin.unzlib")
            ' The upper bound 72 gives 73 bytes, the same size as the record buffer in the ball
            ' load.
            Dim _balls As Byte() = New Byte(72) {}

            'Alle eigenschaften einer bestimmten Ball:

            Dim _processzlibballs2 As New Process()
            _processzlibballs2.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processzlibballs2.StartInfo.FileName = "zlibtool.exe"
            ' Without "-d" the tool packs, and names its output after the input with ".zlib"
            ' appended; the rename below expects that name.
            _processzlibballs2.StartInfo.Arguments = "unnamed_1.bin.unzlib"
            _processzlibballs2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processzlibballs2.Start()
            ' The renames below need the .zlib output to be complete, hence the wait.
            _processzlibballs2.WaitForExit()
            _processzlibballs2.Close()


            'Delete unnamed_1.bin
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1.bin")
            'Delete unnamed_1.bin.unzlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1.bin.unzlib")

            'unnamed_1.bin.unzlib.zlib umbennen zu unnamed_1.bin
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_1.bin.unzlib.zlib", "unnamed_1.bin")

            'unnamed_1.bin kopieren in dest.Dir
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_1.Text)
            ' MoveFile without overwrite throws if the destination exists, which is why the
            ' original is deleted just before. Between those two calls the data exists only as the
            ' temp file.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_1.bin", textBoxPfadunnamed_1.Text)

            ' The message appears only if every file step above ran without an exception.
            MessageBox.Show("Ball´s Saved... !!", "Done...", MessageBoxButtons.OK)

        End If
    End Sub

    ''' <summary>
    ''' Performs the same unpack, repack and replace round trip for unnamed_1964.bin, the file the
    ''' ball load reads, using the same temp names.
    ''' </summary>
    Private Sub ButtonSaveBalls19641_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim _OpenFileBalls1 As New OpenFileDialog()
        ' Here the label and the pattern name the same file.
        _OpenFileBalls1.Filter = "Bin-File (unnamed_1964.bin)|unnamed_1964.bin"

        _OpenFileBalls1.FileName = "unnamed_1964.bin"
        _OpenFileBalls1.Title = "Datei Öffnen"

        If _OpenFileBalls1.ShowDialog() = DialogResult.OK Then

            Dim _Dateipfadballs1 As String = _OpenFileBalls1.FileName

            textBoxPfadunnamed_1964.Text = _Dateipfadballs1

            ' The stale temp copy is cleared so that the CopyFile below does not throw on an
            ' existing target.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1964.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1964.bin")

                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1964.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1964.bin.unzlib")
                End If

            End If

            ' The source path is read back from the text box set just above.
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1964.Text, Application.StartupPath & "/Temp/unnamed_1964.bin")

            Dim _processunzlibballs1 As New Process()
            _processunzlibballs1.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processunzlibballs1.StartInfo.FileName = "zlibtool.exe"
            ' Unpacking yields unnamed_1964.bin.unzlib beside the copy.
            _processunzlibballs1.StartInfo.Arguments = "unnamed_1964.bin -d"
            _processunzlibballs1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processunzlibballs1.Start()
            _processunzlibballs1.WaitForExit()
            _processunzlibballs1.Close()

            ' The unpacked bytes are read here, but it is the file on disk that gets repacked.
            Dim _playerArray As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "/Temp/unnamed_1964.bin.unzlib")
            ' This is a 73-byte buffer, like the one the ball load uses for each record.
            Dim _balls As Byte() = New Byte(72) {}

            'Alle eigenschaften einer bestimmten Ball:

            Dim _processzlibballs2 As New Process()
            _processzlibballs2.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processzlibballs2.StartInfo.FileName = "zlibtool.exe"
            ' Packing appends ".zlib", giving unnamed_1964.bin.unzlib.zlib for the rename below.
            _processzlibballs2.StartInfo.Arguments = "unnamed_1964.bin.unzlib"
            _processzlibballs2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processzlibballs2.Start()
            _processzlibballs2.WaitForExit()
            _processzlibballs2.Close()


            'Delete unnamed_1964.bin
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1964.bin")
            'Delete unnamed_1964.bin.unzlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1964.bin.unzlib")

            'unnamed_1964.bin.unzlib.zlib umbennen zu unnamed_1964.bin
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_1964.bin.unzlib.zlib", "unnamed_1964.bin")

            'unnamed_1964.bin kopieren in dest.Dir
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_1964.Text)
            ' The picked file was deleted on the line before, so the move lands on a free path.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_1964.bin", textBoxPfadunnamed_1964.Text)

            ' The same confirmation text is used as in the unnamed_1.bin save.
            MessageBox.Show("Ball´s Saved... !!", "Done...", MessageBoxButtons.OK)

        End If
    End Sub

    ''' <summary>
    ''' This also fires when a list selection copies its text in, so choosing an item writes that
    ''' same text back as BallName.
    ''' </summary>
    Private Sub textBoxBalls1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxBalls.TextChanged
        ' The ball save reads BallName from the entry at the ball list's index.
        If listBoxBalls.SelectedIndex < 0 Then Return
        ' The list box index is used directly as the _ListOfPlayers index, so both lists need the
        ' same order and count.
        Dim OFpList As ListOfPlayers = _ListOfPlayers.Item(listBoxBalls.SelectedIndex)
        OFpList.BallName = textBoxBalls.Text
    End Sub

    ''' <summary>
    ''' Setting the text raises textBoxBalls.TextChanged, which stores the value into the entry at
    ''' the same index.
    ''' </summary>
    Private Sub listBoxBalls1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxBalls.SelectedIndexChanged
        ' ListBox.Text is the selected item's display text.
        textBoxBalls.Text = listBoxBalls.Text
    End Sub

    ''' <summary>
    ''' Reads boot records from unnamed_1971.bin. It writes the same playerArray and Balls fields as
    ''' the ball load, so whichever load ran last decides their content.
    ''' </summary>
    Private Sub ButtonLoadBootsNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadBoots.Click
        Dim _OpenFileBott1 As New OpenFileDialog()
        _OpenFileBott1.Filter = "Bin-File (unnamed_1971.bin)|unnamed_1971.bin"

        _OpenFileBott1.FileName = "unnamed_1971.bin"
        _OpenFileBott1.Title = "Datei Öffnen"
        If _OpenFileBott1.ShowDialog() = DialogResult.OK Then

            Dim Dateipfad As String = _OpenFileBott1.FileName

            ' The text box path is the source for the copy below and the destination of the boots
            ' save for this file.
            textBoxPfadunnamed_1971.Text = Dateipfad

            ' The stale temp copy is cleared first, because CopyFile refuses to overwrite.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1971.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1971.bin")

                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1971.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1971.bin.unzlib")
                End If

            End If

            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1971.Text, Application.StartupPath & "/Temp/unnamed_1971.bin")

            Dim processunzlibboots971 As New Process()
            processunzlibboots971.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            processunzlibboots971.StartInfo.FileName = "zlibtool.exe"
            processunzlibboots971.StartInfo.Arguments = "unnamed_1971.bin -d"
            ' Unpacking leaves unnamed_1971.bin.unzlib in the temp folder.
            processunzlibboots971.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            processunzlibboots971.Start()
            processunzlibboots971.WaitForExit()
            ' The wait makes the .unzlib output exist before it is read.
            processunzlibboots971.Close()

            playerArray = System.IO.File.ReadAllBytes(Application.StartupPath & "/Temp/unnamed_1971.bin.unzlib")

            ' The loop runs for i = 0, 2, …, 66, which is 34 passes.
            Dim i As Integer = 0

            Do
                ' The upper bound 76 makes the buffer 77 bytes, of which the first 38 are filled
                ' per record.
                Balls = New Byte(76) {}
                ' The start is 28 + i*38, and with i stepping by 2 records lie 76 bytes apart: i=2
                ' gives 104, i=66 gives 2536. The last copy ends at 2574, so a shorter file makes
                ' BlockCopy throw.
                Buffer.BlockCopy(playerArray, 28 + i * 38, Balls, 0, 38)
                'Alle eigenschaften einer bestimmten Ball:

                Dim DateiListOfPlayers As New ListOfPlayers()
                ' The player object is built from the full 77-byte buffer.
                Dim DateiPlayerPart1 As New PESLib.Player.Player(Balls)

                ' Player Name und Nummer
                Dim nf As New PESLib.Player.PlayerName()

                ' The value goes into BallName, taken from a PlayerName built without the record
                ' bytes.
                DateiListOfPlayers.BallName = nf.Name

                ' The step of 2 combined with the 38-byte stride gives the 76-byte spacing.
                i += 2
            Loop While (i <= 66)
        End If
    End Sub

    ''' <summary>
    ''' Repacks the picked unnamed_9.bin in the temp folder and moves it back over the original.
    ''' </summary>
    Private Sub ButtonSaveBoots1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim _OpenFileBoots9 As New OpenFileDialog()
        _OpenFileBoots9.Filter = "Bin-File (unnamed_9.bin)|unnamed_9.bin"

        _OpenFileBoots9.FileName = "unnamed_9.bin"
        _OpenFileBoots9.Title = "Datei Öffnen"

        If _OpenFileBoots9.ShowDialog() = DialogResult.OK Then

            Dim _Dateipfadboots9 As String = _OpenFileBoots9.FileName
            ' This path is both the copy source and the final move target.
            textBoxPfadunnamed_9.Text = _Dateipfadboots9

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_9.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_9.bin")

                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_9.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_9.bin.unzlib")
                End If

            End If

            ' The copy only succeeds because any earlier temp file was removed just above.
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_9.Text, Application.StartupPath & "/Temp/unnamed_9.bin")

            Dim _processunzlibboots1 As New Process()
            _processunzlibboots1.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processunzlibboots1.StartInfo.FileName = "zlibtool.exe"
            ' The "-d" switch unpacks into unnamed_9.bin.unzlib.
            _processunzlibboots1.StartInfo.Arguments = "unnamed_9.bin -d"
            _processunzlibboots1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processunzlibboots1.Start()
            _processunzlibboots1.WaitForExit()
            _processunzlibboots1.Close()

            ' What gets repacked is the .unzlib file on disk, not this array.
            Dim _playerArray As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "/Temp/unnamed_9.bin.unzlib")
            ' This is 77 bytes, matching the record buffer of the boots load.
            Dim _balls As Byte() = New Byte(76) {}

            'Alle eigenschaften einer bestimmten Ball:

            Dim _processzlibbott2 As New Process()
            _processzlibbott2.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processzlibbott2.StartInfo.FileName = "zlibtool.exe"
            ' Packing writes unnamed_9.bin.unzlib.zlib, which is renamed to unnamed_9.bin further
            ' down.
            _processzlibbott2.StartInfo.Arguments = "unnamed_9.bin.unzlib"
            _processzlibbott2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processzlibbott2.Start()
            _processzlibbott2.WaitForExit()
            _processzlibbott2.Close()


            'Delete unnamed_9.bin
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_9.bin")
            'Delete unnamed_9.bin.unzlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_9.bin.unzlib")

            'unnamed_9.bin.unzlib.zlib umbennen zu unnamed_9.bin
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_9.bin.unzlib.zlib", "unnamed_9.bin")

            'unnamed_9.bin kopieren in dest.Dir
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_9.Text)
            ' The original was deleted just before, because MoveFile without overwrite throws on
            ' an existing target.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_9.bin", textBoxPfadunnamed_9.Text)

            ' The message is reached only after all file operations succeeded.
            MessageBox.Show("Boot´s Saved... !!", "Done...", MessageBoxButtons.OK)

        End If
    End Sub

    ''' <summary>
    ''' Runs the same round trip for unnamed_1971.bin, sharing its temp file names with the boots
    ''' load.
    ''' </summary>
    Private Sub ButtonSaveBoots19711_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim _OpenFileBoots1971 As New OpenFileDialog()
        _OpenFileBoots1971.Filter = "Bin-File (unnamed_1971.bin)|unnamed_1971.bin"

        _OpenFileBoots1971.FileName = "unnamed_1971.bin"
        _OpenFileBoots1971.Title = "Datei Öffnen"

        If _OpenFileBoots1971.ShowDialog() = DialogResult.OK Then

            Dim _Dateipfadboots1971 As String = _OpenFileBoots1971.FileName
            ' The path stored here is reused as the copy source and the move target.
            textBoxPfadunnamed_1971.Text = _Dateipfadboots1971

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1971.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1971.bin")

                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1971.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1971.bin.unzlib")
                End If

            End If

            ' The copy target was cleared above, so CopyFile does not throw.
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1971.Text, Application.StartupPath & "/Temp/unnamed_1971.bin")

            Dim _processunzlibboots1 As New Process()
            _processunzlibboots1.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processunzlibboots1.StartInfo.FileName = "zlibtool.exe"
            _processunzlibboots1.StartInfo.Arguments = "unnamed_1971.bin -d"
            _processunzlibboots1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processunzlibboots1.Start()
            _processunzlibboots1.WaitForExit()
            _processunzlibboots1.Close()

            ' The unpacked bytes are read here; the repack works on the file instead.
            Dim _playerArray As Byte() = System.IO.File.ReadAllBytes(Application.StartupPath & "/Temp/unnamed_1971.bin.unzlib")
            Dim _balls As Byte() = New Byte(76) {}

            'Alle eigenschaften einer bestimmten Ball:

            Dim _processzlibbott2 As New Process()
            _processzlibbott2.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            _processzlibbott2.StartInfo.FileName = "zlibtool.exe"
            ' Packing produces unnamed_1971.bin.unzlib.zlib for the rename below.
            _processzlibbott2.StartInfo.Arguments = "unnamed_1971.bin.unzlib"
            _processzlibbott2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            _processzlibbott2.Start()
            _processzlibbott2.WaitForExit()
            _processzlibbott2.Close()


            'Delete unnamed_1971.bin
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1971.bin")
            'Delete unnamed_1971.bin.unzlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1971.bin.unzlib")

            'unnamed_1971.bin.unzlib.zlib umbennen zu unnamed_1971.bin
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_1971.bin.unzlib.zlib", "unnamed_1971.bin")

            'unnamed_1971.bin kopieren in dest.Dir
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_1971.Text)
            ' The move replaces the file the user picked, which was deleted on the line before.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_1971.bin", textBoxPfadunnamed_1971.Text)

            MessageBox.Show("Boot´s Saved... !!", "Done...", MessageBoxButtons.OK)

        End If
    End Sub

    ''' <summary>
    ''' Changing the text raises textBoxBoots.TextChanged, which stores it as BootName.
    ''' </summary>
    Private Sub listBoxBoot1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxBoot.SelectedIndexChanged
        ' The selected item's text is copied, and is empty when nothing is selected.
        textBoxBoots.Text = listBoxBoot.Text
    End Sub

    ''' <summary>
    ''' This fires on typing and also on list selection, so selecting an item rewrites BootName with
    ''' that item's text.
    ''' </summary>
    Private Sub textBoxBoots1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxBoots.TextChanged
        ' The boot save reads BootName from the entry at the boot list's index.
        If listBoxBoot.SelectedIndex < 0 Then Return
        ' The boot list index is used directly as the _ListOfPlayers index, so order and count
        ' have to match.
        Dim OFpList As ListOfPlayers = _ListOfPlayers.Item(listBoxBoot.SelectedIndex)
        ' The value lands on the entry returned by Item, the same lookup the existing note above
        ' describes.
        OFpList.BootName = textBoxBoots.Text
    End Sub


    ''' <summary>
    ''' Unpacks the picked unnamed_4.bin and overwrites one block of it with bytes from kompletniOF.
    ''' It then repacks the file and moves it back over the original.
    ''' </summary>
    Private Sub ButtonSaveOnlineDB_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim File1 As New OpenFileDialog()
        File1.Filter = "Bin-File (unnamed_4.bin)|unnamed_4.bin"
        File1.FileName = "unnamed_4.bin"
        File1.Title = "Datei Öffnen"
        If File1.ShowDialog() = DialogResult.OK Then
            Dim Dateipfad As String = File1.FileName
            ' This path is both the copy source and the final destination.
            textBoxPfadunnamed_4.Text = Dateipfad

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_4.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_4.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_4.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_4.bin.unzlib")
                End If
            End If

            ' The stale temp files were cleared above so that this copy does not throw.
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_4.Text, Application.StartupPath & "/Temp/unnamed_4.bin")
            Dim processunzlib As New Process()
            processunzlib.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            processunzlib.StartInfo.FileName = "zlibtool.exe"
            processunzlib.StartInfo.Arguments = "unnamed_4.bin -d"
            processunzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            processunzlib.Start()                                       '   Start!
            processunzlib.WaitForExit()
            processunzlib.Close()

            ' FileMode.Open needs the .unzlib that zlibtool just wrote, and it does not truncate.
            ' Bytes outside the patched range keep their unpacked values.
            Dim patchmod As New BinaryWriter(File.Open(Application.StartupPath & "\Temp\unnamed_4.bin.unzlib", FileMode.Open))
            Dim _kopie As Byte()
            ' The upper bound 1569429 gives 1,569,430 bytes.
            _kopie = New Byte(1569429) {}
            ' kompletniOF must hold at least 466 + 1,569,430 = 1,569,896 bytes, or BlockCopy
            ' throws ArgumentException.
            Buffer.BlockCopy(kompletniOF, 466, _kopie, 0, _kopie.Length)
            ' The block covers bytes 82 through 1,569,511, and a shorter file is extended to that
            ' length.
            patchmod.BaseStream.Position = 82
            patchmod.Write(_kopie)
            ' Close flushes the writer and releases the file, which has to happen before zlibtool
            ' opens it for packing.
            patchmod.Close()

            Dim processzlib As New Process()
            processzlib.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            processzlib.StartInfo.FileName = "zlibtool.exe"
            ' Without "-d" the tool packs, writing unnamed_4.bin.unzlib.zlib.
            processzlib.StartInfo.Arguments = "unnamed_4.bin.unzlib"
            processzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            processzlib.Start()
            ' The rename below needs the packed output to be complete.
            processzlib.WaitForExit()
            processzlib.Close()

            'Delete unnamed_4.bin
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_4.bin")
            'Delete unnamed_4.bin.unzlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_4.bin.unzlib")

            'unnamed_4.bin.unzlib.zlib umbennen zu unnamed_4.bin
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_4.bin.unzlib.zlib", "unnamed_4.bin")

            'unnamed_4.bin kopieren in dest.Dir
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_4.Text)
            ' The original was deleted just before, because MoveFile will not overwrite an
            ' existing file.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_4.bin", textBoxPfadunnamed_4.Text)

            ' The message appears only after the patch, repack and move all succeeded.
            MessageBox.Show("OF relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same patch to unnamed_1967.bin.
    ''' </summary>
    Private Sub ButtonSaveOnlineDB_1967_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim File1 As New OpenFileDialog()
        File1.Filter = "Bin-File (unnamed_1967.bin)|unnamed_1967.bin"
        File1.FileName = "unnamed_1967.bin"
        File1.Title = "Datei Öffnen"
        If File1.ShowDialog() = DialogResult.OK Then
            Dim Dateipfad As String = File1.FileName
            ' This path is the copy source and the final move target.
            textBoxPfadunnamed_1967.Text = Dateipfad

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1967.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1967.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1967.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1967.bin.unzlib")
                End If
            End If

            ' The copy target was freed above, so this does not throw.
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1967.Text, Application.StartupPath & "/Temp/unnamed_1967.bin")
            Dim processunzlib As New Process()
            processunzlib.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            processunzlib.StartInfo.FileName = "zlibtool.exe"
            processunzlib.StartInfo.Arguments = "unnamed_1967.bin -d"
            processunzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            processunzlib.Start()                                       '   Start!
            processunzlib.WaitForExit()
            processunzlib.Close()

            ' The unpacked file is opened without truncation, so only the written block changes.
            Dim patchmod As New BinaryWriter(File.Open(Application.StartupPath & "\Temp\unnamed_1967.bin.unzlib", FileMode.Open))
            Dim _kopie As Byte()
            ' This is again 1,569,430 bytes.
            _kopie = New Byte(1569429) {}
            ' Same source offset 466, so kompletniOF needs at least 1,569,896 bytes here too.
            Buffer.BlockCopy(kompletniOF, 466, _kopie, 0, _kopie.Length)
            patchmod.BaseStream.Position = 82
            patchmod.Write(_kopie)
            ' The writer is released before zlibtool reads the file.
            patchmod.Close()

            Dim processzlib As New Process()
            processzlib.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            processzlib.StartInfo.FileName = "zlibtool.exe"
            ' Packing yields unnamed_1967.bin.unzlib.zlib, renamed below.
            processzlib.StartInfo.Arguments = "unnamed_1967.bin.unzlib"
            processzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            processzlib.Start()
            processzlib.WaitForExit()
            processzlib.Close()

            'Delete unnamed_1967.bin
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1967.bin")
            'Delete unnamed_1967.bin.unzlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1967.bin.unzlib")

            'unnamed_1967.bin.unzlib.zlib umbennen zu unnamed_1967.bin
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_1967.bin.unzlib.zlib", "unnamed_1967.bin")

            'unnamed_1967.bin kopieren in dest.Dir
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_1967.Text)
            ' The move goes to the path freed by deleting the picked file on the line before.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_1967.bin", textBoxPfadunnamed_1967.Text)

            ' The message is shown only after every step above completed.
            MessageBox.Show("OF relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub
End Class
