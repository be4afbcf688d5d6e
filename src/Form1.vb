' Polls one serial device with Modbus RTU read-holding-registers requests and shows the replies in
' grids and labels on this form. Form1_Load sets up the four grids with row names and register
' numbers, then starts Timer1. Each tick reads the status block at register 0, then the parameter
' block at 1000, then the factory block at 2000. Each read opens the shared serialPort, writes the
' request, waits a fixed 100 ms, reads what has arrived and closes the port. Every reader keeps
' only every other received word, writing word 2k to grid row k, and copies its value column into
' the Parametri form's grid while that form is visible.
Imports System.IO.Ports


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'serial communication
    Public seriale As String
    ''' <summary>
    ''' Set to 1 when the parameter read gets no reply; this file never resets it.
    ''' </summary>
    Public errore As Integer

    ''' <summary>
    ''' Replaced with a new port on every read and closed in each reader's Finally, so no port stays
    ''' open between ticks.
    ''' </summary>
    Private serialPort As SerialPort

    ''' <summary>
    ''' Parameter grid, built by Tabella_Parametri and filled by Carica_Tab_Parametri. Column 0
    ''' holds a register number, column 1 a name and column 2 the value.
    ''' </summary>
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents txtSendMsg As System.Windows.Forms.TextBox
    Friend WithEvents txtReceiMsg As System.Windows.Forms.TextBox
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Status grid of 19 rows, 0 to 18, filled by Carica_Tab_Stato and read back by index to set
    ''' the labels.
    ''' </summary>
    Friend WithEvents DataGridViewX2 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' Factory grid of 8 rows, filled by Carica_Tab_Fabbrica.
    ''' </summary>
    Friend WithEvents DataGridViewX3 As DevComponents.DotNetBar.Controls.DataGridViewX
    ''' <summary>
    ''' Control grid of 5 rows; none of the readers in this file write to it.
    ''' </summary>
    Friend WithEvents DataGridViewX4 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    ''' <summary>
    ''' Also works as a stop flag: a reader that fails sets Enabled to False, and Timer1_Tick checks
    ''' that flag before the next read.
    ''' </summary>
    Friend WithEvents Timer1 As Windows.Forms.Timer
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents Label7 As Windows.Forms.Label


    ''' <summary>
    ''' Rebuilds the 27 parameter rows. It must run before Carica_Tab_Parametri, which writes column
    ''' 2 by row index and throws on a row that does not exist.
    ''' </summary>
    Private Sub Tabella_Parametri()

        DataGridViewX1.Rows.Clear() 'eliminazione dei valori di griglia presenti
        Dim j As Integer = 0 'contatore dei cicli for necessari ad assegnare i valori di griglia

        For j = 0 To 26 Step 1 'ciclo for da eseguire fino ad ottenere tutta la tabellazione dei parametri
            Dim nuovaRiga As New DataGridViewRow()
            DataGridViewX1.Rows.Add(nuovaRiga) 'aggiunge le righe necessarie
            ' Column 0 shows 1000 + j, but Carica_Tab_Parametri fills row j from word 2j of its
            ' read. For example, row 22 comes from word 44.
            DataGridViewX1.Rows(j).Cells(0).Value = 1000 + j 'dalla prima colonna con i valori 0...
        Next



        'tutte le tipologie di parametro valori numero verranno sommati ai 1000 per avere gli indici corrispondenti
        DataGridViewX1.Rows(0).Cells(1).Value = "Ore:Minuti"
        DataGridViewX1.Rows(1).Cells(1).Value = "Giorno Settimana"
        DataGridViewX1.Rows(2).Cells(1).Value = "Giorno del Mese"
        DataGridViewX1.Rows(3).Cells(1).Value = "Mese"
        DataGridViewX1.Rows(4).Cells(1).Value = "Anno"

        DataGridViewX1.Rows(5).Cells(1).Value = "Antileg Giorno settimana"
        DataGridViewX1.Rows(6).Cells(1).Value = "Anitleg Ore:Minuti"

        DataGridViewX1.Rows(7).Cells(1).Value = "Tipo ricircolo"


        'parametri di ricircolo
        DataGridViewX1.Rows(8).Cells(1).Value = "Giorno 1 ON" 'utente
        DataGridViewX1.Rows(9).Cells(1).Value = "Giorno 1 OFF"
        DataGridViewX1.Rows(10).Cells(1).Value = "Giorno 2 ON"
        DataGridViewX1.Rows(11).Cells(1).Value = "Giorno 2 OFF"
        DataGridViewX1.Rows(12).Cells(1).Value = "Giorno 3 ON"
        DataGridViewX1.Rows(13).Cells(1).Value = "Giorno 3 OFF"
        DataGridViewX1.Rows(14).Cells(1).Value = "Giorno 4 ON"
        DataGridViewX1.Rows(15).Cells(1).Value = "Giorno 4 OFF"
        DataGridViewX1.Rows(16).Cells(1).Value = "Giorno 5 ON"
        DataGridViewX1.Rows(17).Cells(1).Value = "Giorno 5 OFF"
        DataGridViewX1.Rows(18).Cells(1).Value = "Giorno 6 ON"
        DataGridViewX1.Rows(19).Cells(1).Value = "Giorno 6 OFF"
        DataGridViewX1.Rows(20).Cells(1).Value = "Giorno 7 ON"
        DataGridViewX1.Rows(21).Cells(1).Value = "Giorno 7 OFF" '/utente

        DataGridViewX1.Rows(22).Cells(1).Value = "Tempo Campionamento"
        DataGridViewX1.Rows(23).Cells(1).Value = "Delta T Ricircolo"

        DataGridViewX1.Rows(24).Cells(1).Value = "Modbus address"
        DataGridViewX1.Rows(25).Cells(1).Value = "Setpoint ACS "
        DataGridViewX1.Rows(26).Cells(1).Value = "Campionamento pompa "


    End Sub

    ''' <summary>
    ''' Rebuilds 8 factory rows labelled 2000 to 2007. Carica_Tab_Fabbrica later puts word 2j,
    ''' divided by 100, in row j.
    ''' </summary>
    Private Sub Tabella_Fabbrica()

        DataGridViewX3.Rows.Clear()
        Dim j As Integer = 0 'contatore dei cicli for necessari ad assegnare i valori di griglia


        For j = 0 To 7 Step 1

            Dim nuovaRiga As New DataGridViewRow()
            DataGridViewX3.Rows.Add(nuovaRiga)
            DataGridViewX3.Rows(j).Cells(0).Value = 2000 + j 'dalla prima colonna con i valori 0...
        Next

        DataGridViewX3.Rows(0).Cells(1).Value = "Abilita modifiche fabbrica"

        DataGridViewX3.Rows(1).Cells(1).Value = "1Kp"
        DataGridViewX3.Rows(2).Cells(1).Value = "1Kd"
        DataGridViewX3.Rows(3).Cells(1).Value = "1Ki"
        DataGridViewX3.Rows(4).Cells(1).Value = "2Kp"
        DataGridViewX3.Rows(5).Cells(1).Value = "2Kd"
        DataGridViewX3.Rows(6).Cells(1).Value = "2Ki"
        DataGridViewX3.Rows(7).Cells(1).Value = "F1"

    End Sub
    ''' <summary>
    ''' Rebuilds 5 control rows labelled 3000 to 3004, with names only.
    ''' </summary>
    Private Sub Tabella_ctrl()

        DataGridViewX4.Rows.Clear()
        Dim j As Integer = 0 'contatore dei cicli for necessari ad assegnare i valori di griglia


        For j = 0 To 4 Step 1
            'fino ad ottenere tutta la tabellazione dei parametri

            Dim nuovaRiga As New DataGridViewRow()
            DataGridViewX4.Rows.Add(nuovaRiga) 'aggiunge le righe necessarie
            DataGridViewX4.Rows(j).Cells(0).Value = 3000 + j 'dalla prima colonna con i valori 0...
        Next

        DataGridViewX4.Rows(0).Cells(1).Value = "Forzatura Caldo"
        DataGridViewX4.Rows(1).Cells(1).Value = "Forzatura Freddo"
        DataGridViewX4.Rows(2).Cells(1).Value = "Attivazione ciclio Antileg."
        DataGridViewX4.Rows(3).Cells(1).Value = "Comando Pompa ricircolo"
        DataGridViewX4.Rows(4).Cells(1).Value = "Comando Remoto"

    End Sub
    ''' <summary>
    ''' Reads 37 registers from address 0 and decodes them into the status grid and labels. If the
    ''' port cannot open or no reply arrives, it stops Timer1, shows impostazioni and hides this
    ''' form.
    ''' </summary>
    Private Sub Carica_Tab_Stato()
        Try

            ' 19200 baud, no parity, 8 data bits and 1 stop bit. The port name comes from
            ' My.Settings.seriale.
            serialPort = New SerialPort(My.Settings.seriale, 19200, Parity.None, 8, StopBits.One)

            serialPort.Open()
        Catch ex As Exception
            Timer1.Enabled = False
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            impostazioni.Show()
            Me.Hide()
            ' Jumping from the Catch skips the second Try, so Close is not called on a port that
            ' failed to open.
            GoTo fine
        End Try
        Try

            Dim slaveAddress As Byte = My.Settings.indirizzo
            Dim functionCode As Byte = 3
            Dim startAddress As UShort = 0
            ' 37 registers give words 0 to 36, and the even ones fill rows 0 to 18. The count goes
            ' into the frame as bytes 00 25.
            Dim registerCount As UShort = 17 * 2 + 3


            Dim data As Byte() = ReadHoldingRegisters(slaveAddress, functionCode, startAddress, registerCount)
            Me.txtSendMsg.Text = DisplayValue(data)
            serialPort.Write(data, 0, data.Length)

            ' The reply is 3 + 74 + 2 = 79 bytes, about 41 ms at 10 bits per byte. The timer tick
            ' runs on the UI thread, so the form is frozen during the wait.
            System.Threading.Thread.Sleep(100)

            ' Anything up to 5 bytes counts as no reply, including a 5-byte Modbus exception
            ' response.
            If (serialPort.BytesToRead > 5) Then
                ' New Byte(n) has n + 1 elements. With 79 bytes waiting, buffer holds 80, and the
                ' last one stays 0.
                Dim buffer As Byte() = New Byte(serialPort.BytesToRead) {}
                serialPort.Read(buffer, 0, buffer.Length)
                Me.txtReceiMsg.Text = DisplayValue(buffer)

                ' The length is buffer.Length - 4. Copying from index 3 takes everything after the
                ' address, function and byte-count bytes. For a 79-byte reply that is 76 bytes: 74
                ' data bytes plus the 2 CRC bytes.
                Dim dataBuffer As Byte() = New Byte(buffer.Length - 5) {}
                Array.Copy(buffer, 3, dataBuffer, 0, dataBuffer.Length)

                Dim results As UShort() = DataType.Word.ToArray(dataBuffer)

                Me.txtResult.Text = String.Empty

                Dim cicli As Integer = 0
                Dim cicli2 As Integer = 0

                For Each value As UShort In results
                    Me.txtResult.Text += String.Format("{0}/", value)

                    ' Only even word indexes are kept, and cicli2 counts the rows filled. If more
                    ' words arrive than the grid has rows, Rows(cicli2) past row 18 throws, and
                    ' the Finally still closes the port.
                    If cicli Mod 2 = 0 Then

                        Select Case cicli2

                            Case 10
                                ' Row 10 is the operating mode and is mirrored in Label1. Any value
                                ' not listed shows ERROR.
                                Select Case value

                                    Case 0
                                        Label1.Text = "POWER ON"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "POWER ON"
                                    Case 2
                                        Label1.Text = "OFF"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "OFF"
                                    Case 3
                                        Label1.Text = "REGOLAZIONE"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "REGOLAZIONE"
                                    Case 4
                                        Label1.Text = "ANTILEGIONELLA"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "ANTILEGIONELLA"
                                    Case 5
                                        Label1.Text = "MANUALE"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "MANUALE"
                                    Case 6
                                        Label1.Text = "PROG. UTENTE"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "PROG. UTENTE"
                                    Case 7
                                        Label1.Text = "PROG. TECNICO"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "PROG. TECNICO"
                                    Case 8, 9
                                        Label1.Text = "PROG. PID"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "PROG. PID"
                                    Case 10
                                        Label1.Text = "PROG. RESET"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "PROG. RESET"
                                    Case Else
                                        Label1.Text = "ERROR"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "ERROR"

                                End Select

                            ' Row 9 holds the alarm code. Label5 is set only for code 1, and
                            ' Label3 only for 64 and 65. The other listed codes change only the
                            ' grid, and an unlisted code is shown as its number.
                            Case 9

                                Select Case value

                                    Case 1
                                        Label5.Text = "AL1"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "AL1"
                                    Case 2
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "ALot"
                                    Case 4
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "ALbt"
                                    Case 8
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "ALd"
                                    Case 64
                                        Label3.Text = "AL2"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "AL2"
                                    Case 65
                                        Label3.Text = "AL1+AL2"
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "AL1+AL2"
                                    Case 96
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "AL2"
                                    Case 0
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "NESSUNO"
                                    Case 32
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "Al2"
                                    Case 33
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "Al1"
                                    Case Else
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = value

                                End Select


                            Case 11, 12, 13
                                ' The / operator gives a Double, so 452 is shown as 45.2.
                                DataGridViewX2.Rows(cicli2).Cells(2).Value = (value / 10)
                            Case 14
                                ' Row 14 shows DISATTIVO for 0 and ATTIVO for 1; any other value
                                ' is shown as its number.
                                Select Case value
                                    Case 0
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "DISATTIVO"
                                    Case 1
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "ATTIVO"
                                    Case Else
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = value

                                End Select
                            Case 16
                                ' Row 16 shows OFF for 0 and ON for 1; Label4 later copies this
                                ' text.
                                Select Case value

                                    Case 0
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "OFF"
                                    Case 1
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = "ON"
                                    Case Else
                                        DataGridViewX2.Rows(cicli2).Cells(2).Value = value

                                End Select
                            Case Else
                                DataGridViewX2.Rows(cicli2).Cells(2).Value = value
                        End Select

                        cicli2 = cicli2 + 1

                    End If
                    cicli = cicli + 1
                Next



            Else
                Timer1.Enabled = False
                MsgBox("Device non trovato", MsgBoxStyle.Critical, "Errore di comunicazione")
                impostazioni.Show()
                Me.Hide()
                GoTo fine

            End If


            'tabella stato

            Dim stringa As String = DataGridViewX2.Rows(17).Cells(2).Value.ToString + " %"
            ' stringa reads row 17 without a check. If no reply has filled that row yet, its Value
            ' is Nothing and ToString throws.
            Label2.Text = stringa


            ' A successful decode hides impostazioni again, including after a failure path on an
            ' earlier tick showed it.
            impostazioni.Hide()

            ' Label3 shows the row 12 temperature, for example "45.2 °C". The exception is when it
            ' already holds an alarm text set in the row 9 step; this method does not write the
            ' temperature over that text.
            If Label3.Text <> "AL2" And Label3.Text <> "AL1+AL2" Then
                Label3.Text = DataGridViewX2.Rows(12).Cells(2).Value & " " & "°C"
            End If

            ' Same rule for Label5 with row 11. Its alarm text comes only from code 1 above.
            If Label5.Text <> "AL1" And Label5.Text <> "AL1+AL2" Then
                Label5.Text = DataGridViewX2.Rows(11).Cells(2).Value & " " & "°C"
            End If

            Label4.Text = DataGridViewX2.Rows(16).Cells(2).Value




            Label9.Text = "Ultimo Ciclo: " & DataGridViewX2.Rows(18).Cells(2).Value
            Label8.Text = "Allarmi: " & DataGridViewX2.Rows(9).Cells(2).Value

            stringa = DataGridViewX2.Rows(15).Cells(2).Value.ToString + " %"
            Label7.Text = "Avanzamento ciclo: " & stringa

            Label6.Text = "Temp. sonda ricircolo: " & DataGridViewX2.Rows(12).Cells(2).Value


            'non modifica pagina 1
            If Parametri.Visible Then

                ' Copies by row index, so Parametri.StatoDgv needs at least as many rows as the 19
                ' here.
                For Each riga As DataGridViewRow In DataGridViewX2.Rows
                    Parametri.StatoDgv.Rows(riga.Index).Cells(2).Value = riga.Cells(2).Value
                Next

            End If

        Finally
            ' The port opened above is closed on every path, an exception included.
            serialPort.Close()
        End Try
fine:

    End Sub

    ''' <summary>
    ''' Reads 53 registers from 1000 into the parameter grid. On an open failure it only stops
    ''' Timer1 and shows the message. If no reply arrives, it also shows impostazioni, sets errore
    ''' and hides this form.
    ''' </summary>
    Private Sub Carica_Tab_Parametri()

        Try

            serialPort = New SerialPort(My.Settings.seriale, 19200, Parity.None, 8, StopBits.One)

            serialPort.Open()
        Catch ex As Exception
            Timer1.Enabled = False
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GoTo fine
        End Try
        Try

            Dim slaveAddress As Byte = My.Settings.indirizzo
            Dim functionCode As Byte = 3
            Dim startAddress As UShort = 1000
            ' 53 registers starting at 1000 give 27 kept words for rows 0 to 26. The reply is
            ' 3 + 106 + 2 = 111 bytes, about 58 ms at 19200 baud.
            Dim registerCount As UShort = 26 * 2 + 1


            Dim data As Byte() = ReadHoldingRegisters(slaveAddress, functionCode, startAddress, registerCount)
            Me.txtSendMsg.Text = DisplayValue(data)
            ' Start 1000 is &H03E8 and goes into the frame as 03 E8; the count goes as 00 35.
            serialPort.Write(data, 0, data.Length)

            System.Threading.Thread.Sleep(100)

            If (serialPort.BytesToRead > 5) Then

                Dim buffer As Byte() = New Byte(serialPort.BytesToRead) {}
                serialPort.Read(buffer, 0, buffer.Length)
                Me.txtReceiMsg.Text = DisplayValue(buffer)

                Dim dataBuffer As Byte() = New Byte(buffer.Length - 5) {}
                Array.Copy(buffer, 3, dataBuffer, 0, dataBuffer.Length)

                Dim results As UShort() = DataType.Word.ToArray(dataBuffer)

                Me.txtResult.Text = String.Empty


                Dim cicli As Integer = 0
                Dim cicli2 As Integer = 0
                Dim appoggio As String

                For Each value As UShort In results
                    Me.txtResult.Text += String.Format("{0}/", value)

                    If cicli Mod 2 = 0 Then

                        appoggio = String.Format("{0}" & vbCrLf, value)
                        ' These words fill rows 0, 6 and 8 to 21, the time and on/off rows.
                        ' Due_Campi formats each one with ":" as its separator.
                        If cicli = 0 Or cicli = 12 Or cicli = 16 Or cicli = 18 Or cicli = 20 Or cicli = 22 Or cicli = 24 Or cicli = 26 Or cicli = 28 Or cicli = 30 Or cicli = 32 Or cicli = 34 Or cicli = 36 Or cicli = 38 Or cicli = 40 Or cicli = 42 Then
                            DataGridViewX1.Rows(cicli2).Cells(2).Value = Due_Campi(value, ":")

                        Else
                            ' Word 44 fills row 22, divided by 10, so 35 becomes 3.5.
                            If cicli = 44 Then
                                DataGridViewX1.Rows(cicli2).Cells(2).Value = value / 10
                            Else
                                ' Every other row gets the number as text with a line break on the
                                ' end.
                                DataGridViewX1.Rows(cicli2).Cells(2).Value = appoggio

                            End If

                        End If



                        cicli2 = cicli2 + 1


                    End If

                    cicli = cicli + 1
                Next

            Else
                Timer1.Enabled = False
                MsgBox("Device not found", MsgBoxStyle.Critical, "Comication Error")
                impostazioni.Show()
                ' Only this failure path sets errore.
                errore = 1

                Me.Hide()
                GoTo fine

            End If

            'modifiche non in primo piano pagina 1

            If Parametri.Visible Then

                For Each riga As DataGridViewRow In DataGridViewX1.Rows
                    Parametri.ParametriDgv.Rows(riga.Index).Cells(2).Value = riga.Cells(2).Value
                Next

            End If
        Finally
            serialPort.Close()
        End Try
fine:

    End Sub

    ''' <summary>
    ''' Reads 15 registers from 2000 into the factory grid. It has no branch for a short reply: the
    ''' grid keeps its old values, Timer1 keeps running, and the mirror to Parametri still happens.
    ''' </summary>
    Private Sub Carica_Tab_Fabbrica()
        Try

            serialPort = New SerialPort(My.Settings.seriale, 19200, Parity.None, 8, StopBits.One)

            serialPort.Open()
        Catch ex As Exception
            Timer1.Enabled = False
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GoTo fine
        End Try
        Try

            Dim slaveAddress As Byte = My.Settings.indirizzo
            Dim functionCode As Byte = 3
            Dim startAddress As UShort = 2000
            ' 15 registers give words 0 to 14, and the even ones fill rows 0 to 7. The reply is 35
            ' bytes, about 18 ms. Start 2000 goes into the frame as 07 D0.
            Dim registerCount As UShort = 7 * 2 + 1


            Dim data As Byte() = ReadHoldingRegisters(slaveAddress, functionCode, startAddress, registerCount)
            Me.txtSendMsg.Text = DisplayValue(data)
            serialPort.Write(data, 0, data.Length)

            System.Threading.Thread.Sleep(100)

            If (serialPort.BytesToRead > 5) Then
                Dim buffer As Byte() = New Byte(serialPort.BytesToRead) {}
                serialPort.Read(buffer, 0, buffer.Length)
                Me.txtReceiMsg.Text = DisplayValue(buffer)

                Dim dataBuffer As Byte() = New Byte(buffer.Length - 5) {}
                Array.Copy(buffer, 3, dataBuffer, 0, dataBuffer.Length)

                Dim results As UShort() = DataType.Word.ToArray(dataBuffer)

                Me.txtResult.Text = String.Empty

                Dim cicli As Integer = 0
                Dim cicli2 As Integer = 0


                For Each value As UShort In results
                    Me.txtResult.Text += String.Format("{0}/", value)

                    If cicli Mod 2 = 0 Then

                        ' Every factory value is divided by 100, so 250 becomes 2.5.
                        DataGridViewX3.Rows(cicli2).Cells(2).Value = value / 100


                        cicli2 = cicli2 + 1

                    End If
                    cicli = cicli + 1

                Next

            End If

            'modifche non in primo piano pagina 1
            If Parametri.Visible Then

                ' This copy runs even when no new reply was decoded on this tick.
                For Each riga As DataGridViewRow In DataGridViewX3.Rows
                    Parametri.FabbricaDgv.Rows(riga.Index).Cells(2).Value = riga.Cells(2).Value
                Next

            End If

        Finally
            serialPort.Close()
        End Try
fine:

    End Sub

    ''' <summary>
    ''' This builds the 19 status rows 0 to 18 that Carica_Tab_Stato fills. Only the rows that the
    ''' labels name get a name.
    ''' </summary>
    Private Sub Tabella_Stato()

        DataGridViewX2.Rows.Clear()
        Dim j As Integer = 0

        For j = 0 To 18 Step 1
            Dim nuovaRiga As New DataGridViewRow()
            DataGridViewX2.Rows.Add(nuovaRiga)
            ' Column 0 holds the row index itself, not a register number as in the other grids.
            DataGridViewX2.Rows(j).Cells(0).Value = j
        Next

        DataGridViewX2.Rows(9).Cells(1).Value = "Allarmi"
        DataGridViewX2.Rows(12).Cells(1).Value = "Temp. sonda ricircolo"
        DataGridViewX2.Rows(15).Cells(1).Value = "Avanzamento ciclo"
        DataGridViewX2.Rows(18).Cells(1).Value = "Ultimo Ciclo"

    End Sub

    ''' <summary>
    ''' The grids are built before Timer1 starts, so the first reads find every row in place.
    ''' Label24 shows the configured slave address.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tabella_Stato()
        Tabella_Parametri()
        Tabella_Fabbrica()
        Tabella_ctrl()
        Label24.Text = My.Settings.indirizzo
        Timer1.Enabled = True
    End Sub

    ' Ogni lettura che ferma Timer1 (porta non aperta, device che non risponde) chiude il giro.
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Carica_Tab_Stato()
        If Not Timer1.Enabled Then Exit Sub
        Carica_Tab_Parametri()
        If Not Timer1.Enabled Then Exit Sub
        Carica_Tab_Fabbrica()
    End Sub

    ''' <summary>
    ''' The Modbus RTU request: slave, function, start and count high byte first, then the CRC-16
    ''' (polynomial A001, initial FFFF) low byte first.
    ''' </summary>
    Public Shared Function ReadHoldingRegisters(ByVal slaveAddress As Byte, ByVal functionCode As Byte, ByVal startAddress As UShort, ByVal registerCount As UShort) As Byte()
        ' Bytes 6 and 7 stay 0 until the CRC is computed. For example, start 1000 and count 53
        ' give the bytes 03 E8 00 35.
        Dim frame As Byte() = {slaveAddress, functionCode, CByte(startAddress >> 8), CByte(startAddress And &HFF), CByte(registerCount >> 8), CByte(registerCount And &HFF), 0, 0}
        Dim crc As Integer = &HFFFF
        ' The CRC covers only the first six bytes, the ones before its own two slots.
        For i = 0 To 5
            crc = crc Xor frame(i)
            For bit = 1 To 8
                If (crc And 1) = 1 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc = crc >> 1
                End If
            Next
        Next
        ' Only the low 16 bits remain, so the mask and the shift split the CRC into its two bytes,
        ' low byte first.
        frame(6) = CByte(crc And &HFF)
        frame(7) = CByte(crc >> 8)
        Return frame
    End Function

    ' I byte di una trama come testo esadecimale, per le caselle dei messaggi.
    Public Shared Function DisplayValue(ByVal values As Byte()) As String
        ' Each byte becomes two uppercase hex digits, so {1, 3, 255} becomes "01 03 FF".
        Return String.Join(" ", values.Select(Function(b) b.ToString("X2")))
    End Function

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' This shows the same impostazioni form that the failure paths open.
        impostazioni.Show()
    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        ' While Parametri is visible, each reader also copies its values into that form's grids.
        Parametri.Show()
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        Trend.Show()
    End Sub

End Class
