' Handles the main form's home-stadium pickers, menu items and team-rename button, and declares a
' player record. Two chains of If tests translate between the stadium number list and the
' bracketed stadium-name combo box. Picking a number sets the combo text, and a matching combo
' selection writes that number back as text into TextBoxHomeStadium, so both handlers must hold
' the same 22 name strings. Menu items show dialog forms modally, end the application, or open web
' pages through OpenInShell, which chooses the opener by platform. ListOfPlayers only holds fields
' and has no behaviour.
Imports System.Convert
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports PES2008Lib.PS2FileArchive
Imports PES2010Lib.PS2FileArchive



Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change in the number list. All 22 tests are evaluated on each call,
    ''' even after one matches. At most one can match because the numbers are distinct. If the combo
    ''' box holds an item with the assigned text, setting its Text selects that item, which raises
    ''' comboBoxHomeStadium_SelectedIndexChanged and so also updates TextBoxHomeStadium.
    ''' </summary>
    Private Sub listBoxHomeStadium_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxHomeStadium.SelectedIndexChanged
        ' The item text is converted to a number for each comparison, so every list item must be
        ' numeric text or the conversion throws. Numbers outside 1 to 22 leave the combo box as it
        ' was. The number in brackets is not the home-stadium number: for example, 1 maps to "(21)
        ' SAN SIRO" and 9 to "(1)  KONAMI STADIUM". The texts are the ones the combo box handler
        ' below matches, spacing included.
        If listBoxHomeStadium.Text = 1 Then
            comboBoxHomeStadium.Text = "(21) SAN SIRO"
        End If
        If listBoxHomeStadium.Text = 2 Then
            comboBoxHomeStadium.Text = "(5)  CAMP NOU"
        End If
        If listBoxHomeStadium.Text = 3 Then
            comboBoxHomeStadium.Text = "(10) AMSTERDAM ARENA"
        End If
        If listBoxHomeStadium.Text = 4 Then
            comboBoxHomeStadium.Text = "(14) STADE LOUIS II"
        End If
        If listBoxHomeStadium.Text = 5 Then
            comboBoxHomeStadium.Text = "(3)  OLD TRAFFORD"
        End If
        If listBoxHomeStadium.Text = 6 Then
            comboBoxHomeStadium.Text = "(19) VILLE MARIE STADIUM"
        End If
        If listBoxHomeStadium.Text = 7 Then
            comboBoxHomeStadium.Text = "(16) BRISTOL MARY STADIUM"
        End If
        If listBoxHomeStadium.Text = 8 Then
            comboBoxHomeStadium.Text = "(18) MOHAMED LEWIS STADIUM"
        End If
        If listBoxHomeStadium.Text = 9 Then
            comboBoxHomeStadium.Text = "(1)  KONAMI STADIUM"
        End If
        If listBoxHomeStadium.Text = 10 Then
            comboBoxHomeStadium.Text = "(22) STADIO OLIMPICO"
        End If
        If listBoxHomeStadium.Text = 11 Then
            comboBoxHomeStadium.Text = "(2)  ANFIELD"
        End If
        If listBoxHomeStadium.Text = 12 Then
            comboBoxHomeStadium.Text = "(6)  SANTIAGO BERNABEU"
        End If
        If listBoxHomeStadium.Text = 13 Then
            comboBoxHomeStadium.Text = "(11) EL MONUMENTAL"
        End If
        If listBoxHomeStadium.Text = 14 Then
            ' The name is built with the character ChrW(&H81) between ESTA and DIO. The combo
            ' handler uses the same three-part string, so a change here must be made there too, or
            ' that handler no longer matches this text.
            comboBoxHomeStadium.Text = "(9)  ESTA" & ChrW(&H81) & "DIO DA LUZ"
        End If
        If listBoxHomeStadium.Text = 15 Then
            comboBoxHomeStadium.Text = "(7)  ESTA" & ChrW(&H81) & "DIO DO DRAGAO"
        End If
        If listBoxHomeStadium.Text = 16 Then
            comboBoxHomeStadium.Text = "(8)  ESTA" & ChrW(&H81) & "DIO JOSE ALVALADE"
        End If
        If listBoxHomeStadium.Text = 17 Then
            comboBoxHomeStadium.Text = "(13) STADE DE FRANCE"
        End If
        If listBoxHomeStadium.Text = 18 Then
            comboBoxHomeStadium.Text = "(4)  WEMBLEY STADIUM"
        End If
        If listBoxHomeStadium.Text = 19 Then
            comboBoxHomeStadium.Text = "(12) SAITAMA STADIUM 2002"
        End If
        If listBoxHomeStadium.Text = 20 Then
            comboBoxHomeStadium.Text = "(17) ESTADIO DE PALENQUE"
        End If
        If listBoxHomeStadium.Text = 21 Then
            comboBoxHomeStadium.Text = "(15) ESTADIO AMAZONAS"
        End If
        If listBoxHomeStadium.Text = 22 Then
            comboBoxHomeStadium.Text = "(20) GIUSEPPE MEAZZA"
        End If
    End Sub

    ''' <summary>
    ''' Does the inverse of the list handler: the selected bracketed name becomes its list number as
    ''' text. For example, "(2)  ANFIELD" gives "11" and "(21) SAN SIRO" gives "1". Text that
    ''' matches none of the 22 strings, including a name typed by hand with other spacing, leaves
    ''' TextBoxHomeStadium holding its previous value. Only TextBoxHomeStadium is written;
    ''' listBoxHomeStadium is left as it is.
    ''' </summary>
    Private Sub comboBoxHomeStadium_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxHomeStadium.SelectedIndexChanged

        If comboBoxHomeStadium.Text = "(21) SAN SIRO" Then
            TextBoxHomeStadium.Text = "1"
        End If
        If comboBoxHomeStadium.Text = "(5)  CAMP NOU" Then
            TextBoxHomeStadium.Text = "2"
        End If
        If comboBoxHomeStadium.Text = "(10) AMSTERDAM ARENA" Then
            TextBoxHomeStadium.Text = "3"
        End If
        If comboBoxHomeStadium.Text = "(14) STADE LOUIS II" Then
            TextBoxHomeStadium.Text = "4"
        End If
        If comboBoxHomeStadium.Text = "(3)  OLD TRAFFORD" Then
            TextBoxHomeStadium.Text = "5"
        End If
        If comboBoxHomeStadium.Text = "(19) VILLE MARIE STADIUM" Then
            TextBoxHomeStadium.Text = "6"
        End If
        If comboBoxHomeStadium.Text = "(16) BRISTOL MARY STADIUM" Then
            TextBoxHomeStadium.Text = "7"
        End If
        If comboBoxHomeStadium.Text = "(18) MOHAMED LEWIS STADIUM" Then
            TextBoxHomeStadium.Text = "8"
        End If
        If comboBoxHomeStadium.Text = "(1)  KONAMI STADIUM" Then
            TextBoxHomeStadium.Text = "9"
        End If
        If comboBoxHomeStadium.Text = "(22) STADIO OLIMPICO" Then
            TextBoxHomeStadium.Text = "10"
        End If
        If comboBoxHomeStadium.Text = "(2)  ANFIELD" Then
            TextBoxHomeStadium.Text = "11"
        End If
        If comboBoxHomeStadium.Text = "(6)  SANTIAGO BERNABEU" Then
            TextBoxHomeStadium.Text = "12"
        End If
        If comboBoxHomeStadium.Text = "(11) EL MONUMENTAL" Then
            TextBoxHomeStadium.Text = "13"
        End If
        ' These three entries need the ChrW(&H81) character at that spot, and a name written with
        ' any other character there matches none of the tests.
        If comboBoxHomeStadium.Text = "(9)  ESTA" & ChrW(&H81) & "DIO DA LUZ" Then
            TextBoxHomeStadium.Text = "14"
        End If
        If comboBoxHomeStadium.Text = "(7)  ESTA" & ChrW(&H81) & "DIO DO DRAGAO" Then
            TextBoxHomeStadium.Text = "15"
        End If
        If comboBoxHomeStadium.Text = "(8)  ESTA" & ChrW(&H81) & "DIO JOSE ALVALADE" Then
            TextBoxHomeStadium.Text = "16"
        End If
        If comboBoxHomeStadium.Text = "(13) STADE DE FRANCE" Then
            TextBoxHomeStadium.Text = "17"
        End If
        If comboBoxHomeStadium.Text = "(4)  WEMBLEY STADIUM" Then
            TextBoxHomeStadium.Text = "18"
        End If
        If comboBoxHomeStadium.Text = "(12) SAITAMA STADIUM 2002" Then
            TextBoxHomeStadium.Text = "19"
        End If
        If comboBoxHomeStadium.Text = "(17) ESTADIO DE PALENQUE" Then
            TextBoxHomeStadium.Text = "20"
        End If
        If comboBoxHomeStadium.Text = "(15) ESTADIO AMAZONAS" Then
            TextBoxHomeStadium.Text = "21"
        End If
        If comboBoxHomeStadium.Text = "(20) GIUSEPPE MEAZZA" Then
            TextBoxHomeStadium.Text = "22"
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog shows BannerDeutsch modally and blocks this handler, and input to this form,
    ''' until that dialog is closed.
    ''' </summary>
    Private Sub GermanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GermanToolStripMenuItem.Click
        BannerDeutsch.ShowDialog()

    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        ' Uses the same modal pattern as the German item, with BannerEnglish.
        BannerEnglish.ShowDialog()

    End Sub

    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        ' Opens updater modally, and control returns here only after it closes.
        updater.ShowDialog()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Application.Exit closes all open forms and ends the message loops, rather than closing
        ' only this form.
        Application.Exit()
    End Sub


    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, so the guard skips the write then. Otherwise
    ''' the new text replaces the item at the same index, and the order of the other entries is
    ''' kept.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items(ListBox1.SelectedIndex) = (textBoxTeamsRename.Text)
        End If
    End Sub

    ''' <summary>
    ''' Hands a document or web address to the desktop's opener. Mono's shell execute finds
    ''' xdg-open but never starts it, so there the opener is started by name.
    ''' </summary>
    Private Function OpenInShell(ByVal target As String) As System.Diagnostics.Process
        ' On Unix the target is wrapped in double quotes, so an address or path containing spaces
        ' reaches xdg-open as one argument.
        If Environment.OSVersion.Platform = PlatformID.Unix Then Return Process.Start("xdg-open", """" & target & """")
        ' Elsewhere the target goes straight to Process.Start, which lets the shell choose the
        ' program associated with the address or file. The returned Process may be Nothing when no
        ' new process was started, so callers must not assume one.
        Return Process.Start(target)
    End Function

    ''' <summary>
    ''' Goes through OpenInShell so the same handler works on Unix desktops and on Windows, and the
    ''' call returns without waiting for the browser.
    ''' </summary>
    Private Sub PesonlinedeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesonlinedeToolStripMenuItem.Click
        Dim vModdingWay As System.Diagnostics.Process
        vModdingWay = OpenInShell("http://www.pes-online.de")
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the item above, with a different site.
    ''' </summary>
    Private Sub ModdingwaycomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModdingwaycomToolStripMenuItem.Click
        Dim vModdingWay As System.Diagnostics.Process
        vModdingWay = OpenInShell("http://www.moddingway.com")
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the items above, with a different site.
    ''' </summary>
    Private Sub PesconernetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PesconernetToolStripMenuItem.Click
        Dim vModdingWay As System.Diagnostics.Process
        vModdingWay = OpenInShell("http://pescorner.net")
    End Sub


    ''' <summary>
    ''' Holds one player's data as public fields, with no methods or constructor logic. A new
    ''' instance starts with every Int32 at 0, every String at Nothing and every Boolean at False,
    ''' so code reading it must handle fields that were never assigned.
    ''' </summary>
    Public Class ListOfPlayers
        ''' <summary>
        ''' These numbers are stored as Int32 with no range check, so any value assigned is kept as
        ''' it is.
        ''' </summary>
        Public id As Int32
        Public commentary As Int32
        Public spacing As Int32
        Public age As Int32
        Public nationality As Int32
        Public name As String
        Public shirtname As String
        Public injury As String
        Public strongerfoot As String
        Public weight As Int32
        Public height As Int32
        ''' <summary>
        ''' From acceleration to weakfootfreq, each rating is an Int32, and this class enforces no
        ''' bounds.
        ''' </summary>
        Public acceleration As Int32
        Public aggression As Int32
        Public agility As Int32
        Public attack As Int32
        Public body As Int32
        Public condition As Int32
        Public defence As Int32
        Public dribleacc As Int32
        Public driblespeed As Int32
        Public fkacc As Int32
        Public gkskill As Int32
        Public header As Int32
        Public jump As Int32
        Public longpassacc As Int32
        Public longpassspeed As Int32
        Public mentality As Int32
        Public response As Int32
        Public shotacc As Int32
        Public shottech As Int32
        Public shortpassacc As Int32
        Public shortpassspd As Int32
        Public shotpower As Int32
        Public stamina As Int32
        Public swerve As Int32
        Public teamwork As Int32
        Public technique As Int32
        Public topspeed As Int32
        Public weakfootacc As Int32
        Public weakfootfreq As Int32
        ''' <summary>
        ''' Twelve Boolean fields follow, GK through CF, all False until set. More than one can be
        ''' True at once, since nothing here ties them together.
        ''' </summary>
        Public GK As Boolean
        Public SW As Boolean
        Public CB As Boolean
        Public SB As Boolean
        Public WB As Boolean
        Public DM As Boolean
        Public CM As Boolean
        Public SM As Boolean
        Public AM As Boolean
        Public WF As Boolean
        Public SS As Boolean
        Public CF As Boolean
        Public favoriteside As String
        Public registered As String
        ''' <summary>
        ''' The flags from dribling to specialCurling are independent Booleans, each False by
        ''' default.
        ''' </summary>
        Public dribling As Boolean
        Public tacticdrible As Boolean
        Public positioning As Boolean
        Public reaction As Boolean
        Public playmaking As Boolean
        Public passing As Boolean
        Public scoring As Boolean
        Public oneononescoring As Boolean
        Public postplayer As Boolean
        Public lines As Boolean
        Public midleshoot As Boolean
        Public side As Boolean
        Public centre As Boolean
        Public penalties As Boolean
        Public onetouchpass As Boolean
        Public outside As Boolean
        Public marking As Boolean
        Public sliding As Boolean
        Public covering As Boolean
        Public dlinecontrol As Boolean
        Public penaltystop As Boolean
        Public oneononestop As Boolean
        Public longthrow As Boolean
        Public quickturn As Boolean
        Public marsaille As Boolean
        Public oneFooted As Boolean
        Public elastico As Boolean
        Public crossover As Boolean
        Public quickDribble As Boolean
        Public scooping As Boolean
        Public superSub As Boolean
        Public specialCurling As Boolean
        ''' <summary>
        ''' The twenty-one Boolean fields p01 to p21 are each False by default.
        ''' </summary>
        Public p01 As Boolean
        Public p02 As Boolean
        Public p03 As Boolean
        Public p04 As Boolean
        Public p05 As Boolean
        Public p06 As Boolean
        Public p07 As Boolean
        Public p08 As Boolean
        Public p09 As Boolean
        Public p10 As Boolean
        Public p11 As Boolean
        Public p12 As Boolean
        Public p13 As Boolean
        Public p14 As Boolean
        Public p15 As Boolean
        Public p16 As Boolean
        Public p17 As Boolean
        Public p18 As Boolean
        Public p19 As Boolean
        Public p20 As Boolean
        Public p21 As Boolean
        ''' <summary>
        ''' These values are held as plain Int32 numbers, and this class does not define what each
        ''' number selects.
        ''' </summary>
        Public dkstyle As Int32
        Public dribblestyle As Int32
        Public fkstyle As Int32
        Public goalceleb1 As Int32
        Public goalceleb2 As Int32
        Public pkstyle As Int32
        ''' <summary>
        ''' The club, league, ball and boot names start as Nothing, so reading their Length before
        ''' assignment throws.
        ''' </summary>
        Public club As String
        Public LeagueName As String
        Public OChant As Int32
        Public BallName As String
        Public BootName As String
    End Class

End Class
