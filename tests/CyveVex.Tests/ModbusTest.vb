Imports CyveVex

' Form1's reading code against the device stand-in, as Timer1's tick runs it.
Public Class ModbusTest

    Private Shared Function Campione() As Dictionary(Of Integer, Integer)
        Return New Dictionary(Of Integer, Integer) From {
            {18, 0}, {20, 3}, {22, 605}, {24, 452}, {28, 1}, {30, 40}, {32, 1}, {34, 75}, {36, 12},
            {1000, 14 * 256 + 35}, {1002, 3}, {1012, 2 * 256 + 30}, {1016, 6 * 256}, {1018, 22 * 256 + 5}, {1042, 23 * 256 + 59}, {1044, 25}, {1052, 45},
            {2002, 150}, {2014, 1000}}
    End Function

    <Fact>
    Public Sub Tick_RiempieStatoParametriFabbricaEParametri()
        Registri(Campione())
        Dim f = Form1Pronto()
        Finestre.Parametri.Show()
        Esegui(f, "Timer1_Tick")

        Assert.Equal("REGOLAZIONE", f.Label1.Text)
        Assert.Equal("Allarmi: NESSUNO", f.Label8.Text)
        Assert.Equal("60,5 °C", f.Label5.Text)
        Assert.Equal("45,2 °C", f.Label3.Text)
        Assert.Equal("ON", f.Label4.Text)
        Assert.Equal("75 %", f.Label2.Text)
        Assert.Equal("Avanzamento ciclo: 40 %", f.Label7.Text)
        Assert.Equal("Temp. sonda ricircolo: 45,2", f.Label6.Text)
        Assert.Equal("Ultimo Ciclo: 12", f.Label9.Text)
        Assert.Equal("ATTIVO", f.DataGridViewX2.Rows(14).Cells(2).Value)

        ' Parameter rows follow even addresses from 1000, with row = (address - 1000) / 2: 1012 is
        ' row 6, 1042 is row 21, and 1044 holds 25, which shows as 2.5.
        Assert.Equal("14:35", f.DataGridViewX1.Rows(0).Cells(2).Value)
        Assert.Equal("02:30", f.DataGridViewX1.Rows(6).Cells(2).Value)
        Assert.Equal("06:00", f.DataGridViewX1.Rows(8).Cells(2).Value)
        Assert.Equal("22:05", f.DataGridViewX1.Rows(9).Cells(2).Value)
        Assert.Equal("23:59", f.DataGridViewX1.Rows(21).Cells(2).Value)
        Assert.Equal(2.5, f.DataGridViewX1.Rows(22).Cells(2).Value)
        Assert.Equal("3", f.DataGridViewX1.Rows(1).Cells(2).Value.ToString().Trim())
        ' Row 26, the last, is register 1052, not the reply's CRC.
        Assert.Equal("45", f.DataGridViewX1.Rows(26).Cells(2).Value.ToString().Trim())

        ' Factory rows follow even addresses from 2000 in the same way: 2002 holds 150 for row 1
        ' (1.5), 2014 holds 1000 for row 7 (10.0), and 2000 is not listed, so row 0 gets 0.0.
        Assert.Equal(1.5, f.DataGridViewX3.Rows(1).Cells(2).Value)
        Assert.Equal(10.0, f.DataGridViewX3.Rows(7).Cells(2).Value)
        Assert.Equal(0.0, f.DataGridViewX3.Rows(0).Cells(2).Value)

        ' Parametri mirrors the three tables while it is visible.
        Assert.Equal("REGOLAZIONE", Finestre.Parametri.StatoDgv.Rows(10).Cells(2).Value)
        Assert.Equal("14:35", Finestre.Parametri.ParametriDgv.Rows(0).Cells(2).Value)
        Assert.Equal("45", Finestre.Parametri.ParametriDgv.Rows(26).Cells(2).Value.ToString().Trim())
        Assert.Equal(1.5, Finestre.Parametri.FabbricaDgv.Rows(1).Cells(2).Value)
        Assert.Equal(f.DataGridViewX1.Rows.Count, Finestre.Parametri.ParametriDgv.Rows.Count)

        ' The raw frames of the last exchange, the factory read.
        Assert.Equal("05 03 07 D0 00 0F 04 C7", f.txtSendMsg.Text)
        ' The reply's 1E gives 30 bytes for 15 registers, with words for 2000, 2001 and 2002 in
        ' that order, so 00 96 (150) is the third word; txtResult puts a slash after each word.
        Assert.StartsWith("05 03 1E 00 00 00 00 00 96", f.txtReceiMsg.Text)
        Assert.StartsWith("0/0/150/", f.txtResult.Text)
    End Sub

    <Fact>
    Public Sub Stato_DecodificaModoEAllarmi()
        Dim f = Form1Pronto()
        ' Rewrites the registers and runs only the status read, so each call leaves the labels as
        ' that mode and alarm code decode them.
        Dim leggi = Function(modo As Integer, allarme As Integer) As Form1
                        Registri(New Dictionary(Of Integer, Integer) From {{18, allarme}, {20, modo}, {22, 605}, {24, 452}})
                        Esegui(f, "Carica_Tab_Stato")
                        Return f
                    End Function

        leggi(0, 2)
        Assert.Equal("POWER ON", f.Label1.Text)
        Assert.Equal("Allarmi: ALot", f.Label8.Text)
        ' Mode 8 shows as mode 9 does.
        leggi(8, 33)
        Assert.Equal("PROG. PID", f.Label1.Text)
        Assert.Equal("PROG. PID", f.DataGridViewX2.Rows(10).Cells(2).Value)
        Assert.Equal("Al1", f.DataGridViewX2.Rows(9).Cells(2).Value)
        ' Code 99 has no mode text and shows ERROR; alarm 7 has no text either, so its row keeps
        ' the number.
        leggi(99, 7)
        Assert.Equal("ERROR", f.Label1.Text)
        Assert.Equal("7", f.DataGridViewX2.Rows(9).Cells(2).Value.ToString())

        ' An alarm text in Label5 or Label3 replaces the temperature and then stays.
        leggi(3, 65)
        ' With 65 the alarm text goes only to Label3, so Label5 still shows the temperature from
        ' register 22.
        Assert.Equal("AL1+AL2", f.Label3.Text)
        Assert.Equal("60,5 °C", f.Label5.Text)
        leggi(3, 1)
        Assert.Equal("AL1", f.Label5.Text)
        leggi(3, 0)
        Assert.Equal("AL1", f.Label5.Text)
        Assert.Equal("AL1+AL2", f.Label3.Text)
        Assert.Equal("Allarmi: NESSUNO", f.Label8.Text)

        ' An exception after Open, here from an address that is not a number, still closes the port.
        Global.CyveVex.My.MySettings.Default.indirizzo = "x"
        ' Invoke through reflection wraps the handler's exception in TargetInvocationException.
        Assert.Throws(Of TargetInvocationException)(Sub() Esegui(f, "Carica_Tab_Stato"))
        Global.CyveVex.My.MySettings.Default.indirizzo = "5"
        ' serialPort is private, so the test reads it by reflection to check that the port ended
        ' closed.
        Dim porta = GetType(Form1).GetField("serialPort", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        Assert.False(CType(porta, IO.Ports.SerialPort).IsOpen)
    End Sub

    <Fact>
    Public Sub Fabbrica_DeviceMuto_TieneIValoriESenzaMessaggio()
        Registri(Campione())
        Dim f = Form1Pronto()
        Esegui(f, "Carica_Tab_Fabbrica")
        Assert.Equal(1.5, f.DataGridViewX3.Rows(1).Cells(2).Value)

        ' Another slave address: the device stays silent, as a real slave does.
        Global.CyveVex.My.MySettings.Default.indirizzo = "6"
        ' Register 2002 changes to 300, yet row 1 must keep 1.5 because the silent slave sends no
        ' reply.
        Registri(New Dictionary(Of Integer, Integer) From {{2002, 300}})
        f.txtReceiMsg.Text = ""
        Esegui(f, "Carica_Tab_Fabbrica")
        Assert.Equal(1.5, f.DataGridViewX3.Rows(1).Cells(2).Value)
        Assert.Equal("", f.txtReceiMsg.Text)
        ' The timer keeps running, and the request still goes out with address 06 and its own CRC,
        ' 04 F4.
        Assert.True(f.Timer1.Enabled)
        Assert.Equal("06 03 07 D0 00 0F 04 F4", f.txtSendMsg.Text)
    End Sub

End Class
