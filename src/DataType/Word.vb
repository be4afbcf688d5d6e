Namespace DataType
    ''' <summary>
    ''' Modbus registers travel high byte first: each pair of bytes becomes one UShort. An odd last
    ''' byte has no pair and is left out.
    ''' </summary>
    Public Class Word
        Public Shared Function ToArray(ByVal bytes As Byte()) As UShort()
            Dim valori(bytes.Length \ 2 - 1) As UShort
            For i = 0 To valori.Length - 1
                valori(i) = CUShort(bytes(2 * i)) << 8 Or bytes(2 * i + 1)
            Next
            Return valori
        End Function
    End Class
End Namespace
