Imports System.Collections
Imports System.Globalization

Module Module1

    Public DIAGRAMMA As String
    Public SOVRASCRITTO As Integer
    Public numtrend As Integer
    Public graficoint As Integer
    ''' <summary>
    ''' Each bound of 52 gives 53 slots, indices 0 to 52.
    ''' </summary>
    Public maxt(52) As Double
    Public trendgraf(52) As Double
    Public mint(52) As Double
    Public referto(52) As Integer
    Public tmedia(52) As Double
    Public durata(52) As Double
    Public ora(52) As String
    Public data(52) As String
    Public anno(52) As String
    Public allarme(52) As String
    Public TESTORA As Integer
    Public temperora As Integer
    Public Function bitizzo(ByVal numero As Integer) As String
        Dim list As Integer() = New Integer() {numero}
        Dim barray As New BitArray(list)
        Dim risp As String = ""
        Dim ii As Integer = 0
        ' Walks the 32 bits of the Int32 from most significant down, with a space every 8 bits; 5
        ' gives "00000000 00000000 00000000 00000101".
        For i = barray.Count - 1 To 0 Step -1
            If ii = 8 Then
                risp = risp + " "
                ii = 0
            End If
            If barray(i) = False Then
                risp = risp + "0"
            Else
                risp = risp + "1"
            End If
            ii = ii + 1
        Next
        Return risp
    End Function

    'funzione binario approssimato a intero
    Function BinToInt(ByVal BinaryNumber As String)
        Dim digit As Integer = Len(BinaryNumber)
        Dim y As Integer
        For i = 1 To digit
            ' The rightmost character has weight 1, so "101" gives 5.
            y += Val(Mid(BinaryNumber, digit - i + 1, 1)) * (2 ^ (i - 1))
        Next i
        Return y
    End Function

    ''binario esatto
    'funzione di conversione esadecimale intero
    Public Function StringToBinary(ByVal hexString As String) As String
        Dim number As Integer = Int32.Parse(hexString, System.Globalization.NumberStyles.HexNumber)
        ' Leading zeros are dropped: "0F" gives "1111".
        Return Convert.ToString(number, 2)
    End Function

    'funzione di conversione stringa decimale
    Public Function GetDouble(ByVal doublestring As String) As Double
        Dim sep As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim Value As Double
        ' Both "." and "," become the current separator, so "1.234,5" fails to parse and 0 is
        ' returned, as for any invalid text.
        Double.TryParse(Replace(Replace(doublestring, ".", sep), ",", sep), Value)
        Return Value
    End Function

    ''' <summary>
    ''' A word that packs two fields in its high and low byte (HH:MM, or a day and month), shown as
    ''' two 2-digit fields joined by separatore: the field after it comes from the last 8
    ''' characters of bitizzo's result, the one before it from the 8 characters ending 9 from the
    ''' right. One-digit results get a leading zero, so 8 and 5 give "08:05".
    ''' </summary>
    Public Function Due_Campi(ByVal valore As Integer, ByVal separatore As String) As String
        Dim bits As String = bitizzo(valore)
        Dim campoBasso As String = BinToInt(Microsoft.VisualBasic.Right(bits, 8))
        If Len(campoBasso) = 1 Then
            campoBasso = "0" & campoBasso
        End If
        Dim campoAlto As String = BinToInt(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(bits, 17), 8))
        If Len(campoAlto) = 1 Then
            campoAlto = "0" & campoAlto
        End If
        Return campoAlto & separatore & campoBasso
    End Function
End Module
