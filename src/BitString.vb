''' <summary>
''' Bit strings for the radar colours: the digits run least-significant bit first.
''' </summary>
Public Class BitString

    ''' <summary>
    ''' The binary digits of zahl, lowest bit first, without padding; 0 gives "".
    ''' </summary>
    Public Function binäreZahl(ByVal zahl As Integer) As String
        Dim bits As String = ""
        Do While zahl > 0
            bits = bits & (zahl Mod 2).ToString()
            zahl = zahl \ 2
        Loop
        Return bits
    End Function

    ''' <summary>
    ''' Reads a bit string written lowest bit first back to its number.
    ''' </summary>
    Public Function dezimalZahl(ByVal bits As String) As Integer
        Dim zahl As Integer = 0
        For i As Integer = bits.Length - 1 To 0 Step -1
            zahl = zahl * 2
            If bits.Chars(i) = "1"c Then
                zahl = zahl + 1
            End If
        Next
        Return zahl
    End Function

End Class
