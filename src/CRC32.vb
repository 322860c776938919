Namespace PesComplete

    ' Standard CRC-32 (zip, PNG), handed on to System.IO.Hashing.
    Public Class CRC32

        Public Function GetCrc32(ByVal stream As IO.Stream) As Integer

            Dim crc As New System.IO.Hashing.Crc32
            crc.Append(stream)

            ' The hash bytes come low byte first; read as an Integer, a value above
            ' Int32.MaxValue turns into its negative twin.
            Return BitConverter.ToInt32(crc.GetCurrentHash(), 0)

        End Function

    End Class

End Namespace
