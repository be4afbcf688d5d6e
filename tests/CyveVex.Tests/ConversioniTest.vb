Imports CyveVex

' The request frame, the word decoding and Module1's conversions that every read rests on.
Public Class ConversioniTest

    <Fact>
    Public Sub Richiesta_HaIlCrcModbusInCoda()
        ' Read 10 registers from 0 on slave 1: the CRC of this well-known request is C5 CD.
        Dim frame = Form1.ReadHoldingRegisters(1, 3, 0, 10)
        Assert.Equal("01 03 00 00 00 0A C5 CD", Form1.DisplayValue(frame))
        Assert.Equal("05 03 07 D0 00 0F 04 C7", Form1.DisplayValue(Form1.ReadHoldingRegisters(5, 3, 2000, 15)))
    End Sub

    <Fact>
    Public Sub Word_UnisceICoppieDiByteAltoPerPrimo()
        Assert.Equal(New UShort() {&H1234US, &HFFFEUS}, DataType.Word.ToArray(New Byte() {&H12, &H34, &HFF, &HFE, &H7}))
        Assert.Empty(DataType.Word.ToArray(New Byte() {}))
    End Sub

    <Fact>
    Public Sub Module1_Conversioni()
        Assert.Equal("00000000 00000000 00000000 00000101", bitizzo(5))
        Assert.Equal("11111111 11111111 11111111 11111111", bitizzo(-1))
        Assert.Equal(5, BinToInt("101"))
        Assert.Equal(0, BinToInt(""))
        Assert.Equal("1111", StringToBinary("0F"))
        Assert.Equal("0", StringToBinary("00"))
        Assert.Equal(1.5, GetDouble("1,5"))
        Assert.Equal(1.5, GetDouble("1.5"))
        Assert.Equal(0.0, GetDouble("1.234,5"))
        Assert.Equal(0.0, GetDouble("abc"))
    End Sub

End Class
