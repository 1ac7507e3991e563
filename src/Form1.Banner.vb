' Writes one banner byte into a team's record inside a zlib-compressed .bin file. Picking a team
' in listBoxTeams2 ticks one of two checkboxes, which decides whether 18 or 4 is subtracted from
' the banner number typed in ComboBoxBannerRelink. Each save button asks for one specific file,
' copies it into the Temp folder under the startup path, and runs zlibtool.exe with -d to
' decompress it. It then writes the byte at a record position set by the team index, runs
' zlibtool.exe again to recompress, and moves the result over the chosen file. The handlers share
' nothing but these controls, which are read at click time, so the team and banner must be chosen
' before a save button is pressed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts the selected team index into one of two fixed sets. Indices in the first set tick
    ''' CheckBoxBannerRelink4, which means subtract 4; indices in the second set tick
    ''' CheckBoxBannerRelink18, which means subtract 18. An index in neither set changes neither
    ''' box, so the previous team's choice stays in effect. Examples are 4, 249, anything above 340,
    ''' and -1 when nothing is selected. Or does not short-circuit, so every comparison is evaluated
    ''' each time; the repeated 69 and 325 in the second set have no extra effect.
    ''' </summary>
    Private Sub listBoxTeams2_selectindexedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listBoxTeams2.SelectedIndexChanged

        ' Example: index 26 is in this set, so the 18 box is cleared and the 4 box follows the
        ' form's Enabled state. This set shares no index with the second set, so at most one of
        ' the two blocks runs for a selection.
        If listBoxTeams2.SelectedIndex = 2 Or listBoxTeams2.SelectedIndex = 3 Or listBoxTeams2.SelectedIndex = 7 Or listBoxTeams2.SelectedIndex = 8 _
        Or listBoxTeams2.SelectedIndex = 10 Or listBoxTeams2.SelectedIndex = 11 Or listBoxTeams2.SelectedIndex = 14 Or listBoxTeams2.SelectedIndex = 20 Or listBoxTeams2.SelectedIndex = 23 _
        Or listBoxTeams2.SelectedIndex = 26 _
        Or listBoxTeams2.SelectedIndex = 27 Or listBoxTeams2.SelectedIndex = 32 Or listBoxTeams2.SelectedIndex = 38 Or listBoxTeams2.SelectedIndex = 46 Or listBoxTeams2.SelectedIndex = 52 _
        Or listBoxTeams2.SelectedIndex = 60 Or listBoxTeams2.SelectedIndex = 66 Or listBoxTeams2.SelectedIndex = 67 Or listBoxTeams2.SelectedIndex = 73 Or listBoxTeams2.SelectedIndex = 77 Or listBoxTeams2.SelectedIndex = 78 _
        Or listBoxTeams2.SelectedIndex = 79 Or listBoxTeams2.SelectedIndex = 81 Or listBoxTeams2.SelectedIndex = 84 Or listBoxTeams2.SelectedIndex = 89 Or listBoxTeams2.SelectedIndex = 90 Or listBoxTeams2.SelectedIndex = 94 _
        Or listBoxTeams2.SelectedIndex = 100 Or listBoxTeams2.SelectedIndex = 102 Or listBoxTeams2.SelectedIndex = 104 Or listBoxTeams2.SelectedIndex = 106 Or listBoxTeams2.SelectedIndex = 115 Or listBoxTeams2.SelectedIndex = 116 _
        Or listBoxTeams2.SelectedIndex = 117 Or listBoxTeams2.SelectedIndex = 118 Or listBoxTeams2.SelectedIndex = 127 Or listBoxTeams2.SelectedIndex = 135 Or listBoxTeams2.SelectedIndex = 145 _
        Or listBoxTeams2.SelectedIndex = 150 Or listBoxTeams2.SelectedIndex = 151 Or listBoxTeams2.SelectedIndex = 152 Or listBoxTeams2.SelectedIndex = 159 Or listBoxTeams2.SelectedIndex = 163 _
        Or listBoxTeams2.SelectedIndex = 167 Or listBoxTeams2.SelectedIndex = 172 Or listBoxTeams2.SelectedIndex = 176 Or listBoxTeams2.SelectedIndex = 177 Or listBoxTeams2.SelectedIndex = 179 _
        Or listBoxTeams2.SelectedIndex = 180 Or listBoxTeams2.SelectedIndex = 191 Or listBoxTeams2.SelectedIndex = 197 Or listBoxTeams2.SelectedIndex = 198 Or listBoxTeams2.SelectedIndex = 208 _
        Or listBoxTeams2.SelectedIndex = 215 Or listBoxTeams2.SelectedIndex = 227 Or listBoxTeams2.SelectedIndex = 234 Or listBoxTeams2.SelectedIndex = 236 Or listBoxTeams2.SelectedIndex = 284 _
        Or listBoxTeams2.SelectedIndex = 286 Or listBoxTeams2.SelectedIndex = 290 Or listBoxTeams2.SelectedIndex = 291 Or listBoxTeams2.SelectedIndex = 294 Or listBoxTeams2.SelectedIndex = 296 _
        Or listBoxTeams2.SelectedIndex = 297 _
        Then

            ' Clearing the other box keeps the two options exclusive after a selection, so the
            ' save handlers write the byte only once.
            CheckBoxBannerRelink18.Checked = False
            ' Me.Enabled is True while the form accepts input, so in practice this ticks the box;
            ' on a disabled form it would be cleared instead.
            CheckBoxBannerRelink4.Checked = Me.Enabled
        End If

        ' Example: index 0 or index 340 lands here and selects the 18 offset.
        If listBoxTeams2.SelectedIndex = 0 Or listBoxTeams2.SelectedIndex = 1 Or listBoxTeams2.SelectedIndex = 5 Or listBoxTeams2.SelectedIndex = 6 Or listBoxTeams2.SelectedIndex = 9 _
        Or listBoxTeams2.SelectedIndex = 12 Or listBoxTeams2.SelectedIndex = 13 Or listBoxTeams2.SelectedIndex = 15 Or listBoxTeams2.SelectedIndex = 16 Or listBoxTeams2.SelectedIndex = 17 _
        Or listBoxTeams2.SelectedIndex = 18 Or listBoxTeams2.SelectedIndex = 19 Or listBoxTeams2.SelectedIndex = 21 Or listBoxTeams2.SelectedIndex = 22 Or listBoxTeams2.SelectedIndex = 24 _
        Or listBoxTeams2.SelectedIndex = 25 Or listBoxTeams2.SelectedIndex = 28 Or listBoxTeams2.SelectedIndex = 29 Or listBoxTeams2.SelectedIndex = 30 Or listBoxTeams2.SelectedIndex = 31 _
        Or listBoxTeams2.SelectedIndex = 33 Or listBoxTeams2.SelectedIndex = 34 Or listBoxTeams2.SelectedIndex = 35 Or listBoxTeams2.SelectedIndex = 36 Or listBoxTeams2.SelectedIndex = 37 _
        Or listBoxTeams2.SelectedIndex = 39 Or listBoxTeams2.SelectedIndex = 40 Or listBoxTeams2.SelectedIndex = 41 Or listBoxTeams2.SelectedIndex = 42 Or listBoxTeams2.SelectedIndex = 43 _
        Or listBoxTeams2.SelectedIndex = 44 Or listBoxTeams2.SelectedIndex = 45 Or listBoxTeams2.SelectedIndex = 47 Or listBoxTeams2.SelectedIndex = 48 Or listBoxTeams2.SelectedIndex = 49 _
        Or listBoxTeams2.SelectedIndex = 50 Or listBoxTeams2.SelectedIndex = 51 Or listBoxTeams2.SelectedIndex = 53 Or listBoxTeams2.SelectedIndex = 54 Or listBoxTeams2.SelectedIndex = 55 _
        Or listBoxTeams2.SelectedIndex = 56 Or listBoxTeams2.SelectedIndex = 57 Or listBoxTeams2.SelectedIndex = 58 Or listBoxTeams2.SelectedIndex = 59 Or listBoxTeams2.SelectedIndex = 61 _
        Or listBoxTeams2.SelectedIndex = 62 Or listBoxTeams2.SelectedIndex = 63 Or listBoxTeams2.SelectedIndex = 64 Or listBoxTeams2.SelectedIndex = 65 Or listBoxTeams2.SelectedIndex = 68 _
        Or listBoxTeams2.SelectedIndex = 69 Or listBoxTeams2.SelectedIndex = 69 Or listBoxTeams2.SelectedIndex = 70 Or listBoxTeams2.SelectedIndex = 71 Or listBoxTeams2.SelectedIndex = 72 _
        Or listBoxTeams2.SelectedIndex = 74 Or listBoxTeams2.SelectedIndex = 75 Or listBoxTeams2.SelectedIndex = 76 Or listBoxTeams2.SelectedIndex = 80 Or listBoxTeams2.SelectedIndex = 82 _
        Or listBoxTeams2.SelectedIndex = 83 Or listBoxTeams2.SelectedIndex = 85 Or listBoxTeams2.SelectedIndex = 86 Or listBoxTeams2.SelectedIndex = 87 Or listBoxTeams2.SelectedIndex = 88 _
        Or listBoxTeams2.SelectedIndex = 91 Or listBoxTeams2.SelectedIndex = 92 Or listBoxTeams2.SelectedIndex = 93 Or listBoxTeams2.SelectedIndex = 95 Or listBoxTeams2.SelectedIndex = 96 _
        Or listBoxTeams2.SelectedIndex = 97 Or listBoxTeams2.SelectedIndex = 98 Or listBoxTeams2.SelectedIndex = 99 Or listBoxTeams2.SelectedIndex = 101 Or listBoxTeams2.SelectedIndex = 103 _
        Or listBoxTeams2.SelectedIndex = 105 Or listBoxTeams2.SelectedIndex = 107 Or listBoxTeams2.SelectedIndex = 108 Or listBoxTeams2.SelectedIndex = 109 Or listBoxTeams2.SelectedIndex = 110 _
        Or listBoxTeams2.SelectedIndex = 111 Or listBoxTeams2.SelectedIndex = 112 Or listBoxTeams2.SelectedIndex = 113 Or listBoxTeams2.SelectedIndex = 114 Or listBoxTeams2.SelectedIndex = 119 _
        Or listBoxTeams2.SelectedIndex = 120 Or listBoxTeams2.SelectedIndex = 121 Or listBoxTeams2.SelectedIndex = 122 Or listBoxTeams2.SelectedIndex = 123 Or listBoxTeams2.SelectedIndex = 124 _
        Or listBoxTeams2.SelectedIndex = 125 Or listBoxTeams2.SelectedIndex = 126 Or listBoxTeams2.SelectedIndex = 128 Or listBoxTeams2.SelectedIndex = 129 Or listBoxTeams2.SelectedIndex = 130 _
        Or listBoxTeams2.SelectedIndex = 131 Or listBoxTeams2.SelectedIndex = 132 Or listBoxTeams2.SelectedIndex = 133 Or listBoxTeams2.SelectedIndex = 134 Or listBoxTeams2.SelectedIndex = 136 _
        Or listBoxTeams2.SelectedIndex = 137 Or listBoxTeams2.SelectedIndex = 138 Or listBoxTeams2.SelectedIndex = 139 Or listBoxTeams2.SelectedIndex = 140 Or listBoxTeams2.SelectedIndex = 141 _
        Or listBoxTeams2.SelectedIndex = 142 Or listBoxTeams2.SelectedIndex = 143 Or listBoxTeams2.SelectedIndex = 144 Or listBoxTeams2.SelectedIndex = 146 Or listBoxTeams2.SelectedIndex = 147 _
        Or listBoxTeams2.SelectedIndex = 148 Or listBoxTeams2.SelectedIndex = 149 Or listBoxTeams2.SelectedIndex = 153 Or listBoxTeams2.SelectedIndex = 154 Or listBoxTeams2.SelectedIndex = 155 _
        Or listBoxTeams2.SelectedIndex = 156 Or listBoxTeams2.SelectedIndex = 157 Or listBoxTeams2.SelectedIndex = 158 Or listBoxTeams2.SelectedIndex = 160 Or listBoxTeams2.SelectedIndex = 161 _
        Or listBoxTeams2.SelectedIndex = 162 Or listBoxTeams2.SelectedIndex = 164 Or listBoxTeams2.SelectedIndex = 165 Or listBoxTeams2.SelectedIndex = 166 Or listBoxTeams2.SelectedIndex = 168 _
        Or listBoxTeams2.SelectedIndex = 169 Or listBoxTeams2.SelectedIndex = 170 Or listBoxTeams2.SelectedIndex = 171 Or listBoxTeams2.SelectedIndex = 173 Or listBoxTeams2.SelectedIndex = 174 _
        Or listBoxTeams2.SelectedIndex = 175 Or listBoxTeams2.SelectedIndex = 178 Or listBoxTeams2.SelectedIndex = 181 Or listBoxTeams2.SelectedIndex = 182 Or listBoxTeams2.SelectedIndex = 183 _
        Or listBoxTeams2.SelectedIndex = 184 Or listBoxTeams2.SelectedIndex = 185 Or listBoxTeams2.SelectedIndex = 186 Or listBoxTeams2.SelectedIndex = 187 Or listBoxTeams2.SelectedIndex = 188 _
        Or listBoxTeams2.SelectedIndex = 189 Or listBoxTeams2.SelectedIndex = 190 Or listBoxTeams2.SelectedIndex = 192 Or listBoxTeams2.SelectedIndex = 193 Or listBoxTeams2.SelectedIndex = 194 _
        Or listBoxTeams2.SelectedIndex = 195 Or listBoxTeams2.SelectedIndex = 196 Or listBoxTeams2.SelectedIndex = 199 Or listBoxTeams2.SelectedIndex = 200 Or listBoxTeams2.SelectedIndex = 201 _
        Or listBoxTeams2.SelectedIndex = 202 Or listBoxTeams2.SelectedIndex = 203 Or listBoxTeams2.SelectedIndex = 204 Or listBoxTeams2.SelectedIndex = 205 Or listBoxTeams2.SelectedIndex = 206 _
        Or listBoxTeams2.SelectedIndex = 207 Or listBoxTeams2.SelectedIndex = 209 Or listBoxTeams2.SelectedIndex = 210 Or listBoxTeams2.SelectedIndex = 211 Or listBoxTeams2.SelectedIndex = 212 _
        Or listBoxTeams2.SelectedIndex = 213 Or listBoxTeams2.SelectedIndex = 214 Or listBoxTeams2.SelectedIndex = 216 Or listBoxTeams2.SelectedIndex = 217 Or listBoxTeams2.SelectedIndex = 218 _
        Or listBoxTeams2.SelectedIndex = 219 Or listBoxTeams2.SelectedIndex = 220 Or listBoxTeams2.SelectedIndex = 221 Or listBoxTeams2.SelectedIndex = 222 Or listBoxTeams2.SelectedIndex = 223 _
        Or listBoxTeams2.SelectedIndex = 224 Or listBoxTeams2.SelectedIndex = 225 Or listBoxTeams2.SelectedIndex = 226 Or listBoxTeams2.SelectedIndex = 228 Or listBoxTeams2.SelectedIndex = 229 _
        Or listBoxTeams2.SelectedIndex = 230 Or listBoxTeams2.SelectedIndex = 231 Or listBoxTeams2.SelectedIndex = 232 Or listBoxTeams2.SelectedIndex = 233 Or listBoxTeams2.SelectedIndex = 235 _
        Or listBoxTeams2.SelectedIndex = 237 Or listBoxTeams2.SelectedIndex = 238 Or listBoxTeams2.SelectedIndex = 239 Or listBoxTeams2.SelectedIndex = 240 Or listBoxTeams2.SelectedIndex = 241 _
        Or listBoxTeams2.SelectedIndex = 242 Or listBoxTeams2.SelectedIndex = 243 Or listBoxTeams2.SelectedIndex = 244 Or listBoxTeams2.SelectedIndex = 245 Or listBoxTeams2.SelectedIndex = 246 _
        Or listBoxTeams2.SelectedIndex = 247 Or listBoxTeams2.SelectedIndex = 248 Or listBoxTeams2.SelectedIndex = 250 Or listBoxTeams2.SelectedIndex = 251 Or listBoxTeams2.SelectedIndex = 252 _
        Or listBoxTeams2.SelectedIndex = 253 Or listBoxTeams2.SelectedIndex = 254 Or listBoxTeams2.SelectedIndex = 255 Or listBoxTeams2.SelectedIndex = 256 Or listBoxTeams2.SelectedIndex = 257 _
        Or listBoxTeams2.SelectedIndex = 258 Or listBoxTeams2.SelectedIndex = 259 Or listBoxTeams2.SelectedIndex = 260 Or listBoxTeams2.SelectedIndex = 261 Or listBoxTeams2.SelectedIndex = 262 _
        Or listBoxTeams2.SelectedIndex = 263 Or listBoxTeams2.SelectedIndex = 264 Or listBoxTeams2.SelectedIndex = 265 Or listBoxTeams2.SelectedIndex = 266 Or listBoxTeams2.SelectedIndex = 267 _
        Or listBoxTeams2.SelectedIndex = 268 Or listBoxTeams2.SelectedIndex = 269 Or listBoxTeams2.SelectedIndex = 270 Or listBoxTeams2.SelectedIndex = 271 Or listBoxTeams2.SelectedIndex = 272 _
        Or listBoxTeams2.SelectedIndex = 273 Or listBoxTeams2.SelectedIndex = 274 Or listBoxTeams2.SelectedIndex = 275 Or listBoxTeams2.SelectedIndex = 276 Or listBoxTeams2.SelectedIndex = 277 _
        Or listBoxTeams2.SelectedIndex = 278 Or listBoxTeams2.SelectedIndex = 279 Or listBoxTeams2.SelectedIndex = 280 Or listBoxTeams2.SelectedIndex = 281 Or listBoxTeams2.SelectedIndex = 282 _
        Or listBoxTeams2.SelectedIndex = 283 Or listBoxTeams2.SelectedIndex = 285 Or listBoxTeams2.SelectedIndex = 287 Or listBoxTeams2.SelectedIndex = 288 Or listBoxTeams2.SelectedIndex = 289 _
        Or listBoxTeams2.SelectedIndex = 292 Or listBoxTeams2.SelectedIndex = 293 Or listBoxTeams2.SelectedIndex = 295 Or listBoxTeams2.SelectedIndex = 298 Or listBoxTeams2.SelectedIndex = 299 _
        Or listBoxTeams2.SelectedIndex = 300 Or listBoxTeams2.SelectedIndex = 301 Or listBoxTeams2.SelectedIndex = 302 Or listBoxTeams2.SelectedIndex = 303 Or listBoxTeams2.SelectedIndex = 304 _
        Or listBoxTeams2.SelectedIndex = 305 Or listBoxTeams2.SelectedIndex = 306 Or listBoxTeams2.SelectedIndex = 307 Or listBoxTeams2.SelectedIndex = 308 Or listBoxTeams2.SelectedIndex = 309 _
        Or listBoxTeams2.SelectedIndex = 310 Or listBoxTeams2.SelectedIndex = 311 Or listBoxTeams2.SelectedIndex = 312 Or listBoxTeams2.SelectedIndex = 313 Or listBoxTeams2.SelectedIndex = 314 _
        Or listBoxTeams2.SelectedIndex = 315 Or listBoxTeams2.SelectedIndex = 316 Or listBoxTeams2.SelectedIndex = 317 Or listBoxTeams2.SelectedIndex = 318 Or listBoxTeams2.SelectedIndex = 319 _
        Or listBoxTeams2.SelectedIndex = 320 Or listBoxTeams2.SelectedIndex = 321 Or listBoxTeams2.SelectedIndex = 322 Or listBoxTeams2.SelectedIndex = 323 Or listBoxTeams2.SelectedIndex = 324 _
        Or listBoxTeams2.SelectedIndex = 325 Or listBoxTeams2.SelectedIndex = 325 Or listBoxTeams2.SelectedIndex = 326 Or listBoxTeams2.SelectedIndex = 327 Or listBoxTeams2.SelectedIndex = 328 _
        Or listBoxTeams2.SelectedIndex = 329 Or listBoxTeams2.SelectedIndex = 330 Or listBoxTeams2.SelectedIndex = 331 Or listBoxTeams2.SelectedIndex = 332 Or listBoxTeams2.SelectedIndex = 333 _
        Or listBoxTeams2.SelectedIndex = 334 Or listBoxTeams2.SelectedIndex = 335 Or listBoxTeams2.SelectedIndex = 336 Or listBoxTeams2.SelectedIndex = 337 Or listBoxTeams2.SelectedIndex = 338 _
        Or listBoxTeams2.SelectedIndex = 339 Or listBoxTeams2.SelectedIndex = 340 _
        Then
            ' Mirrors the first block: the 18 offset is switched on and the 4 offset off.
            CheckBoxBannerRelink18.Checked = Me.Enabled
            CheckBoxBannerRelink4.Checked = False
        End If

    End Sub

    Private Sub listBoxBannerSlot_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Patches one byte of unnamed_11.bin in place by working on a temp copy. None of the file or
    ''' conversion steps catches exceptions, so a failure part-way stops the handler and can leave
    ''' files in Temp. The next run clears those before copying.
    ''' </summary>
    Private Sub ButtonSaveBanner_11_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaveBanner_11.Click
        Dim dialog As New OpenFileDialog
        Dim DateiPfad As String
        ' aa and bb hold the banner number read from the combo box; as Byte they can only hold 0
        ' to 255.
        Dim aa As Byte
        Dim bb As Byte

        ' ib is the team index used to locate the record being patched.
        Dim ib As Integer

        ' The filter matches only a file named exactly unnamed_11.bin, so the dialog offers no
        ' other file.
        dialog.Filter = "Bin-File (unnamed_11.bin)|unnamed_11.bin"
        dialog.FileName = "unnamed_11.bin"

        dialog.Title = "Datei Öffnen"

        ' Cancelling leaves the handler here, before anything on disk is touched.
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then 'wenn der anwender eine datei wählt

            DateiPfad = dialog.FileName 'ermittelt dateipfad 

            ' The text box holds both the copy source and the final destination, so the later
            ' steps read this same path back from it.
            textBoxPfadunnamed_11.Text = DateiPfad 'zeigt dateipfad in textbox 

        Else

            Exit Sub

        End If


        ' CopyFile below does not overwrite, so a leftover temp copy from an earlier run must go
        ' first. The leftover .unzlib is removed only when the .bin leftover also exists.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_11.bin") Then  'kopiermaschine
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin")
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib") Then  'kopiermaschine
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_11.bin.unzlib")

            End If
        End If


        ' Working on a copy leaves the user's file unchanged until the final move.
        My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_11.Text, Application.StartupPath & "/Temp/unnamed_11.bin")

        ' zlibtool.exe with -d decompresses the temp copy. The writes below open its output,
        ' unnamed_11.bin.unzlib, with FileMode.Open, so this step must finish first.
        Dim newp As New Process()
        newp.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
        newp.StartInfo.FileName = "zlibtool.exe"
        newp.StartInfo.Arguments = "unnamed_11.bin -d"
        newp.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        newp.Start()
        ' WaitForExit blocks the UI thread until the tool ends, so the output file is complete
        ' before it is opened.
        newp.WaitForExit()
        newp.Close()

        'Zur Zähler Hilfe

        If CheckBoxBannerRelink18.Checked = True Then

            ' FileMode.Open requires the decompressed file to exist; if the tool produced nothing,
            ' File.Open throws and the original file is left in place.
            Dim Schreibfunktion As New IO.BinaryWriter(IO.File.Open(Application.StartupPath & "/temp/unnamed_11.bin.unzlib", IO.FileMode.Open))
            Try
                ' Start and end are the same index, so the body runs exactly once, even when the
                ' index is -1.
                For ib = listBoxTeams2.SelectedIndex To listBoxTeams2.SelectedIndex
                    ' Each team has a 12-byte record starting at 394288. For team index 2 the
                    ' position is 394288 + 2 * 12 = 394312; an index of -1 gives 394276.
                    Schreibfunktion.BaseStream.Position = (394288 + ib * 12)

                    ' The text is converted implicitly to Byte, so non-numeric text throws
                    ' InvalidCastException and values above 255 throw OverflowException. Byte
                    ' minus 18 yields an Integer, so any number below 18 goes negative and the
                    ' CByte on the next line throws OverflowException.
                    aa = ComboBoxBannerRelink.Text
                    ' One byte is written at the record start. For example, banner 25 is written as 07.
                    Schreibfunktion.Write(CByte(aa - 18))

                Next
            Finally
                ' Closing in Finally releases the file even when a write throws, so no handle is
                ' left open on it.
                Schreibfunktion.Close()
            End Try
        End If

        ' This check does not depend on the block above; if both boxes are ticked, the same byte
        ' is written twice and the value from this block remains.
        If CheckBoxBannerRelink4.Checked = True Then
            Dim Schreibfunktion As New IO.BinaryWriter(IO.File.Open(Application.StartupPath & "/temp/unnamed_11.bin.unzlib", IO.FileMode.Open))
            Try
                For ib = listBoxTeams2.SelectedIndex To listBoxTeams2.SelectedIndex
                    ' This is the same record position as in the 18 branch; only the value written
                    ' differs.
                    Schreibfunktion.BaseStream.Position = (394288 + ib * 12)

                    ' Here any number from 0 to 3 makes the subtraction negative, and CByte throws
                    ' OverflowException.
                    bb = ComboBoxBannerRelink.Text
                    ' The offset is 4 here instead of 18. For example, banner 25 is written as 15.
                    Schreibfunktion.Write(CByte(bb - 4))

                Next
            Finally
                Schreibfunktion.Close()
            End Try
        End If

        ' Running zlibtool.exe without -d compresses the patched file. The rename below expects
        ' its output at unnamed_11.bin.unzlib.zlib.
        Dim newZip As New Process()
        newZip.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
        newZip.StartInfo.FileName = "zlibtool.exe"
        newZip.StartInfo.Arguments = "unnamed_11.bin.unzlib"
        newZip.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        newZip.Start()
        ' The compressed output must be fully written before the deletes and the rename below run.
        newZip.WaitForExit()
        newZip.Close()

        ' The temp copy must be gone before the rename below gives the compressed output the same
        ' name.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_11.bin")


        ' The decompressed working file is not needed once the compressed output exists.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_11.bin.unzlib")

        ' RenameFile takes only a new name, so the file stays in Temp as unnamed_11.bin.
        My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_11.bin.unzlib.zlib", "unnamed_11.bin")

        ' MoveFile below does not overwrite, so the user's original is deleted first. From here
        ' until the move ends, the only copy is the one in Temp.
        My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_11.Text)

        ' Places the patched, recompressed file at the exact path the user picked.
        My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_11.bin", textBoxPfadunnamed_11.Text)
        MessageBox.Show("Banner´s relinked !!", "Done...", MessageBoxButtons.OK)


    End Sub

    ''' <summary>
    ''' Runs the same steps as the unnamed_11.bin handler, but on unnamed_1973.bin, with
    ''' textBoxPfadunnamed_1973 as source and destination. It reads the same team list, checkboxes
    ''' and combo box, so one team selection drives both save buttons.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaveBanner_1973.Click
        Dim dialog As New OpenFileDialog
        Dim DateiPfad As String
        Dim aa As Byte
        Dim bb As Byte

        Dim ib As Integer

        ' Only a file named exactly unnamed_1973.bin can be picked.
        dialog.Filter = "Bin-File (unnamed_1973.bin)|unnamed_1973.bin"
        dialog.FileName = "unnamed_1973.bin"

        dialog.Title = "Datei Öffnen"

        ' Cancelling exits before any copy or write.
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then 'wenn der anwender eine datei wählt

            DateiPfad = dialog.FileName 'ermittelt dateipfad 

            textBoxPfadunnamed_1973.Text = DateiPfad 'zeigt dateipfad in textbox 

        Else

            Exit Sub

        End If


        ' Stale temp files from an earlier run are removed so that CopyFile, which does not
        ' overwrite, can succeed.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1973.bin") Then  'kopiermaschine
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1973.bin")
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1973.bin.unzlib") Then  'kopiermaschine
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1973.bin.unzlib")

            End If
        End If


        ' The user's file stays untouched while the copy in Temp is edited.
        My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_1973.Text, Application.StartupPath & "/Temp/unnamed_1973.bin")

        Dim newp As New Process()
        newp.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
        newp.StartInfo.FileName = "zlibtool.exe"
        ' The -d switch decompresses; its output, unnamed_1973.bin.unzlib, is what the writes
        ' below open.
        newp.StartInfo.Arguments = "unnamed_1973.bin -d"
        newp.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        newp.Start()
        ' Blocking here keeps the writes from opening a file the tool is still producing.
        newp.WaitForExit()
        newp.Close()

        'Zur Zähler Hilfe

        If CheckBoxBannerRelink18.Checked = True Then

            ' The decompressed file must exist, or File.Open throws before any byte is written.
            Dim Schreibfunktion As New IO.BinaryWriter(IO.File.Open(Application.StartupPath & "/temp/unnamed_1973.bin.unzlib", IO.FileMode.Open))
            Try
                For ib = listBoxTeams2.SelectedIndex To listBoxTeams2.SelectedIndex
                    ' This uses the same record layout as the other handler: team index 5 gives
                    ' 394288 + 60 = 394348.
                    Schreibfunktion.BaseStream.Position = (394288 + ib * 12)

                    ' Text that is not a number from 18 to 255 makes either this conversion or the
                    ' CByte below throw.
                    aa = ComboBoxBannerRelink.Text
                    ' This writes a single byte. For example, banner 20 is written as 02.
                    Schreibfunktion.Write(CByte(aa - 18))

                Next
            Finally
                ' Releases the file so the compress step can open it.
                Schreibfunktion.Close()
            End Try
        End If

        ' If both boxes are ticked, this write comes second and its value is the one kept.
        If CheckBoxBannerRelink4.Checked = True Then
            Dim Schreibfunktion As New IO.BinaryWriter(IO.File.Open(Application.StartupPath & "/temp/unnamed_1973.bin.unzlib", IO.FileMode.Open))
            Try
                For ib = listBoxTeams2.SelectedIndex To listBoxTeams2.SelectedIndex
                    Schreibfunktion.BaseStream.Position = (394288 + ib * 12)

                    ' Numbers from 0 to 3 give a negative result, which CByte rejects with
                    ' OverflowException.
                    bb = ComboBoxBannerRelink.Text
                    ' For example, banner 10 is written as 06.
                    Schreibfunktion.Write(CByte(bb - 4))

                Next
            Finally
                Schreibfunktion.Close()
            End Try
        End If

        Dim newZip As New Process()
        newZip.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
        newZip.StartInfo.FileName = "zlibtool.exe"
        ' Without -d the tool compresses; its output is named unnamed_1973.bin.unzlib.zlib, which
        ' the rename below relies on.
        newZip.StartInfo.Arguments = "unnamed_1973.bin.unzlib"
        newZip.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        newZip.Start()
        newZip.WaitForExit()
        newZip.Close()

        ' Frees the name unnamed_1973.bin in Temp for the rename.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1973.bin")


        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1973.bin.unzlib")

        ' Only the file name changes; the file stays in Temp.
        My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_1973.bin.unzlib.zlib", "unnamed_1973.bin")

        ' MoveFile does not overwrite, so the destination must be empty first.
        My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_1973.Text)

        ' Replaces the user's file with the patched one; the message box then confirms completion.
        My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_1973.bin", textBoxPfadunnamed_1973.Text)
        MessageBox.Show("Banner´s relinked !!", "Done...", MessageBoxButtons.OK)

    End Sub

End Class
