Imports System.IO

Public Class Size

    ''' <summary>
    ''' A missing file and any exception both give zero text instead of an error.
    ''' </summary>
    Public Shared Function GetFileSize(ByVal path As String) As String
        Dim sz As System.IO.FileInfo
        Dim len As Single

        Try
            sz = New System.IO.FileInfo(path)

            If Not sz.Exists Then
                len = 0
            Else
                ' The Long length is stored in a Single, so very large sizes are not kept to the
                ' exact byte.
                len = sz.Length()
            End If
            Select Case len
                ' Only this branch adds a unit, e.g. 512 gives "512 Bytes"; the zero fallbacks
                ' spell "bytes" in lowercase.
                Case 0 To 1023
                    GetFileSize = len & " Bytes"

                Case 1024 To 1048575
                    GetFileSize = Format(len, "")

                Case 1048576 To 1043741823
                    GetFileSize = Format(len, "")

                Case Is > 1043741823
                    GetFileSize = Format(len, "")

                Case Else
                    GetFileSize = "0 bytes"

            End Select
        Catch ex As Exception
            GetFileSize = "0 bytes"
        End Try

    End Function
End Class
