' Stand-in for the hot-water controller, which is a device: a Modbus RTU slave on one end of a
' pseudo-terminal pair that socat makes (the program opens the other end as its serial port).
' It answers function 3, read holding registers, for its own slave address only, from a register
' file read anew for each request: "register value" a line, "#" starts a comment, registers not
' in the file read 0. A request for another address, another function or with a wrong CRC gets
' no answer, as from a real slave.
'   mono Device.exe <pty path> <register file> [slave address, default 5]
Module Device

    Function Crc16(frame As IList(Of Byte), length As Integer) As Integer
        Dim crc = &HFFFF
        For i = 0 To length - 1
            crc = crc Xor frame(i)
            For bit = 1 To 8
                crc = If((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function

    Function LeggiRegistri(percorso As String) As Dictionary(Of Integer, Integer)
        Dim registri As New Dictionary(Of Integer, Integer)
        For Each riga In File.ReadAllLines(percorso)
            Dim campi = riga.Split("#"c)(0).Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
            If campi.Length >= 2 Then registri(CInt(campi(0))) = CInt(campi(1)) And &HFFFF
        Next
        Return registri
    End Function

    ' The reply to an 8-byte request, or Nothing where a real slave would stay silent.
    Function Rispondi(richiesta As Byte(), indirizzo As Byte, percorso As String) As Byte()
        If Crc16(richiesta, 6) <> (richiesta(6) Or CInt(richiesta(7)) << 8) Then Return Nothing
        If richiesta(0) <> indirizzo OrElse richiesta(1) <> 3 Then Return Nothing
        Dim inizio = richiesta(2) * 256 + richiesta(3), quanti = richiesta(4) * 256 + richiesta(5)
        If quanti < 1 OrElse quanti > 125 Then Return Nothing
        Dim registri = LeggiRegistri(percorso)
        Dim risposta As New List(Of Byte) From {indirizzo, 3, CByte(quanti * 2)}
        For r = inizio To inizio + quanti - 1
            Dim valore = If(registri.ContainsKey(r), registri(r), 0)
            risposta.Add(CByte(valore >> 8))
            risposta.Add(CByte(valore And &HFF))
        Next
        Dim crc = Crc16(risposta, risposta.Count)
        risposta.Add(CByte(crc And &HFF))
        risposta.Add(CByte(crc >> 8))
        Return risposta.ToArray()
    End Function

    Sub Main(args As String())
        Dim indirizzo As Byte = If(args.Length > 2, CByte(args(2)), CByte(5))
        ' One answer in advance, so that the JIT does not slow the first real one past the
        ' program's 100 ms wait.
        Dim prova As Byte() = {indirizzo, 3, 0, 0, 0, 1, 0, 0}
        Dim crcProva = Crc16(prova, 6)
        prova(6) = CByte(crcProva And &HFF)
        prova(7) = CByte(crcProva >> 8)
        Rispondi(prova, indirizzo, args(1))
        Using linea As New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Dim ricevuti As New List(Of Byte)
            Dim buffer(255) As Byte
            Do
                Dim letti = linea.Read(buffer, 0, buffer.Length)
                If letti <= 0 Then Exit Do
                ricevuti.AddRange(buffer.Take(letti))
                ' Every request of function 3 is 8 bytes long.
                Do While ricevuti.Count >= 8
                    Dim risposta = Rispondi(ricevuti.Take(8).ToArray(), indirizzo, args(1))
                    ricevuti.RemoveRange(0, 8)
                    If risposta IsNot Nothing Then
                        linea.Write(risposta, 0, risposta.Length)
                        linea.Flush()
                    End If
                Loop
            Loop
        End Using
    End Sub

End Module
