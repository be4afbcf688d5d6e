Imports System.Windows.Forms.DataVisualization.Charting
Imports CyveVex

' The cycle log: Trend's read against the device stand-in, and Grafici's charts on what it leaves.
Public Class TrendTest

    ' A cycle in slot j, as the controller keeps it from holding register 4000 + 20 j.
    Private Shared Sub Ciclo(valori As Dictionary(Of Integer, Integer), j As Integer, trend As Integer, giorno As Integer, mese As Integer, anno As Integer, allarme As Integer)
        ' Each slot spans 20 addresses, and its fields sit at even offsets, the same layout that
        ' Trend's read expects.
        Dim b = 4000 + 20 * j
        valori(b) = trend
        ' Day goes in the high byte and month in the low one, so 10 * 256 + 9 shows as 10/09.
        valori(b + 2) = giorno * 256 + mese
        valori(b + 4) = anno
        ' Hours and minutes are packed the same way, so 3 * 256 + 5 shows as 03:05.
        valori(b + 6) = 3 * 256 + 5
        valori(b + 8) = 30 + j
        ' Temperatures are tenths: 652, 581 and 615 come back as 65.2, 58.1 and 61.5.
        valori(b + 10) = 652
        valori(b + 12) = 581
        valori(b + 14) = 615
        valori(b + 16) = allarme
    End Sub

    <Fact>
    Public Sub Leggi_RiempieGliArrayDelRegistro()
        Dim valori As New Dictionary(Of Integer, Integer)
        Ciclo(valori, 0, 11, 10, 9, 2025, 0)
        Ciclo(valori, 1, 12, 5, 11, 2026, 8)
        Registri(valori)
        Form1Pronto()
        Esegui(Finestre.Trend, "ButtonX1_Click")

        ' numtrend, SOVRASCRITTO and the arrays below are shared module state that outlives each
        ' test, so the Grafici test sets its own values.
        Assert.Equal(2, numtrend)
        Assert.Equal(0, SOVRASCRITTO)
        Assert.Equal(2, Finestre.Trend.DataGridViewX1.Rows.Count)
        ' Slot 2 was never written, so its trend reads 0 and its date 00/00.
        Assert.Equal({11.0, 12.0, 0.0}, trendgraf.Take(3))
        Assert.Equal({"10/09", "05/11", "00/00"}, data.Take(3))
        Assert.Equal({"2025", "2026"}, anno.Take(2))
        Assert.Equal("03:05", ora(0))
        Assert.Equal({30.0, 31.0}, durata.Take(2))
        Assert.Equal(65.2, maxt(1))
        Assert.Equal(58.1, mint(1))
        Assert.Equal(61.5, tmedia(1))
        ' referto is 1 only where the alarm code is non-zero, here 8 in slot 1.
        Assert.Equal({0, 1}, referto.Take(2))
        Assert.Equal({"0", "8"}, allarme.Take(2))
        Assert.Equal("12", Finestre.Trend.DataGridViewX1.Rows(1).Cells(0).Value.ToString())
    End Sub

    <Fact>
    Public Sub Leggi_TuttiGliSlotPieni_Sovrascritto()
        Dim valori As New Dictionary(Of Integer, Integer)
        ' Fills all 52 slots, addresses 4000 to 5036; day 1 + j Mod 28 and month 1 + j Mod 12 keep
        ' every date valid, and with every slot full SOVRASCRITTO becomes 1.
        For j = 0 To 51
            Ciclo(valori, j, j + 1, 1 + j Mod 28, 1 + j Mod 12, 2026, 0)
        Next
        Registri(valori)
        Form1Pronto()
        Esegui(Finestre.Trend, "ButtonX1_Click")
        Assert.Equal(52, numtrend)
        Assert.Equal(1, SOVRASCRITTO)
    End Sub

    ' Slots as Trend leaves them: trend, "dd/MM", year, duration, maximum, alarm code.
    Private Shared Sub Slot(j As Integer, trend As Integer, giorno As String, anno_ As String, dur As Double, massima As Double, codice As Integer)
        trendgraf(j) = trend
        data(j) = giorno
        anno(j) = anno_
        ora(j) = "03:00"
        durata(j) = dur
        maxt(j) = massima
        ' Minimum and mean follow from the maximum, 10 and 5 below it, so the Min series can be
        ' checked as maximum minus 10.
        mint(j) = massima - 10
        tmedia(j) = massima - 5
        referto(j) = If(codice <> 0, 1, 0)
        allarme(j) = CStr(codice)
    End Sub

    <Fact>
    Public Sub Grafici_DisegnaNelPeriodoConGliEstremiInclusi()
        Slot(0, 1, "31/12", "2025", 40, 60, 0)
        Slot(1, 2, "01/01", "2026", 35, 62, 0)
        Slot(2, 3, "00/00", "0", 0, 0, 0)
        Slot(3, 4, "15/04", "2026", 55, 58, 8)
        Slot(4, 5, "30/06", "2026", 30, 66, 0)
        Slot(5, 6, "01/07", "2026", 33, 64, 0)
        numtrend = 6
        SOVRASCRITTO = 0
        Form1Pronto()
        Dim g = Finestre.Grafici
        ' The start date carries 15:30, yet 01/01 is still drawn, so the time of day does not
        ' narrow the period.
        g.MonthCalendarAdv1.SelectedDate = New Date(2026, 1, 1, 15, 30, 0)
        g.MonthCalendarAdv2.SelectedDate = New Date(2026, 6, 30)

        g.ComboBox1.Text = "Durata + Referto"
        Esegui(g, "ButtonX1_Click")
        Dim dur = g.Chart1.Series("Durata")
        ' X is the trend number: slots 1, 3 and 4 fall in the period with both ends included,
        ' while 31/12/2025, 01/07 and the 00/00 slot are left out.
        Assert.Equal({2.0, 4.0, 5.0}, dur.Points.Select(Function(p) p.XValue))
        Assert.Equal({35.0, 55.0, 30.0}, dur.Points.Select(Function(p) p.YValue))
        ' Slot 3 has alarm code 8, so its point is half-transparent red and its label begins with
        ' the code.
        Assert.Equal(Color.FromArgb(128, 255, 0, 0), dur.Points(1).Color)
        Assert.StartsWith("8\n", dur.Points(1).Label)
        Assert.True(dur.Points(0).Color.IsEmpty)
        Assert.Equal("Periodo: 01/01/2026 - 30/06/2026", g.Chart1.Titles(0).Text)

        ' Temperatures replace the duration chart and then share one chart.
        g.ComboBox1.Text = "Temperatura Max"
        Esegui(g, "ButtonX1_Click")
        g.ComboBox1.Text = "Temperatura Min"
        Esegui(g, "ButtonX1_Click")
        ' Max replaces the Durata chart, and Min is added beside it: 62 - 10 = 52 for the first
        ' point.
        Assert.Equal({"Temperatura Max", "Temperatura Min"}, g.Chart1.Series.Select(Function(s) s.Name))
        Assert.Equal({62.0, 58.0, 66.0}, g.Chart1.Series("Temperatura Max").Points.Select(Function(p) p.YValue))
        Assert.Equal({52.0, 48.0, 56.0}, g.Chart1.Series("Temperatura Min").Points.Select(Function(p) p.YValue))

        ' Form1Pronto returns the same default Form1, and Grafici reads its Label24 as the node
        ' when activated.
        Form1Pronto().Label24.Text = "7"
        Esegui(g, "Grafici_Activated")
        Assert.Equal("Nodo Modbus: 7", g.Label9.Text)
    End Sub

End Class
