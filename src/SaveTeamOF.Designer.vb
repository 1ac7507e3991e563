<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveTeamOF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonSaveTeamLanguage = New System.Windows.Forms.Button
        Me.ButtonSaveTeamsClose = New System.Windows.Forms.Button
        Me.checkBoxSaveTeamsEnglish = New System.Windows.Forms.CheckBox
        Me.checkBoxSaveTeamGerman = New System.Windows.Forms.CheckBox
        Me.checkBoxSaveTeamFrance = New System.Windows.Forms.CheckBox
        Me.checkBoxSaveTeamItaly = New System.Windows.Forms.CheckBox
        Me.checkBoxSaveTeamSpain = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'ButtonSaveTeamLanguage
        '
        Me.ButtonSaveTeamLanguage.Location = New System.Drawing.Point(110, 65)
        Me.ButtonSaveTeamLanguage.Name = "ButtonSaveTeamLanguage"
        Me.ButtonSaveTeamLanguage.Size = New System.Drawing.Size(94, 25)
        Me.ButtonSaveTeamLanguage.TabIndex = 5
        Me.ButtonSaveTeamLanguage.Text = "Save..."
        Me.ButtonSaveTeamLanguage.UseVisualStyleBackColor = True
        '
        'ButtonSaveTeamsClose
        '
        Me.ButtonSaveTeamsClose.Location = New System.Drawing.Point(110, 96)
        Me.ButtonSaveTeamsClose.Name = "ButtonSaveTeamsClose"
        Me.ButtonSaveTeamsClose.Size = New System.Drawing.Size(94, 25)
        Me.ButtonSaveTeamsClose.TabIndex = 6
        Me.ButtonSaveTeamsClose.Text = "Close..."
        Me.ButtonSaveTeamsClose.UseVisualStyleBackColor = True
        '
        'checkBoxSaveTeamsEnglish
        '
        Me.checkBoxSaveTeamsEnglish.AutoSize = True
        Me.checkBoxSaveTeamsEnglish.Location = New System.Drawing.Point(12, 12)
        Me.checkBoxSaveTeamsEnglish.Name = "checkBoxSaveTeamsEnglish"
        Me.checkBoxSaveTeamsEnglish.Size = New System.Drawing.Size(59, 17)
        Me.checkBoxSaveTeamsEnglish.TabIndex = 7
        Me.checkBoxSaveTeamsEnglish.Text = "English"
        Me.checkBoxSaveTeamsEnglish.UseVisualStyleBackColor = True
        '
        'checkBoxSaveTeamGerman
        '
        Me.checkBoxSaveTeamGerman.AutoSize = True
        Me.checkBoxSaveTeamGerman.Location = New System.Drawing.Point(12, 58)
        Me.checkBoxSaveTeamGerman.Name = "checkBoxSaveTeamGerman"
        Me.checkBoxSaveTeamGerman.Size = New System.Drawing.Size(63, 17)
        Me.checkBoxSaveTeamGerman.TabIndex = 8
        Me.checkBoxSaveTeamGerman.Text = "German"
        Me.checkBoxSaveTeamGerman.UseVisualStyleBackColor = True
        '
        'checkBoxSaveTeamFrance
        '
        Me.checkBoxSaveTeamFrance.AutoSize = True
        Me.checkBoxSaveTeamFrance.Location = New System.Drawing.Point(12, 35)
        Me.checkBoxSaveTeamFrance.Name = "checkBoxSaveTeamFrance"
        Me.checkBoxSaveTeamFrance.Size = New System.Drawing.Size(59, 17)
        Me.checkBoxSaveTeamFrance.TabIndex = 9
        Me.checkBoxSaveTeamFrance.Text = "France"
        Me.checkBoxSaveTeamFrance.UseVisualStyleBackColor = True
        '
        'checkBoxSaveTeamItaly
        '
        Me.checkBoxSaveTeamItaly.AutoSize = True
        Me.checkBoxSaveTeamItaly.Location = New System.Drawing.Point(12, 81)
        Me.checkBoxSaveTeamItaly.Name = "checkBoxSaveTeamItaly"
        Me.checkBoxSaveTeamItaly.Size = New System.Drawing.Size(48, 17)
        Me.checkBoxSaveTeamItaly.TabIndex = 10
        Me.checkBoxSaveTeamItaly.Text = "Italy"
        Me.checkBoxSaveTeamItaly.UseVisualStyleBackColor = True
        '
        'checkBoxSaveTeamSpain
        '
        Me.checkBoxSaveTeamSpain.AutoSize = True
        Me.checkBoxSaveTeamSpain.Location = New System.Drawing.Point(12, 104)
        Me.checkBoxSaveTeamSpain.Name = "checkBoxSaveTeamSpain"
        Me.checkBoxSaveTeamSpain.Size = New System.Drawing.Size(52, 17)
        Me.checkBoxSaveTeamSpain.TabIndex = 11
        Me.checkBoxSaveTeamSpain.Text = "Spain"
        Me.checkBoxSaveTeamSpain.UseVisualStyleBackColor = True
        '
        'SaveTeamOF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(215, 129)
        Me.ControlBox = False
        Me.Controls.Add(Me.checkBoxSaveTeamSpain)
        Me.Controls.Add(Me.checkBoxSaveTeamItaly)
        Me.Controls.Add(Me.checkBoxSaveTeamFrance)
        Me.Controls.Add(Me.checkBoxSaveTeamGerman)
        Me.Controls.Add(Me.checkBoxSaveTeamsEnglish)
        Me.Controls.Add(Me.ButtonSaveTeamsClose)
        Me.Controls.Add(Me.ButtonSaveTeamLanguage)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "SaveTeamOF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Languange"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSaveTeamLanguage As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveTeamsClose As System.Windows.Forms.Button
    Friend WithEvents checkBoxSaveTeamsEnglish As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSaveTeamGerman As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSaveTeamFrance As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSaveTeamItaly As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxSaveTeamSpain As System.Windows.Forms.CheckBox
End Class
