' Shows this form's trend records on a chart, limited to a date range picked on two calendars. The
' chart button reads index-aligned arrays that this form does not declare (data, anno, ora,
' trendgraf, durata, referto, allarme, maxt, mint, tmedia) for the first numtrend entries. From
' them it draws either a column series of durations or a line series for the temperature chosen in
' ComboBox1. Load sets the range to one year back through today, and each calendar click clears
' the chart so the next plot is rebuilt. The back button hides this form and shows Trend.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class Grafici

    ' Azioni al click "INDIETRO"
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        ' Hide keeps this form loaded, so the selected dates and any drawn series are still there
        ' when it is shown again.
        Me.Hide()
        Trend.Show()
    End Sub
    ' Azione al click dell'icona "GRAFICO"
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click

        ' Only one of these four series is created per click, chosen by the text in ComboBox1.
        Dim dur As DataVisualization.Charting.Series
        Dim mxt As DataVisualization.Charting.Series
        Dim mnt As DataVisualization.Charting.Series
        Dim medt As DataVisualization.Charting.Series

        ' Numero trend del grafico
        If SOVRASCRITTO = 1 Then
            ' When SOVRASCRITTO is 1, each loop below scans 52 entries; otherwise numtrend keeps
            ' whatever value it already holds.
            numtrend = 52
        End If


        '---------------- GRAFICO TREND + ALLARME ----------------
        If ComboBox1.Text = "Durata + Referto" Then
            ' Clearing first rebuilds the duration chart from nothing on every click, so a second
            ' series named Durata is never added next to an existing one.
            Chart1.Series.Clear()
            Chart1.ChartAreas(0).BorderColor = Color.Black
            Chart1.ChartAreas(0).BorderWidth = 2
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.LightGray
            Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
            Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -45
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.LightGray
            Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
            Chart1.ChartAreas(0).BackGradientStyle = DataVisualization.Charting.GradientStyle.TopBottom
            Chart1.ChartAreas(0).BackColor = Color.AntiqueWhite
            Chart1.ChartAreas(0).BackSecondaryColor = Color.WhiteSmoke
            Chart1.ChartAreas(0).RecalculateAxesScale()
            ' An interval of 1 gives each X unit its own label; with the -45 degree angle set
            ' above, neighbouring labels don't run into each other.
            Chart1.ChartAreas(0).AxisX.Interval = 1
            Chart1.ChartAreas(0).AxisX.Title = "Trend"
            Chart1.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
            Chart1.ChartAreas(0).AxisY.Title = "Allarme presente - [colonna rossa]\nDurata - [min]"
            Chart1.ChartAreas(0).AxisY.TitleForeColor = Color.Blue

            'rinnovo la finestra del titolo --> period + date
            Chart1.Titles("Title1").Text = "Periodo: " & MonthCalendarAdv1.SelectedDate & " - " & MonthCalendarAdv2.SelectedDate
            ' This branch finds the title by its name, Title1, while the temperature branch uses
            ' index 0.
            Chart1.Titles("Title1").Font = New Font("Tahoma", 10, FontStyle.Bold)

            'inserisco il nome della series che userò nell'RB
            dur = Chart1.Series.Add("Durata")
            dur.BorderWidth = 1
            dur.MarkerSize = 10
            dur.MarkerBorderColor = Color.Black
            dur.MarkerBorderWidth = 1
            dur.MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
            dur.BorderColor = Color.Green
            ' Alpha 128 makes the green columns half transparent, so grid lines stay visible
            ' behind them.
            dur.Color = Color.FromArgb(128, 125, 200, 121)
            dur.ChartType = SeriesChartType.Column  'assegno il tipo di GRAFICO

            ' Smart labels move upward by 30 to 100 pixels to avoid overlaps and stay inside the
            ' plot area. They may cover markers and are not hidden when they still overlap, so
            ' every alarm label stays readable.
            Chart1.Series("Durata").SmartLabelStyle.Enabled = True
            Chart1.Series("Durata").SmartLabelStyle.CalloutLineWidth = 1
            Chart1.Series("Durata").SmartLabelStyle.MinMovingDistance = 30
            Chart1.Series("Durata").SmartLabelStyle.MaxMovingDistance = 100
            Chart1.Series("Durata").SmartLabelStyle.MovingDirection = LabelAlignmentStyles.Top
            Chart1.Series("Durata").SmartLabelStyle.AllowOutsidePlotArea = LabelOutsidePlotAreaStyle.No
            Chart1.Series("Durata").SmartLabelStyle.IsMarkerOverlappingAllowed = True
            Chart1.Series("Durata").SmartLabelStyle.IsOverlappedHidden = False
            ' Leggo gli array utilizzati nella CONS --> metto i valori negli ASSI
            For j = 0 To numtrend - 1
                ' An entry is kept only when its date text neither starts nor ends with "00". For
                ' example, "00/00" is skipped, while a full day and month passes on to the range
                ' check.
                If Strings.Left(data(j), 2) <> "00" And Strings.Right(data(j), 2) <> "00" Then
                    ' Limite SELEZIONE DATA
                    Dim dt As DateTime = data(j) + "/" + anno(j)

                    ' dt comes from an implicit string-to-date conversion under the current
                    ' culture, and text that can't be parsed throws. The range test includes both
                    ' ends. After Load, the start still carries the time of day from Now, so a
                    ' record dated exactly on that start day falls before it until a date is
                    ' clicked.
                    If MonthCalendarAdv1.SelectedDate <= dt And dt <= MonthCalendarAdv2.SelectedDate Then
                        ' A referto value of 1 marks a point as an alarm. That point becomes a red
                        ' half-transparent column with a dark red border and a khaki label that
                        ' carries the alarm text.
                        If referto(j) = 1 Then
                            ' AddXY returns the index of the new point, which the following lines
                            ' use to style that point alone.
                            Dim update As Integer = dur.Points.AddXY(trendgraf(j), durata(j))
                            Dim str As String = allarme(j) + "\ndurata: [ #VALY{F2} ]"     ' funziona ma senza TOOLTIP
                            dur.Points(update).Color = Color.FromArgb(128, 255, 0, 0)
                            ' The #VALY{F2} keyword is replaced by the chart with the point's Y
                            ' value to two decimals. The tooltip also adds date, hour, trend
                            ' number and the alarm text.
                            dur.Points(update).ToolTip = dur.Name + " [ #VALY{F2} ]\nData: " + data(j) + "/" + anno(j) + " Ora " + ora(j) + " Trend " & trendgraf(j) & "\nReferto: " & allarme(j)
                            dur.Points(update).BorderColor = Color.DarkRed
                            dur.Points(update).Label = str
                            dur.Points(update).LabelBorderColor = Color.Black
                            dur.Points(update).LabelBackColor = Color.Khaki
                            dur.Points(update).LabelBorderDashStyle = ChartDashStyle.NotSet
                        Else
                            ' Points without an alarm keep the series' default colour and have no
                            ' label, only a tooltip.
                            Dim update As Integer = dur.Points.AddXY(trendgraf(j), durata(j))
                            dur.Points(update).ToolTip = dur.Name + " [ #VALY{F2} ]\nData: " + data(j) + "/" + anno(j) + " Ora " + ora(j) + " Trend " & trendgraf(j)
                        End If
                    End If
                End If
            Next
            '---------------- FINE GRAFICO TREND + ALLARME ----------------
        Else
            'verifico che la Series esista e che abbia i dati --> grafico trend + allarme
            If Not Chart1.Series.IndexOf("Durata") = -1 Or Not Chart1.Series.IndexOf("Referto") = -1 Then
                ' A series named Durata means the duration chart is showing. It is removed, and
                ' only the axis titles are switched to temperature. The styling and the period
                ' title from that chart stay as they were.
                Chart1.Series.Clear()
                Chart1.ChartAreas(0).AxisX.Title = "Trend"
                Chart1.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
                Chart1.ChartAreas(0).AxisY.Title = "Temperatura - [°C]"
                Chart1.ChartAreas(0).AxisY.TitleForeColor = Color.Blue
            Else
                ' With no duration series present, the full area styling is applied and the period
                ' title is refreshed from the two calendars.
                Chart1.ChartAreas(0).BorderColor = Color.Black
                Chart1.ChartAreas(0).BorderWidth = 2
                Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.LightGray
                Chart1.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
                Chart1.ChartAreas(0).AxisX.LabelStyle.Angle = -45
                Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.LightGray
                Chart1.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.DashDot
                Chart1.ChartAreas(0).BackGradientStyle = DataVisualization.Charting.GradientStyle.TopBottom
                Chart1.ChartAreas(0).BackColor = Color.AntiqueWhite
                Chart1.ChartAreas(0).BackSecondaryColor = Color.WhiteSmoke
                Chart1.ChartAreas(0).RecalculateAxesScale()
                Chart1.ChartAreas(0).AxisX.Interval = 1
                Chart1.ChartAreas(0).AxisX.Title = "Trend"
                Chart1.ChartAreas(0).AxisX.TitleForeColor = Color.Blue
                Chart1.ChartAreas(0).AxisY.Title = "Temperatura - [°C]"
                Chart1.ChartAreas(0).AxisY.TitleForeColor = Color.Blue

                'rinnovo la finestra del titolo --> period + date
                Chart1.Titles(0).Text = "Periodo: " & MonthCalendarAdv1.SelectedDate & " - " & MonthCalendarAdv2.SelectedDate
                Chart1.Titles(0).Font = New Font("Tahoma", 10, FontStyle.Bold)
            End If

            'grafico temperatura massima
            If ComboBox1.Text = "Temperatura Max" And Chart1.Series.IndexOf("Temperatura Max") = -1 Then
                ' The series is named after the combo text, so the IndexOf check above finds it on
                ' the next click.
                mxt = Chart1.Series.Add(ComboBox1.Text)
                mxt.Color = Color.Red
                mxt.BorderWidth = 4
                mxt.MarkerSize = 10
                mxt.MarkerBorderColor = Color.Black
                mxt.MarkerBorderWidth = 1
                mxt.MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                mxt.BackGradientStyle = DataVisualization.Charting.GradientStyle.TopBottom
                mxt.BorderColor = Color.Azure
                mxt.BackSecondaryColor = Color.CornflowerBlue

                ' Unlike the duration chart, temperatures are drawn as a thick red line with
                ' diamond markers at each point.
                mxt.ChartType = SeriesChartType.Line    'assegno il tipo di GRAFICO
                mxt.XValueType = DataVisualization.Charting.ChartValueType.Single   ' asse X non ha numeri


                ' Leggo gli array utilizzati nella CONS --> metto i valori negli ASSI
                For j = 0 To numtrend - 1
                    If Strings.Left(data(j), 2) <> "00" And Strings.Right(data(j), 2) <> "00" Then

                        Dim dt As DateTime = data(j) + "/" + anno(j)
                        If MonthCalendarAdv1.SelectedDate <= dt And dt <= MonthCalendarAdv2.SelectedDate Then
                            ' Same entry filter and date range as the duration chart, but Y comes
                            ' from maxt.
                            Dim update As Integer = mxt.Points.AddXY(trendgraf(j), maxt(j))
                            mxt.Points(update).ToolTip = mxt.Name + " [ #VALY{F2} ]\nData: " + data(j) + "/" + anno(j) + " : " + ora(j) + " Trend " & trendgraf(j)
                        End If
                    End If
                Next
                'grafico temperatura minima
            ElseIf ComboBox1.Text = "Temperatura Min" And Chart1.Series.IndexOf("Temperatura Min") = -1 Then
                ' Same steps as the maximum series, drawn in blue with Y taken from mint.
                mnt = Chart1.Series.Add(ComboBox1.Text)
                mnt.Color = Color.Blue
                mnt.BorderWidth = 4
                mnt.MarkerSize = 10
                mnt.MarkerBorderColor = Color.Black
                mnt.MarkerBorderWidth = 1
                mnt.MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                mnt.BackGradientStyle = DataVisualization.Charting.GradientStyle.TopBottom
                mnt.BorderColor = Color.Azure
                mnt.BackSecondaryColor = Color.CornflowerBlue

                mnt.ChartType = SeriesChartType.Line    'assegno il tipo di GRAFICO
                mnt.XValueType = DataVisualization.Charting.ChartValueType.Single   ' asse X non ha numeri


                ' Leggo gli array utilizzati nella CONS --> metto i valori negli ASSI
                For j = 0 To numtrend - 1
                    If Strings.Left(data(j), 2) <> "00" And Strings.Right(data(j), 2) <> "00" Then

                        Dim dt As DateTime = data(j) + "/" + anno(j)
                        If MonthCalendarAdv1.SelectedDate <= dt And dt <= MonthCalendarAdv2.SelectedDate Then
                            Dim update As Integer = mnt.Points.AddXY(trendgraf(j), mint(j))
                            mnt.Points(update).ToolTip = mnt.Name + " [ #VALY{F2} ]\nData: " + data(j) + "/" + anno(j) + " : " + ora(j) + " Trend " & trendgraf(j)
                        End If
                    End If
                Next
                'grafico temperatura media
            ElseIf ComboBox1.Text = "Temperatura media" And Chart1.Series.IndexOf("Temperatura media") = -1 Then
                ' Same steps again, drawn in green with Y taken from tmedia.
                medt = Chart1.Series.Add(ComboBox1.Text)
                medt.Color = Color.Green
                medt.BorderWidth = 4
                medt.MarkerSize = 10
                medt.MarkerBorderColor = Color.Black
                medt.MarkerBorderWidth = 1
                medt.MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
                medt.BackGradientStyle = DataVisualization.Charting.GradientStyle.TopBottom
                medt.BorderColor = Color.Azure
                medt.BackSecondaryColor = Color.CornflowerBlue

                medt.ChartType = SeriesChartType.Line    'assegno il tipo di GRAFICO
                medt.XValueType = DataVisualization.Charting.ChartValueType.Single   ' asse X non ha numeri


                ' Leggo gli array utilizzati nella CONS --> metto i valori negli ASSI
                For j = 0 To numtrend - 1
                    If Strings.Left(data(j), 2) <> "00" And Strings.Right(data(j), 2) <> "00" Then

                        Dim dt As DateTime = data(j) + "/" + anno(j)
                        If MonthCalendarAdv1.SelectedDate <= dt And dt <= MonthCalendarAdv2.SelectedDate Then
                            Dim update As Integer = medt.Points.AddXY(trendgraf(j), tmedia(j))
                            medt.Points(update).ToolTip = medt.Name + " [ #VALY{F2} ]\nData: " + data(j) + "/" + anno(j) + " : " + ora(j) + " Trend " & trendgraf(j)
                        End If
                    End If
                Next
            End If

        End If


    End Sub

    ''' <summary>
    ''' Read by WinForms when the window handle is created. It ORs one extra class style bit into
    ''' the base parameters, and the existing bits are kept.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' Starting from the base parameters keeps every setting the designer and the base form
            ' already applied.
            Dim CP = MyBase.CreateParams
            CP.ClassStyle = CP.ClassStyle Or &H200
            Return CP
        End Get
    End Property

    Private Sub Grafici_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Form1's Label24 is read on every activation, so the text shows its value at the moment
        ' this form comes to the front.
        Label9.Text = "Nodo Modbus: " + Form1.Label24.Text
    End Sub

    Private Sub Grafici_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Imposto la data iniziale come 1 anno fa e la finale come il dì stesso
        MonthCalendarAdv1.SelectedDate = DateAdd(DateInterval.Year, -1, Now)
        ' DisplayMonth moves the visible page to the selected month, so the start calendar opens
        ' one year back instead of at the current month.
        MonthCalendarAdv1.DisplayMonth = DateAdd(DateInterval.Year, -1, Now)
        ' Today has no time part, so the end bound is midnight of today. Records dated today still
        ' pass, because their dt is also at midnight.
        MonthCalendarAdv2.SelectedDate = Today
        MonthCalendarAdv2.DisplayMonth = Today
    End Sub

    Private Sub MonthCalendarAdv1_ItemClick(sender As Object, e As EventArgs) Handles MonthCalendarAdv1.ItemClick
        ' Clearing the chart after a date change makes the next button click redraw with the new
        ' range, instead of the name check keeping an old series.
        Chart1.Series.Clear()

    End Sub

    Private Sub MonthCalendarAdv2_ItemClick(sender As Object, e As EventArgs) Handles MonthCalendarAdv2.ItemClick
        ' Same reset as for the start calendar, applied when the end date changes.
        Chart1.Series.Clear()

    End Sub
End Class
