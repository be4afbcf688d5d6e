' Stand-in for DevComponents' MonthCalendarAdv (see DotNetBar.vb): the WinForms MonthCalendar,
' with the selected day as a date and ItemClick raised when the user picks a day.
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors.DateTimeAdv

    Public Class SelectionColors
        Public Property BackColor As Color
        Public Property BackColor2 As Color
    End Class

    Public Class CalendarColors
        Public Property DaysDividerBorderColors As Color
        Public ReadOnly Property Selection As New SelectionColors
    End Class

    Public Class MonthCalendarAdv
        Inherits MonthCalendar

        Public Event ItemClick As EventHandler

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public ReadOnly Property Colors As New CalendarColors
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property AnnuallyMarkedDates As Date()
        Public Property MarkedDates As Date()
        Public Property MonthlyMarkedDates As Date()
        Public Property WeeklyMarkedDays As DayOfWeek()

        Public Sub New()
            MaxSelectionCount = 1
            ' Mono's MonthCalendar lays out its days only when its font changes.
            Font = New Font(Font.FontFamily, 8)
        End Sub

        ''' <summary>The selected day, without its time of day.</summary>
        Public Property SelectedDate As Date
            Get
                Return SelectionStart.Date
            End Get
            Set(value As Date)
                SetDate(value.Date)
            End Set
        End Property

        ''' <summary>The first day of the month shown; showing a month selects its day.</summary>
        Public Property DisplayMonth As Date
            Get
                Return GetDisplayRange(True).Start
            End Get
            Set(value As Date)
                If value.Year <> SelectedDate.Year OrElse value.Month <> SelectedDate.Month Then
                    SetDate(value.Date)
                End If
            End Set
        End Property

        Public Shadows Property FirstDayOfWeek As DayOfWeek
            Get
                Return CType((MyBase.FirstDayOfWeek + 1) Mod 7, DayOfWeek)
            End Get
            Set(value As DayOfWeek)
                MyBase.FirstDayOfWeek = CType((value + 6) Mod 7, Day)
            End Set
        End Property

        Protected Overrides Sub OnDateSelected(drevent As DateRangeEventArgs)
            MyBase.OnDateSelected(drevent)
            RaiseEvent ItemClick(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
