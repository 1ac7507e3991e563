Imports WindowsApplication18

Public Class StartTests

    ''' <summary>What the program does at its start: the welcome form, then Form1 as main form.</summary>
    Private Shared Function StartProgram(language As String) As Form1
        ' Picks the language on the welcome form and confirms it with Button1.
        Answer(Of start)(
            Sub(welcome)
                welcome.comboBoxLanguage.SelectedItem = language
                welcome.Button1.PerformClick()
            End Sub)
        Dim app = WindowsApplication18.My.MyProject.Application
        ' Calls the framework's non-public OnCreateMainForm by reflection, as the application does
        ' at startup. The next assertion checks that it set MainForm to the default Form1
        ' instance.
        app.GetType().GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
        Dim main = WindowsApplication18.My.MyProject.Forms.Form1
        Assert.Same(main, Member(app, "MainForm"))
        ' Nothing here runs the application's message loop, so the main form is shown by hand.
        main.Show()
        Return main
    End Function

    <Fact>
    Public Sub WelcomeLanguageReachesForm1AndLoadParksTheUnusedParts()
        Run(Sub()
                Dim main = StartProgram("German")
                Assert.True(main.CheckBoxGer.Checked)
                Assert.False(main.CheckBoxEng.Checked)
                Dim tabs = Ctl(Of TabControl)(main, "tabControl")
                ' After load only these two tab pages are left.
                Assert.Equal({"tabPage5", "TabPage11"}, tabs.TabPages.Cast(Of TabPage).Select(Function(t) t.Name).ToArray())
                Assert.False(Ctl(Of GroupBox)(main, "groupBoxAbilities").Enabled)
                Assert.False(main.SaveOFToolStripMenuItem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub EnglishFromTheWelcomeFormLoadsTheEnglishTeamNames()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = StartProgram("English")
                OpenOF(main, file)
                Assert.Equal(341, main.listBoxTeamList.Items.Count)
                Assert.Equal("Team 0", main.listBoxTeamList.Items(0))
                Assert.Equal("Team 340", main.listBoxTeams2.Items(340))
                ' Clicking row 1 and then row 0 makes sure the selection really changes, so row
                ' 0's details get loaded.
                ClickRow(main.listBoxPlayerList, 1)
                ClickRow(main.listBoxPlayerList, 0)
                Assert.Equal("Player 0", Ctl(Of TextBox)(main, "textBoxPlayerName").Text)
                ' Opening the same file again must not add the teams a second time.
                OpenOF(main, file)
                Assert.Equal(341, main.listBoxTeamList.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseEndsTheProgram()
        Run(Sub()
                Dim main = StartProgram("English")
                main.CloseToolStripMenuItem.PerformClick()
                Assert.Empty(Application.OpenForms)
            End Sub)
    End Sub

End Class
