' Turns a file path into a readable size string: the file's byte length is read through FileInfo,
' then a Select Case picks bytes, KB, MB or GB.
Imports System.IO

Public Class Size

    Public Shared Function GetFileSize(ByVal path As String) As String
        Dim sz As System.IO.FileInfo
        Dim len As Long

        Try
            sz = New System.IO.FileInfo(path)

            ' A missing file counts as zero length and yields "0 Bytes" rather than an error.
            If Not sz.Exists Then
                len = 0
            Else
                len = sz.Length()
            End If
            Select Case len
                ' Each branch scales to its unit, e.g. 512 gives "512 Bytes" and 1536 "1.50 KB";
                ' the zero fallbacks spell "bytes" in lowercase.
                Case 0 To 1023
                    GetFileSize = len & " Bytes"

                Case 1024 To 1048575
                    GetFileSize = Format(len / 1024, "0.00") & " KB"

                Case 1048576 To 1073741823
                    GetFileSize = Format(len / 1048576, "0.00") & " MB"

                Case Is > 1073741823
                    GetFileSize = Format(len / 1073741824, "0.00") & " GB"

                Case Else
                    GetFileSize = "0 bytes"

            End Select
        Catch ex As Exception
            ' Any exception, such as the FileInfo constructor rejecting the path, yields "0 bytes"
            ' instead of propagating.
            GetFileSize = "0 bytes"
        End Try

    End Function
End Class
