' Stand-in for the outside checksum library the program was built against (that library cannot
' be had). It holds only what the program calls: CRC32.GetCrc32, the standard CRC-32 (the one
' zlib computes) of the stream from its current position to its end, returned as the same 32
' bits in a signed Integer. The work is handed on to System.IO.Hashing.Crc32.

Imports System.IO

Namespace PesComplete

    Public Class CRC32
        Public Function GetCrc32(ByVal stream As Stream) As Integer
            Dim crc As New System.IO.Hashing.Crc32()
            crc.Append(stream)
            Return BitConverter.ToInt32(BitConverter.GetBytes(crc.GetCurrentHashAsUInt32()), 0)
        End Function
    End Class

End Namespace
