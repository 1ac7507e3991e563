' zlibtool.exe: a stand-in for the outside zlib tool the editor runs in its Temp folder.
'   zlibtool X -d   reads X (zlib data: 2-byte header, deflate stream, big-endian Adler-32)
'                   and writes X.unzlib with the decompressed bytes.
'   zlibtool X      reads X and writes X.zlib (header 78 9C, deflate stream, Adler-32).
' Paths are relative to the current directory. On a bad input it prints a message to stderr,
' writes nothing and exits with a non-zero code.
Imports System.IO
Imports System.IO.Compression

Module Program

    Function Main(ByVal args As String()) As Integer
        Dim input As String = Nothing
        Dim unpack As Boolean = False
        For Each a As String In args
            If a = "-d" Then
                unpack = True
            ElseIf input Is Nothing Then
                input = a
            Else
                Return Fail("too many arguments")
            End If
        Next
        If input Is Nothing Then
            Console.Error.WriteLine("usage: zlibtool <file> [-d]")
            Return 1
        End If
        If Not File.Exists(input) Then Return Fail("file not found: " & input)

        Try
            Dim data As Byte() = File.ReadAllBytes(input)
            If unpack Then
                File.WriteAllBytes(input & ".unzlib", Decompress(data))
            Else
                File.WriteAllBytes(input & ".zlib", Compress(data))
            End If
        Catch ex As Exception
            Return Fail(input & ": " & ex.Message)
        End Try
        Return 0
    End Function

    Private Function Fail(ByVal message As String) As Integer
        Console.Error.WriteLine("zlibtool: " & message)
        Return 2
    End Function

    Private Function Decompress(ByVal data As Byte()) As Byte()
        If data.Length < 6 Then Throw New InvalidDataException("too short for zlib data")
        Dim cmf As Integer = data(0)
        Dim flg As Integer = data(1)
        If (cmf And &HF) <> 8 OrElse (cmf >> 4) > 7 OrElse (cmf * 256 + flg) Mod 31 <> 0 Then
            Throw New InvalidDataException("no zlib header")
        End If
        If (flg And &H20) <> 0 Then Throw New InvalidDataException("preset dictionary not supported")

        Dim result As Byte()
        Using source As New MemoryStream(data, 2, data.Length - 2)
            Using inflater As New DeflateStream(source, CompressionMode.Decompress)
                Using target As New MemoryStream()
                    inflater.CopyTo(target)
                    result = target.ToArray()
                End Using
            End Using
        End Using

        ' The trailer is the last four bytes of the file.
        Dim n As Integer = data.Length
        Dim stored As UInteger = (CUInt(data(n - 4)) << 24) Or (CUInt(data(n - 3)) << 16) Or (CUInt(data(n - 2)) << 8) Or CUInt(data(n - 1))
        If stored <> Adler32(result) Then Throw New InvalidDataException("Adler-32 mismatch (damaged or truncated data)")
        Return result
    End Function

    Private Function Compress(ByVal data As Byte()) As Byte()
        Using target As New MemoryStream()
            target.WriteByte(&H78)
            target.WriteByte(&H9C)
            Using deflater As New DeflateStream(target, CompressionMode.Compress, True)
                deflater.Write(data, 0, data.Length)
            End Using
            Dim sum As UInteger = Adler32(data)
            target.WriteByte(CByte((sum >> 24) And &HFF))
            target.WriteByte(CByte((sum >> 16) And &HFF))
            target.WriteByte(CByte((sum >> 8) And &HFF))
            target.WriteByte(CByte(sum And &HFF))
            Return target.ToArray()
        End Using
    End Function

    Private Function Adler32(ByVal data As Byte()) As UInteger
        Dim a As UInteger = 1
        Dim b As UInteger = 0
        For Each x As Byte In data
            a = (a + x) Mod 65521UI
            b = (b + a) Mod 65521UI
        Next
        Return (b << 16) Or a
    End Function

End Module
