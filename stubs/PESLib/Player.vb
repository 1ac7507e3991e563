' Stand-in for the outside player-record library the program was built against (that library
' cannot be had). It holds only the members the program calls. The byte layout below is this
' stand-in's own; it does not claim to be the game's real format.
'
' New Player(data) keeps data by reference as the shared current record (no copy, any length).
' Every property of the other classes reads or writes that record at the moment it is called.
'
' Offsets are from the start of the array handed to New Player. The program reads an EDIT.bin
' player record (R = 690 + k * 228) through three 114-byte windows, R+0, R+6 and R+2; each field
' is meant for one window, and the absolute bytes (R + window + offset) never overlap, stay in
' R+0..R+113 (so off the age byte R+172 and the ID bytes R-46..R-45).
'
'   class.field                      window  offset  size  absolute   stored as
'   PlayerName.Name                  R+0       0      32   R+0..31    UTF-8, zero-padded, read to first zero
'   PlayerName.Shirts                R+0      32      32   R+32..63   UTF-8, zero-padded, read to first zero
'   PlayerName.Spacing               R+0      64       1   R+64       0..255
'   PlayerName.Commentary            R+0      65       2   R+65..66   0..65535, little-endian
'   Physique.Height                  R+6      61       1   R+67       0..255
'   Physique.Weigth                  R+6      62       1   R+68       0..255
'   BasicSettings.StrongerFoot       R+6      63       1   R+69       0 "", 1 Right, 2 Left
'   BasicSettings.Injury             R+2      68       1   R+70       0 "", 1 A, 2 B, 3 C
'   BasicSettings.Nationality        R+2      69       1   R+71       0..255
'   Abilities (29, order below)      R+2      70..98   1 each R+72..100 0..255
'   Position GK..CF (12 flags)       R+2      99       2   R+101..102 bits 0..11, order below
'   Position.FavoriteSide            R+2     101       1   R+103      0 "", 1 Right, 2 Left, 3 Both
'   Position.Registered              R+2     102       1   R+104      0 "", 1..12 = GK,SWP,CB,SB,WB,DMF,CMF,SMF,AMF,WF,SS,CF
'   SpecialAbilities (23 flags)      R+2     103       3   R+105..107 bits 0..22, order below
'   Motion DK,Dribble,FK,PK,Goal1,Goal2 R+2  106..111 1 each R+108..113 0..255
'
' Name (bytes 0..31) fits the 36-byte ball entries; Name and Shirts (0..63) fit the 70-byte
' team-name slots. Flag n of a flag group is bit (n Mod 8) of byte (offset + n \ 8).
' Numbers outside what their bytes hold are clamped; Nothing stores "" / 0. A choice byte
' that names no item reads as "".

Imports System.Text

Namespace PESLib.Player

    Public Class Player
        Friend Shared Data As Byte()

        Public Sub New(ByVal data As Byte())
            Player.Data = data
        End Sub
    End Class

    ' Byte helpers shared by the field classes.
    Friend Module Record
        Friend Function GetText(ByVal offset As Integer, ByVal size As Integer) As String
            Dim d As Byte() = Player.Data
            Dim n As Integer = 0
            While n < size AndAlso d(offset + n) <> 0
                n += 1
            End While
            Return Encoding.UTF8.GetString(d, offset, n)
        End Function

        Friend Sub SetText(ByVal offset As Integer, ByVal size As Integer, ByVal value As String)
            Dim d As Byte() = Player.Data
            If value Is Nothing Then value = ""
            Dim b As Byte() = Encoding.UTF8.GetBytes(value)
            ' Drop whole characters from the end until the text fits.
            While b.Length > size
                value = value.Substring(0, value.Length - 1)
                b = Encoding.UTF8.GetBytes(value)
            End While
            Array.Clear(d, offset, size)
            Array.Copy(b, 0, d, offset, b.Length)
        End Sub

        Friend Function GetNumber(ByVal offset As Integer, ByVal size As Integer) As Integer
            Dim d As Byte() = Player.Data
            Dim v As Integer = 0
            For i As Integer = size - 1 To 0 Step -1
                v = (v << 8) Or d(offset + i)
            Next
            Return v
        End Function

        Friend Sub SetNumber(ByVal offset As Integer, ByVal size As Integer, ByVal value As Integer)
            Dim d As Byte() = Player.Data
            Dim max As Integer = (1 << (8 * size)) - 1
            If value < 0 Then value = 0
            If value > max Then value = max
            For i As Integer = 0 To size - 1
                d(offset + i) = CByte((value >> (8 * i)) And &HFF)
            Next
        End Sub

        Friend Function GetFlag(ByVal offset As Integer, ByVal bit As Integer) As Boolean
            Return (Player.Data(offset + bit \ 8) And (1 << (bit Mod 8))) <> 0
        End Function

        Friend Sub SetFlag(ByVal offset As Integer, ByVal bit As Integer, ByVal value As Boolean)
            Dim d As Byte() = Player.Data
            Dim i As Integer = offset + bit \ 8
            If value Then
                d(i) = CByte(d(i) Or (1 << (bit Mod 8)))
            Else
                d(i) = CByte(d(i) And Not (1 << (bit Mod 8)) And &HFF)
            End If
        End Sub

        ' Choice stored as 1 + its index in items; 0 (or any other byte) reads as "".
        Friend Function GetChoice(ByVal offset As Integer, ByVal items As String()) As String
            Dim v As Integer = Player.Data(offset)
            If v >= 1 AndAlso v <= items.Length Then Return items(v - 1)
            Return ""
        End Function

        Friend Sub SetChoice(ByVal offset As Integer, ByVal items As String(), ByVal value As String)
            Player.Data(offset) = CByte(Array.IndexOf(items, value) + 1)
        End Sub
    End Module

    Public Class PlayerName
        Public Property Name As String
            Get
                Return GetText(0, 32)
            End Get
            Set(ByVal value As String)
                SetText(0, 32, value)
            End Set
        End Property

        Public Property Shirts As String
            Get
                Return GetText(32, 32)
            End Get
            Set(ByVal value As String)
                SetText(32, 32, value)
            End Set
        End Property

        Public Property Spacing As Integer
            Get
                Return GetNumber(64, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(64, 1, value)
            End Set
        End Property

        Public Property Commentary As Integer
            Get
                Return GetNumber(65, 2)
            End Get
            Set(ByVal value As Integer)
                SetNumber(65, 2, value)
            End Set
        End Property
    End Class

    Public Class Physique
        Public Property Height As Integer
            Get
                Return GetNumber(61, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(61, 1, value)
            End Set
        End Property

        Public Property Weigth As Integer
            Get
                Return GetNumber(62, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(62, 1, value)
            End Set
        End Property
    End Class

    Public Class BasicSettings
        Private Shared ReadOnly Feet As String() = {"Right", "Left"}
        Private Shared ReadOnly Injuries As String() = {"A", "B", "C"}

        Public Property StrongerFoot As String
            Get
                Return GetChoice(63, Feet)
            End Get
            Set(ByVal value As String)
                SetChoice(63, Feet, value)
            End Set
        End Property

        Public Property Injury As String
            Get
                Return GetChoice(68, Injuries)
            End Get
            Set(ByVal value As String)
                SetChoice(68, Injuries, value)
            End Set
        End Property

        Public Property Nationality As Integer
            Get
                Return GetNumber(69, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(69, 1, value)
            End Set
        End Property
    End Class

    ' One byte each from offset 70, in this order:
    ' Attack, Defense, Body, Stamina, TopSpeed, Acceleration, Response, Agility, DribbleAcc,
    ' DribbleSpeed, ShortPassAcc, ShortPassSpd, LongPassAcc, LongPassSpd, ShootAcc, ShootPower,
    ' ShootTech, FKAcc, Swerve, Header, Jump, Technique, Aggression, Mentality, GKSkill, Teamwork,
    ' Condition, WeakFootAccurancy, WeakFootFreq.
    Public Class Abilities
        Private Shared Function Read(ByVal i As Integer) As Integer
            Return GetNumber(70 + i, 1)
        End Function

        Private Shared Sub Write(ByVal i As Integer, ByVal value As Integer)
            SetNumber(70 + i, 1, value)
        End Sub

        Public Property Attack As Integer
            Get
                Return Read(0)
            End Get
            Set(ByVal value As Integer)
                Write(0, value)
            End Set
        End Property

        Public Property Defense As Integer
            Get
                Return Read(1)
            End Get
            Set(ByVal value As Integer)
                Write(1, value)
            End Set
        End Property

        Public Property Body As Integer
            Get
                Return Read(2)
            End Get
            Set(ByVal value As Integer)
                Write(2, value)
            End Set
        End Property

        Public Property Stamina As Integer
            Get
                Return Read(3)
            End Get
            Set(ByVal value As Integer)
                Write(3, value)
            End Set
        End Property

        Public Property TopSpeed As Integer
            Get
                Return Read(4)
            End Get
            Set(ByVal value As Integer)
                Write(4, value)
            End Set
        End Property

        Public Property Acceleration As Integer
            Get
                Return Read(5)
            End Get
            Set(ByVal value As Integer)
                Write(5, value)
            End Set
        End Property

        Public Property Response As Integer
            Get
                Return Read(6)
            End Get
            Set(ByVal value As Integer)
                Write(6, value)
            End Set
        End Property

        Public Property Agility As Integer
            Get
                Return Read(7)
            End Get
            Set(ByVal value As Integer)
                Write(7, value)
            End Set
        End Property

        Public Property DribbleAcc As Integer
            Get
                Return Read(8)
            End Get
            Set(ByVal value As Integer)
                Write(8, value)
            End Set
        End Property

        Public Property DribbleSpeed As Integer
            Get
                Return Read(9)
            End Get
            Set(ByVal value As Integer)
                Write(9, value)
            End Set
        End Property

        Public Property ShortPassAcc As Integer
            Get
                Return Read(10)
            End Get
            Set(ByVal value As Integer)
                Write(10, value)
            End Set
        End Property

        Public Property ShortPassSpd As Integer
            Get
                Return Read(11)
            End Get
            Set(ByVal value As Integer)
                Write(11, value)
            End Set
        End Property

        Public Property LongPassAcc As Integer
            Get
                Return Read(12)
            End Get
            Set(ByVal value As Integer)
                Write(12, value)
            End Set
        End Property

        Public Property LongPassSpd As Integer
            Get
                Return Read(13)
            End Get
            Set(ByVal value As Integer)
                Write(13, value)
            End Set
        End Property

        Public Property ShootAcc As Integer
            Get
                Return Read(14)
            End Get
            Set(ByVal value As Integer)
                Write(14, value)
            End Set
        End Property

        Public Property ShootPower As Integer
            Get
                Return Read(15)
            End Get
            Set(ByVal value As Integer)
                Write(15, value)
            End Set
        End Property

        Public Property ShootTech As Integer
            Get
                Return Read(16)
            End Get
            Set(ByVal value As Integer)
                Write(16, value)
            End Set
        End Property

        Public Property FKAcc As Integer
            Get
                Return Read(17)
            End Get
            Set(ByVal value As Integer)
                Write(17, value)
            End Set
        End Property

        Public Property Swerve As Integer
            Get
                Return Read(18)
            End Get
            Set(ByVal value As Integer)
                Write(18, value)
            End Set
        End Property

        Public Property Header As Integer
            Get
                Return Read(19)
            End Get
            Set(ByVal value As Integer)
                Write(19, value)
            End Set
        End Property

        Public Property Jump As Integer
            Get
                Return Read(20)
            End Get
            Set(ByVal value As Integer)
                Write(20, value)
            End Set
        End Property

        Public Property Technique As Integer
            Get
                Return Read(21)
            End Get
            Set(ByVal value As Integer)
                Write(21, value)
            End Set
        End Property

        Public Property Aggression As Integer
            Get
                Return Read(22)
            End Get
            Set(ByVal value As Integer)
                Write(22, value)
            End Set
        End Property

        Public Property Mentality As Integer
            Get
                Return Read(23)
            End Get
            Set(ByVal value As Integer)
                Write(23, value)
            End Set
        End Property

        Public Property GKSkill As Integer
            Get
                Return Read(24)
            End Get
            Set(ByVal value As Integer)
                Write(24, value)
            End Set
        End Property

        Public Property Teamwork As Integer
            Get
                Return Read(25)
            End Get
            Set(ByVal value As Integer)
                Write(25, value)
            End Set
        End Property

        Public Property Condition As Integer
            Get
                Return Read(26)
            End Get
            Set(ByVal value As Integer)
                Write(26, value)
            End Set
        End Property

        Public Property WeakFootAccurancy As Integer
            Get
                Return Read(27)
            End Get
            Set(ByVal value As Integer)
                Write(27, value)
            End Set
        End Property

        Public Property WeakFootFreq As Integer
            Get
                Return Read(28)
            End Get
            Set(ByVal value As Integer)
                Write(28, value)
            End Set
        End Property
    End Class

    ' Position flags 0..11 from offset 99, in the order
    ' GK, SW, CB, SB, WB, DM, CM, SM, AM, WF, SS, CF.
    Public Class Position
        Private Shared ReadOnly Sides As String() = {"Right", "Left", "Both"}
        Private Shared ReadOnly Registers As String() = {"GK", "SWP", "CB", "SB", "WB", "DMF", "CMF", "SMF", "AMF", "WF", "SS", "CF"}

        Public Property GK As Boolean
            Get
                Return GetFlag(99, 0)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 0, value)
            End Set
        End Property

        Public Property SW As Boolean
            Get
                Return GetFlag(99, 1)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 1, value)
            End Set
        End Property

        Public Property CB As Boolean
            Get
                Return GetFlag(99, 2)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 2, value)
            End Set
        End Property

        Public Property SB As Boolean
            Get
                Return GetFlag(99, 3)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 3, value)
            End Set
        End Property

        Public Property WB As Boolean
            Get
                Return GetFlag(99, 4)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 4, value)
            End Set
        End Property

        Public Property DM As Boolean
            Get
                Return GetFlag(99, 5)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 5, value)
            End Set
        End Property

        Public Property CM As Boolean
            Get
                Return GetFlag(99, 6)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 6, value)
            End Set
        End Property

        Public Property SM As Boolean
            Get
                Return GetFlag(99, 7)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 7, value)
            End Set
        End Property

        Public Property AM As Boolean
            Get
                Return GetFlag(99, 8)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 8, value)
            End Set
        End Property

        Public Property WF As Boolean
            Get
                Return GetFlag(99, 9)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 9, value)
            End Set
        End Property

        Public Property SS As Boolean
            Get
                Return GetFlag(99, 10)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 10, value)
            End Set
        End Property

        Public Property CF As Boolean
            Get
                Return GetFlag(99, 11)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(99, 11, value)
            End Set
        End Property

        Public Property FavoriteSide As String
            Get
                Return GetChoice(101, Sides)
            End Get
            Set(ByVal value As String)
                SetChoice(101, Sides, value)
            End Set
        End Property

        Public Property Registered As String
            Get
                Return GetChoice(102, Registers)
            End Get
            Set(ByVal value As String)
                SetChoice(102, Registers, value)
            End Set
        End Property
    End Class

    ' Special-ability flags 0..22 from offset 103, in the order
    ' Dribbling, TacticalDribbling, Position, Reaction, Playmaking, Passing, Scoring, Scoring1on1,
    ' PostPlayer, DFPositioning, LongShooting, Side, Centre, Penalties, OneTouchPass, Outside,
    ' Marking, SlideTackle, Covering, DFControl, PenaltyStopper, Stopper1on1, LongThrow.
    Public Class SpecialAbilities
        Public Property Dribbling As Boolean
            Get
                Return GetFlag(103, 0)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 0, value)
            End Set
        End Property

        Public Property TacticalDribbling As Boolean
            Get
                Return GetFlag(103, 1)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 1, value)
            End Set
        End Property

        Public Property Position As Boolean
            Get
                Return GetFlag(103, 2)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 2, value)
            End Set
        End Property

        Public Property Reaction As Boolean
            Get
                Return GetFlag(103, 3)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 3, value)
            End Set
        End Property

        Public Property Playmaking As Boolean
            Get
                Return GetFlag(103, 4)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 4, value)
            End Set
        End Property

        Public Property Passing As Boolean
            Get
                Return GetFlag(103, 5)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 5, value)
            End Set
        End Property

        Public Property Scoring As Boolean
            Get
                Return GetFlag(103, 6)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 6, value)
            End Set
        End Property

        Public Property Scoring1on1 As Boolean
            Get
                Return GetFlag(103, 7)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 7, value)
            End Set
        End Property

        Public Property PostPlayer As Boolean
            Get
                Return GetFlag(103, 8)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 8, value)
            End Set
        End Property

        Public Property DFPositioning As Boolean
            Get
                Return GetFlag(103, 9)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 9, value)
            End Set
        End Property

        Public Property LongShooting As Boolean
            Get
                Return GetFlag(103, 10)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 10, value)
            End Set
        End Property

        Public Property Side As Boolean
            Get
                Return GetFlag(103, 11)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 11, value)
            End Set
        End Property

        Public Property Centre As Boolean
            Get
                Return GetFlag(103, 12)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 12, value)
            End Set
        End Property

        Public Property Penalties As Boolean
            Get
                Return GetFlag(103, 13)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 13, value)
            End Set
        End Property

        Public Property OneTouchPass As Boolean
            Get
                Return GetFlag(103, 14)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 14, value)
            End Set
        End Property

        Public Property Outside As Boolean
            Get
                Return GetFlag(103, 15)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 15, value)
            End Set
        End Property

        Public Property Marking As Boolean
            Get
                Return GetFlag(103, 16)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 16, value)
            End Set
        End Property

        Public Property SlideTackle As Boolean
            Get
                Return GetFlag(103, 17)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 17, value)
            End Set
        End Property

        Public Property Covering As Boolean
            Get
                Return GetFlag(103, 18)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 18, value)
            End Set
        End Property

        Public Property DFControl As Boolean
            Get
                Return GetFlag(103, 19)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 19, value)
            End Set
        End Property

        Public Property PenaltyStopper As Boolean
            Get
                Return GetFlag(103, 20)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 20, value)
            End Set
        End Property

        Public Property Stopper1on1 As Boolean
            Get
                Return GetFlag(103, 21)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 21, value)
            End Set
        End Property

        Public Property LongThrow As Boolean
            Get
                Return GetFlag(103, 22)
            End Get
            Set(ByVal value As Boolean)
                SetFlag(103, 22, value)
            End Set
        End Property
    End Class

    Public Class Motion
        Public Property DK As Integer
            Get
                Return GetNumber(106, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(106, 1, value)
            End Set
        End Property

        Public Property Dribble As Integer
            Get
                Return GetNumber(107, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(107, 1, value)
            End Set
        End Property

        Public Property FK As Integer
            Get
                Return GetNumber(108, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(108, 1, value)
            End Set
        End Property

        Public Property PK As Integer
            Get
                Return GetNumber(109, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(109, 1, value)
            End Set
        End Property

        Public Property Goal1 As Integer
            Get
                Return GetNumber(110, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(110, 1, value)
            End Set
        End Property

        Public Property Goal2 As Integer
            Get
                Return GetNumber(111, 1)
            End Get
            Set(ByVal value As Integer)
                SetNumber(111, 1, value)
            End Set
        End Property
    End Class

End Namespace
