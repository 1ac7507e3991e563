Imports WindowsApplication18

Public Class StartTests

    <Fact>
    Public Sub WelcomeLanguageReachesForm1AndLoadParksTheUnusedParts()
        Run(Sub()
                Answers.Enqueue(New Action(Of Form)(
                    Sub(f)
                        Dim welcome = CType(f, start)
                        welcome.comboBoxLanguage.SelectedItem = "German"
                        welcome.Button1.PerformClick()
                    End Sub))
                Dim app = WindowsApplication18.My.MyProject.Application
                app.GetType().GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)

                Dim main = WindowsApplication18.My.MyProject.Forms.Form1
                Assert.Same(main, Member(app, "MainForm"))
                Assert.True(main.CheckBoxGer.Checked)
                Assert.False(main.CheckBoxEng.Checked)
                main.Show()
                Dim tabs = Ctl(Of TabControl)(main, "tabControl")
                Assert.Equal({"tabPage5", "TabPage11"}, tabs.TabPages.Cast(Of TabPage).Select(Function(t) t.Name).ToArray())
                Assert.False(Ctl(Of GroupBox)(main, "groupBoxAbilities").Enabled)
                Assert.False(main.SaveOFToolStripMenuItem.Enabled)
            End Sub)
    End Sub

End Class
