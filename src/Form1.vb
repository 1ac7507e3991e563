' Declares the controls of the designer-generated main form together with a set of byte-array
' fields for the class. Instance arrays belong to each form object, while the Shared arrays are
' one copy for every Form1. Each array stays Nothing until some code assigns it, so any reader has
' to assign or check it before indexing.
Imports System
Imports System.Security.Cryptography


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind event handlers to these controls, and
    ''' assigning a different control to one of these fields moves those handlers onto the new
    ''' control.
    ''' </summary>
    Friend WithEvents PesonlinedeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxBannerRelink18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBannerRelink4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents comboBoxHomeStadium As System.Windows.Forms.ComboBox
    Friend WithEvents listBoxHomeStadium As System.Windows.Forms.ListBox
    Friend WithEvents groupBoxHomeStadium As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHomeStadium As System.Windows.Forms.TextBox
    Friend WithEvents BannerRelinkTutorialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GermanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxEng As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxGer As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFra As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIta As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSpa As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPor As System.Windows.Forms.CheckBox
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxSaveAll As System.Windows.Forms.CheckBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ModdingwaycomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesconernetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Varablendeklaration"
    ''' <summary>
    ''' Dim at class level makes Pfad private to Form1, unlike the Public arrays below that other
    ''' classes can reach through a form instance.
    ''' </summary>
    Dim Pfad As String
    ''' <summary>
    ''' Byte() after the name and () As Byte both declare a one-dimensional Byte array, so these
    ''' fields share one type, and indexing one before assignment throws a NullReferenceException.
    ''' </summary>
    Public SinglePlayer As Byte()
    Public SinglePlayer2 As Byte()
    Public playerArray2() As Byte
    Public Face() As Byte

    Public playerArray() As Byte
    Public playerArray1() As Byte
    Public Verein() As Byte
    Public Verein1() As Byte
    Public Teams() As Byte
    Public Spieler() As Byte
    Public Leagues() As Byte
    Public Balls() As Byte
    Public Boots() As Byte
    Public Chants() As Byte

    Public SinglePlayer1 As Byte()
    ''' <summary>
    ''' Shared arrays exist once for the whole class, so a value stored here is seen by every Form1
    ''' instance and stays after a form closes.
    ''' </summary>
    Public Shared ByteLöschen As Byte()
    Public Leaguearray() As Byte
    Public Shared kompletniOF() As Byte
    Public Shared kompletniOF1() As Byte
    Public Shared Sound() As Byte

    'List of League for PES Lib ListOfLeagues der klasse Form1 ListOfPlayers zuweisen
    'List of Plyers for PES Lib ListOfPlayers der klasse Form1 ListOfPlayers zuweisen
    'List of CSV Players for PES6 CSV Reader


    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
#End Region

End Class
