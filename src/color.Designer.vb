Namespace Radar

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class color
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
            Me.GroupBoxHome = New System.Windows.Forms.GroupBox
            Me.GroupBoxAway = New System.Windows.Forms.GroupBox
            Me.LabelHomeR = New System.Windows.Forms.Label
            Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
            Me.LabelHomeG = New System.Windows.Forms.Label
            Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
            Me.LabelHomeB = New System.Windows.Forms.Label
            Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
            Me.LabelAwayR = New System.Windows.Forms.Label
            Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
            Me.LabelAwayG = New System.Windows.Forms.Label
            Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
            Me.LabelAwayB = New System.Windows.Forms.Label
            Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
            Me.GroupBoxHomeBits = New System.Windows.Forms.GroupBox
            Me.GroupBoxAwayBits = New System.Windows.Forms.GroupBox
            Me.LabelHomeR5 = New System.Windows.Forms.Label
            Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
            Me.TextBox15 = New System.Windows.Forms.TextBox
            Me.LabelHomeG5 = New System.Windows.Forms.Label
            Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
            Me.TextBox14 = New System.Windows.Forms.TextBox
            Me.LabelHomeB5 = New System.Windows.Forms.Label
            Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
            Me.TextBox12 = New System.Windows.Forms.TextBox
            Me.LabelHomeBits = New System.Windows.Forms.Label
            Me.TextBox13 = New System.Windows.Forms.TextBox
            Me.LabelHomeValue = New System.Windows.Forms.Label
            Me.TextBox16 = New System.Windows.Forms.TextBox
            Me.LabelAwayR5 = New System.Windows.Forms.Label
            Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
            Me.TextBox18 = New System.Windows.Forms.TextBox
            Me.LabelAwayG5 = New System.Windows.Forms.Label
            Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
            Me.TextBox19 = New System.Windows.Forms.TextBox
            Me.LabelAwayB5 = New System.Windows.Forms.Label
            Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
            Me.TextBox21 = New System.Windows.Forms.TextBox
            Me.LabelAwayBits = New System.Windows.Forms.Label
            Me.TextBox20 = New System.Windows.Forms.TextBox
            Me.LabelAwayValue = New System.Windows.Forms.Label
            Me.TextBox17 = New System.Windows.Forms.TextBox
            Me.ButtonOK = New System.Windows.Forms.Button
            Me.GroupBoxHome.SuspendLayout()
            Me.GroupBoxAway.SuspendLayout()
            Me.GroupBoxHomeBits.SuspendLayout()
            Me.GroupBoxAwayBits.SuspendLayout()
            CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'GroupBoxHome
            '
            Me.GroupBoxHome.Controls.Add(Me.NumericUpDown7)
            Me.GroupBoxHome.Controls.Add(Me.LabelHomeB)
            Me.GroupBoxHome.Controls.Add(Me.NumericUpDown6)
            Me.GroupBoxHome.Controls.Add(Me.LabelHomeG)
            Me.GroupBoxHome.Controls.Add(Me.NumericUpDown5)
            Me.GroupBoxHome.Controls.Add(Me.LabelHomeR)
            Me.GroupBoxHome.Location = New System.Drawing.Point(12, 12)
            Me.GroupBoxHome.Name = "GroupBoxHome"
            Me.GroupBoxHome.Size = New System.Drawing.Size(220, 108)
            Me.GroupBoxHome.TabIndex = 0
            Me.GroupBoxHome.TabStop = False
            Me.GroupBoxHome.Text = "Home colour"
            '
            'LabelHomeR
            '
            Me.LabelHomeR.AutoSize = True
            Me.LabelHomeR.Location = New System.Drawing.Point(10, 27)
            Me.LabelHomeR.Name = "LabelHomeR"
            Me.LabelHomeR.TabIndex = 0
            Me.LabelHomeR.Text = "Home R (0-255)"
            '
            'NumericUpDown5
            '
            Me.NumericUpDown5.Location = New System.Drawing.Point(120, 24)
            Me.NumericUpDown5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
            Me.NumericUpDown5.Name = "NumericUpDown5"
            Me.NumericUpDown5.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown5.TabIndex = 1
            '
            'LabelHomeG
            '
            Me.LabelHomeG.AutoSize = True
            Me.LabelHomeG.Location = New System.Drawing.Point(10, 54)
            Me.LabelHomeG.Name = "LabelHomeG"
            Me.LabelHomeG.TabIndex = 2
            Me.LabelHomeG.Text = "Home G (0-255)"
            '
            'NumericUpDown6
            '
            Me.NumericUpDown6.Location = New System.Drawing.Point(120, 51)
            Me.NumericUpDown6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
            Me.NumericUpDown6.Name = "NumericUpDown6"
            Me.NumericUpDown6.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown6.TabIndex = 3
            '
            'LabelHomeB
            '
            Me.LabelHomeB.AutoSize = True
            Me.LabelHomeB.Location = New System.Drawing.Point(10, 81)
            Me.LabelHomeB.Name = "LabelHomeB"
            Me.LabelHomeB.TabIndex = 4
            Me.LabelHomeB.Text = "Home B (0-255)"
            '
            'NumericUpDown7
            '
            Me.NumericUpDown7.Location = New System.Drawing.Point(120, 78)
            Me.NumericUpDown7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
            Me.NumericUpDown7.Name = "NumericUpDown7"
            Me.NumericUpDown7.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown7.TabIndex = 5
            '
            'GroupBoxAway
            '
            Me.GroupBoxAway.Controls.Add(Me.NumericUpDown8)
            Me.GroupBoxAway.Controls.Add(Me.LabelAwayB)
            Me.GroupBoxAway.Controls.Add(Me.NumericUpDown9)
            Me.GroupBoxAway.Controls.Add(Me.LabelAwayG)
            Me.GroupBoxAway.Controls.Add(Me.NumericUpDown10)
            Me.GroupBoxAway.Controls.Add(Me.LabelAwayR)
            Me.GroupBoxAway.Location = New System.Drawing.Point(244, 12)
            Me.GroupBoxAway.Name = "GroupBoxAway"
            Me.GroupBoxAway.Size = New System.Drawing.Size(220, 108)
            Me.GroupBoxAway.TabIndex = 1
            Me.GroupBoxAway.TabStop = False
            Me.GroupBoxAway.Text = "Away colour"
            '
            'LabelAwayR
            '
            Me.LabelAwayR.AutoSize = True
            Me.LabelAwayR.Location = New System.Drawing.Point(10, 27)
            Me.LabelAwayR.Name = "LabelAwayR"
            Me.LabelAwayR.TabIndex = 0
            Me.LabelAwayR.Text = "Away R (0-255)"
            '
            'NumericUpDown10
            '
            Me.NumericUpDown10.Location = New System.Drawing.Point(120, 24)
            Me.NumericUpDown10.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
            Me.NumericUpDown10.Name = "NumericUpDown10"
            Me.NumericUpDown10.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown10.TabIndex = 1
            '
            'LabelAwayG
            '
            Me.LabelAwayG.AutoSize = True
            Me.LabelAwayG.Location = New System.Drawing.Point(10, 54)
            Me.LabelAwayG.Name = "LabelAwayG"
            Me.LabelAwayG.TabIndex = 2
            Me.LabelAwayG.Text = "Away G (0-255)"
            '
            'NumericUpDown9
            '
            Me.NumericUpDown9.Location = New System.Drawing.Point(120, 51)
            Me.NumericUpDown9.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
            Me.NumericUpDown9.Name = "NumericUpDown9"
            Me.NumericUpDown9.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown9.TabIndex = 3
            '
            'LabelAwayB
            '
            Me.LabelAwayB.AutoSize = True
            Me.LabelAwayB.Location = New System.Drawing.Point(10, 81)
            Me.LabelAwayB.Name = "LabelAwayB"
            Me.LabelAwayB.TabIndex = 4
            Me.LabelAwayB.Text = "Away B (0-255)"
            '
            'NumericUpDown8
            '
            Me.NumericUpDown8.Location = New System.Drawing.Point(120, 78)
            Me.NumericUpDown8.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
            Me.NumericUpDown8.Name = "NumericUpDown8"
            Me.NumericUpDown8.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown8.TabIndex = 5
            '
            'GroupBoxHomeBits
            '
            Me.GroupBoxHomeBits.Controls.Add(Me.TextBox16)
            Me.GroupBoxHomeBits.Controls.Add(Me.LabelHomeValue)
            Me.GroupBoxHomeBits.Controls.Add(Me.TextBox13)
            Me.GroupBoxHomeBits.Controls.Add(Me.LabelHomeBits)
            Me.GroupBoxHomeBits.Controls.Add(Me.TextBox12)
            Me.GroupBoxHomeBits.Controls.Add(Me.NumericUpDown11)
            Me.GroupBoxHomeBits.Controls.Add(Me.LabelHomeB5)
            Me.GroupBoxHomeBits.Controls.Add(Me.TextBox14)
            Me.GroupBoxHomeBits.Controls.Add(Me.NumericUpDown12)
            Me.GroupBoxHomeBits.Controls.Add(Me.LabelHomeG5)
            Me.GroupBoxHomeBits.Controls.Add(Me.TextBox15)
            Me.GroupBoxHomeBits.Controls.Add(Me.NumericUpDown13)
            Me.GroupBoxHomeBits.Controls.Add(Me.LabelHomeR5)
            Me.GroupBoxHomeBits.Location = New System.Drawing.Point(12, 126)
            Me.GroupBoxHomeBits.Name = "GroupBoxHomeBits"
            Me.GroupBoxHomeBits.Size = New System.Drawing.Size(220, 165)
            Me.GroupBoxHomeBits.TabIndex = 2
            Me.GroupBoxHomeBits.TabStop = False
            Me.GroupBoxHomeBits.Text = "Home 5-bit values"
            '
            'LabelHomeR5
            '
            Me.LabelHomeR5.AutoSize = True
            Me.LabelHomeR5.Location = New System.Drawing.Point(10, 27)
            Me.LabelHomeR5.Name = "LabelHomeR5"
            Me.LabelHomeR5.TabIndex = 0
            Me.LabelHomeR5.Text = "R (0-31)"
            '
            'NumericUpDown13
            '
            Me.NumericUpDown13.Location = New System.Drawing.Point(60, 24)
            Me.NumericUpDown13.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
            Me.NumericUpDown13.Name = "NumericUpDown13"
            Me.NumericUpDown13.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown13.TabIndex = 1
            '
            'TextBox15
            '
            Me.TextBox15.Location = New System.Drawing.Point(120, 24)
            Me.TextBox15.Name = "TextBox15"
            Me.TextBox15.Size = New System.Drawing.Size(85, 21)
            Me.TextBox15.TabIndex = 2
            '
            'LabelHomeG5
            '
            Me.LabelHomeG5.AutoSize = True
            Me.LabelHomeG5.Location = New System.Drawing.Point(10, 54)
            Me.LabelHomeG5.Name = "LabelHomeG5"
            Me.LabelHomeG5.TabIndex = 3
            Me.LabelHomeG5.Text = "G (0-31)"
            '
            'NumericUpDown12
            '
            Me.NumericUpDown12.Location = New System.Drawing.Point(60, 51)
            Me.NumericUpDown12.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
            Me.NumericUpDown12.Name = "NumericUpDown12"
            Me.NumericUpDown12.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown12.TabIndex = 4
            '
            'TextBox14
            '
            Me.TextBox14.Location = New System.Drawing.Point(120, 51)
            Me.TextBox14.Name = "TextBox14"
            Me.TextBox14.Size = New System.Drawing.Size(85, 21)
            Me.TextBox14.TabIndex = 5
            '
            'LabelHomeB5
            '
            Me.LabelHomeB5.AutoSize = True
            Me.LabelHomeB5.Location = New System.Drawing.Point(10, 81)
            Me.LabelHomeB5.Name = "LabelHomeB5"
            Me.LabelHomeB5.TabIndex = 6
            Me.LabelHomeB5.Text = "B (0-31)"
            '
            'NumericUpDown11
            '
            Me.NumericUpDown11.Location = New System.Drawing.Point(60, 78)
            Me.NumericUpDown11.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
            Me.NumericUpDown11.Name = "NumericUpDown11"
            Me.NumericUpDown11.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown11.TabIndex = 7
            '
            'TextBox12
            '
            Me.TextBox12.Location = New System.Drawing.Point(120, 78)
            Me.TextBox12.Name = "TextBox12"
            Me.TextBox12.Size = New System.Drawing.Size(85, 21)
            Me.TextBox12.TabIndex = 8
            '
            'LabelHomeBits
            '
            Me.LabelHomeBits.AutoSize = True
            Me.LabelHomeBits.Location = New System.Drawing.Point(10, 108)
            Me.LabelHomeBits.Name = "LabelHomeBits"
            Me.LabelHomeBits.TabIndex = 9
            Me.LabelHomeBits.Text = "Bits"
            '
            'TextBox13
            '
            Me.TextBox13.Location = New System.Drawing.Point(60, 105)
            Me.TextBox13.Name = "TextBox13"
            Me.TextBox13.Size = New System.Drawing.Size(145, 21)
            Me.TextBox13.TabIndex = 10
            '
            'LabelHomeValue
            '
            Me.LabelHomeValue.AutoSize = True
            Me.LabelHomeValue.Location = New System.Drawing.Point(10, 135)
            Me.LabelHomeValue.Name = "LabelHomeValue"
            Me.LabelHomeValue.TabIndex = 11
            Me.LabelHomeValue.Text = "Value"
            '
            'TextBox16
            '
            Me.TextBox16.Location = New System.Drawing.Point(60, 132)
            Me.TextBox16.Name = "TextBox16"
            Me.TextBox16.Size = New System.Drawing.Size(145, 21)
            Me.TextBox16.TabIndex = 12
            '
            'GroupBoxAwayBits
            '
            Me.GroupBoxAwayBits.Controls.Add(Me.TextBox17)
            Me.GroupBoxAwayBits.Controls.Add(Me.LabelAwayValue)
            Me.GroupBoxAwayBits.Controls.Add(Me.TextBox20)
            Me.GroupBoxAwayBits.Controls.Add(Me.LabelAwayBits)
            Me.GroupBoxAwayBits.Controls.Add(Me.TextBox21)
            Me.GroupBoxAwayBits.Controls.Add(Me.NumericUpDown16)
            Me.GroupBoxAwayBits.Controls.Add(Me.LabelAwayB5)
            Me.GroupBoxAwayBits.Controls.Add(Me.TextBox19)
            Me.GroupBoxAwayBits.Controls.Add(Me.NumericUpDown15)
            Me.GroupBoxAwayBits.Controls.Add(Me.LabelAwayG5)
            Me.GroupBoxAwayBits.Controls.Add(Me.TextBox18)
            Me.GroupBoxAwayBits.Controls.Add(Me.NumericUpDown14)
            Me.GroupBoxAwayBits.Controls.Add(Me.LabelAwayR5)
            Me.GroupBoxAwayBits.Location = New System.Drawing.Point(244, 126)
            Me.GroupBoxAwayBits.Name = "GroupBoxAwayBits"
            Me.GroupBoxAwayBits.Size = New System.Drawing.Size(220, 165)
            Me.GroupBoxAwayBits.TabIndex = 3
            Me.GroupBoxAwayBits.TabStop = False
            Me.GroupBoxAwayBits.Text = "Away 5-bit values"
            '
            'LabelAwayR5
            '
            Me.LabelAwayR5.AutoSize = True
            Me.LabelAwayR5.Location = New System.Drawing.Point(10, 27)
            Me.LabelAwayR5.Name = "LabelAwayR5"
            Me.LabelAwayR5.TabIndex = 0
            Me.LabelAwayR5.Text = "R (0-31)"
            '
            'NumericUpDown14
            '
            Me.NumericUpDown14.Location = New System.Drawing.Point(60, 24)
            Me.NumericUpDown14.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
            Me.NumericUpDown14.Name = "NumericUpDown14"
            Me.NumericUpDown14.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown14.TabIndex = 1
            '
            'TextBox18
            '
            Me.TextBox18.Location = New System.Drawing.Point(120, 24)
            Me.TextBox18.Name = "TextBox18"
            Me.TextBox18.Size = New System.Drawing.Size(85, 21)
            Me.TextBox18.TabIndex = 2
            '
            'LabelAwayG5
            '
            Me.LabelAwayG5.AutoSize = True
            Me.LabelAwayG5.Location = New System.Drawing.Point(10, 54)
            Me.LabelAwayG5.Name = "LabelAwayG5"
            Me.LabelAwayG5.TabIndex = 3
            Me.LabelAwayG5.Text = "G (0-31)"
            '
            'NumericUpDown15
            '
            Me.NumericUpDown15.Location = New System.Drawing.Point(60, 51)
            Me.NumericUpDown15.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
            Me.NumericUpDown15.Name = "NumericUpDown15"
            Me.NumericUpDown15.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown15.TabIndex = 4
            '
            'TextBox19
            '
            Me.TextBox19.Location = New System.Drawing.Point(120, 51)
            Me.TextBox19.Name = "TextBox19"
            Me.TextBox19.Size = New System.Drawing.Size(85, 21)
            Me.TextBox19.TabIndex = 5
            '
            'LabelAwayB5
            '
            Me.LabelAwayB5.AutoSize = True
            Me.LabelAwayB5.Location = New System.Drawing.Point(10, 81)
            Me.LabelAwayB5.Name = "LabelAwayB5"
            Me.LabelAwayB5.TabIndex = 6
            Me.LabelAwayB5.Text = "B (0-31)"
            '
            'NumericUpDown16
            '
            Me.NumericUpDown16.Location = New System.Drawing.Point(60, 78)
            Me.NumericUpDown16.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
            Me.NumericUpDown16.Name = "NumericUpDown16"
            Me.NumericUpDown16.Size = New System.Drawing.Size(50, 21)
            Me.NumericUpDown16.TabIndex = 7
            '
            'TextBox21
            '
            Me.TextBox21.Location = New System.Drawing.Point(120, 78)
            Me.TextBox21.Name = "TextBox21"
            Me.TextBox21.Size = New System.Drawing.Size(85, 21)
            Me.TextBox21.TabIndex = 8
            '
            'LabelAwayBits
            '
            Me.LabelAwayBits.AutoSize = True
            Me.LabelAwayBits.Location = New System.Drawing.Point(10, 108)
            Me.LabelAwayBits.Name = "LabelAwayBits"
            Me.LabelAwayBits.TabIndex = 9
            Me.LabelAwayBits.Text = "Bits"
            '
            'TextBox20
            '
            Me.TextBox20.Location = New System.Drawing.Point(60, 105)
            Me.TextBox20.Name = "TextBox20"
            Me.TextBox20.Size = New System.Drawing.Size(145, 21)
            Me.TextBox20.TabIndex = 10
            '
            'LabelAwayValue
            '
            Me.LabelAwayValue.AutoSize = True
            Me.LabelAwayValue.Location = New System.Drawing.Point(10, 135)
            Me.LabelAwayValue.Name = "LabelAwayValue"
            Me.LabelAwayValue.TabIndex = 11
            Me.LabelAwayValue.Text = "Value"
            '
            'TextBox17
            '
            Me.TextBox17.Location = New System.Drawing.Point(60, 132)
            Me.TextBox17.Name = "TextBox17"
            Me.TextBox17.Size = New System.Drawing.Size(145, 21)
            Me.TextBox17.TabIndex = 12
            '
            'ButtonOK
            '
            Me.ButtonOK.Location = New System.Drawing.Point(370, 300)
            Me.ButtonOK.Name = "ButtonOK"
            Me.ButtonOK.Size = New System.Drawing.Size(94, 25)
            Me.ButtonOK.TabIndex = 4
            Me.ButtonOK.Text = "OK"
            Me.ButtonOK.UseVisualStyleBackColor = True
            '
            'color
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(476, 337)
            Me.Controls.Add(Me.ButtonOK)
            Me.Controls.Add(Me.GroupBoxAwayBits)
            Me.Controls.Add(Me.GroupBoxHomeBits)
            Me.Controls.Add(Me.GroupBoxAway)
            Me.Controls.Add(Me.GroupBoxHome)
            Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "color"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Radar Color"
            Me.GroupBoxHome.ResumeLayout(False)
            Me.GroupBoxHome.PerformLayout()
            Me.GroupBoxAway.ResumeLayout(False)
            Me.GroupBoxAway.PerformLayout()
            Me.GroupBoxHomeBits.ResumeLayout(False)
            Me.GroupBoxHomeBits.PerformLayout()
            Me.GroupBoxAwayBits.ResumeLayout(False)
            Me.GroupBoxAwayBits.PerformLayout()
            CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Friend WithEvents GroupBoxHome As System.Windows.Forms.GroupBox
        Friend WithEvents GroupBoxAway As System.Windows.Forms.GroupBox
        Friend WithEvents LabelHomeR As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
        Friend WithEvents LabelHomeG As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
        Friend WithEvents LabelHomeB As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
        Friend WithEvents LabelAwayR As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
        Friend WithEvents LabelAwayG As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
        Friend WithEvents LabelAwayB As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
        Friend WithEvents GroupBoxHomeBits As System.Windows.Forms.GroupBox
        Friend WithEvents GroupBoxAwayBits As System.Windows.Forms.GroupBox
        Friend WithEvents LabelHomeR5 As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
        Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
        Friend WithEvents LabelHomeG5 As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
        Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
        Friend WithEvents LabelHomeB5 As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
        Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
        Friend WithEvents LabelHomeBits As System.Windows.Forms.Label
        Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
        Friend WithEvents LabelHomeValue As System.Windows.Forms.Label
        Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
        Friend WithEvents LabelAwayR5 As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
        Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
        Friend WithEvents LabelAwayG5 As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
        Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
        Friend WithEvents LabelAwayB5 As System.Windows.Forms.Label
        Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
        Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
        Friend WithEvents LabelAwayBits As System.Windows.Forms.Label
        Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
        Friend WithEvents LabelAwayValue As System.Windows.Forms.Label
        Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
        Friend WithEvents ButtonOK As System.Windows.Forms.Button
    End Class

End Namespace
