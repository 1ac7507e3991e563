' A dialog that keeps Form1 disabled while it is open and re-enables and refocuses it when NO is
' clicked, plus a shared helper that reports a file's size as a string.
Imports System.IO
Imports PES2008Lib
Imports PES2010Lib
Public Class Form2
    Public Shared komplett() As Byte
    Public Shared komplettData1() As Byte
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays disabled until NO_Click re-enables it.
        Form1.Enabled = False

    End Sub

    Private Sub NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NO.Click
        Form1.Enabled = True
        Form1.Focus()
        ' Form1 is re-enabled before this form closes so that focus can return to it.
        Me.Close()
    End Sub


    Public Shared Function GetFileSize(ByVal path As String) As String
        Try
            Dim inf As New System.IO.FileInfo(path)
            Dim siz As Long
            ' A missing file counts as size 0, so it returns "0" rather than throwing.
            If Not inf.Exists Then
                siz = 0
            Else
                siz = inf.Length
            End If

            ' Every branch returns the exact byte count as bare digits with no unit.
            Select Case siz
                Case 0 To 1023
                    Return siz
                Case 1024 To 1048575
                    Return Format(siz, "0")
                Case 1048576 To 1073741823
                    Return Format(siz, "0")
                Case Is > 1073741823
                    Return Format(siz, "0")
                ' Only a negative size reaches this branch, and FileInfo.Length is never negative.
                Case Else
                    Return "0 bytes"
            End Select
        Catch ex As Exception
            ' Any exception, such as an invalid path, returns "0 bytes" rather than the bare "0"
            ' given for a missing file.
            Return "0 bytes"
        End Try

    End Function

End Class
