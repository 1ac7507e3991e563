Imports WindowsApplication18

Public Class OptionFileTests

    <Fact>
    Public Sub OpenFillsThePlayerListAndShowsTheFirstPlayer()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                Assert.Equal(7285, main.listBoxPlayerList.Items.Count)
                Assert.Equal("Player 7284", main.listBoxPlayerList.Items(7284))
                Assert.Equal("Player 0", Ctl(Of TextBox)(main, "textBoxPlayerName").Text)
                Assert.Equal("P0", Ctl(Of TextBox)(main, "textBoxPlayerShirtName").Text)
                Assert.Equal("170", Ctl(Of TextBox)(main, "textBoxHeight").Text)
                Assert.Equal("40", Ctl(Of TextBox)(main, "textBoxAttack").Text)
                Assert.Equal("20", Ctl(Of TextBox)(main, "textBoxAge").Text)
                Assert.True(Ctl(Of CheckBox)(main, "checkBoxPosCF").Checked)
                Assert.Equal("CF", Ctl(Of ComboBox)(main, "comboBoxRegPosition").Text)
                Assert.True(Ctl(Of GroupBox)(main, "groupBoxAbilities").Enabled)
                Assert.True(main.SaveOFToolStripMenuItem.Enabled)
            End Sub)
    End Sub

End Class
