Imports System.IO.Ports

Public Class Trend

    Private serialPort As SerialPort

    ''' <summary>
    ''' Reads the controller's 52 cycle slots, one read a slot at holding register 4000 + 20 j, into
    ''' Module1's arrays, and lists the slots that hold a trend. A port that does not open or a
    ''' device that does not answer ends the read as in Form1: the message, then impostazioni.
    ''' </summary>
    Private Sub Carica_Trend()
        Try
            serialPort = New SerialPort(My.Settings.seriale, 19200, Parity.None, 8, StopBits.One)
            serialPort.Open()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            impostazioni.Show()
            Me.Hide()
            GoTo fine
        End Try

        DataGridViewX1.Rows.Clear()
        numtrend = 0

        For j = 0 To 51
            ' 17 registers (8 * 2 + 1): the 9 even words are the slot's fields and the CRC word of
            ' the reply falls on odd index 17, which is not kept.
            Dim richiesta As Byte() = Form1.ReadHoldingRegisters(My.Settings.indirizzo, 3, 4000 + 20 * j, 8 * 2 + 1)
            serialPort.Write(richiesta, 0, richiesta.Length)
            ' The reply is 3 + 34 + 2 = 39 bytes, about 20 ms at 19200 baud.
            System.Threading.Thread.Sleep(100)

            If serialPort.BytesToRead > 5 Then
                Dim buffer As Byte() = New Byte(serialPort.BytesToRead) {}
                serialPort.Read(buffer, 0, buffer.Length)
                Dim dataBuffer As Byte() = New Byte(buffer.Length - 5) {}
                Array.Copy(buffer, 3, dataBuffer, 0, dataBuffer.Length)
                Dim results As UShort() = DataType.Word.ToArray(dataBuffer)

                trendgraf(j) = results(0)
                data(j) = Due_Campi(results(2), "/")
                anno(j) = results(4)
                ora(j) = Due_Campi(results(6), ":")
                durata(j) = results(8)
                maxt(j) = results(10) / 10
                mint(j) = results(12) / 10
                tmedia(j) = results(14) / 10
                referto(j) = If(results(16) <> 0, 1, 0)
                allarme(j) = CStr(results(16))

                If trendgraf(j) <> 0 Then
                    numtrend = numtrend + 1
                    DataGridViewX1.Rows.Add(trendgraf(j), data(j), anno(j), ora(j), durata(j), maxt(j), mint(j), tmedia(j), allarme(j))
                End If
            Else
                MsgBox("Device non trovato", MsgBoxStyle.Critical, "Errore di comunicazione")
                impostazioni.Show()
                Me.Hide()
                GoTo fine
            End If
        Next

        ' All 52 slots full means the controller has begun writing over its oldest cycles.
        SOVRASCRITTO = If(numtrend = 52, 1, 0)

fine:
        serialPort.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Carica_Trend()
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.Hide()
        Grafici.Show()
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        Me.Hide()
    End Sub
End Class
