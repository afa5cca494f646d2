' Stand-in for the MPK_Calendar month calendar control: a UserControl around a MonthCalendar that
' raises SelectedDateChanged when the chosen day changes.
Imports System.Drawing
Imports System.Windows.Forms

Namespace MPK_Calendar
    Public Class SelectedDateChangedEventArgs
        Inherits EventArgs
        Public ReadOnly SelectedDate As Date
        Public Sub New(ByVal d As Date)
            SelectedDate = d
        End Sub
    End Class

    Public Class MPK_Calendar
        Inherits UserControl
        Private WithEvents Cal As New MonthCalendar With {.MaxSelectionCount = 1, .Dock = DockStyle.Fill}
        Public Event SelectedDateChanged(ByVal sender As Object, ByVal e As SelectedDateChangedEventArgs)

        Public Property AbbreviateWeekDayHeader As Boolean
        Public Property DisplayWeekendsDarker As Boolean
        Public Property ShowCurrentMonthInDay As Boolean
        Public Property ShowGrid As Boolean
        Public Property ShowPrevNextButton As Boolean
        Public Property ActiveMonthColor As Color
        Public Property BoldedDateFontColor As Color
        Public Property GridColor As Color
        Public Property NonselectedDayFontColor As Color
        Public Property SelectedDayColor As Color
        Public Property SelectedDayFontColor As Color
        Public Property ApptFont As Font
        Public Property NoApptFont As Font

        Public Sub New()
            Controls.Add(Cal)
        End Sub

        Public Property BackgroundColor As Color
            Get
                Return Cal.BackColor
            End Get
            Set(ByVal v As Color)
                Cal.BackColor = v
            End Set
        End Property

        Public Property HeaderColor As Color
            Get
                Return Cal.TitleBackColor
            End Get
            Set(ByVal v As Color)
                Cal.TitleBackColor = v
            End Set
        End Property

        Public Property InactiveMonthColor As Color
            Get
                Return Cal.TrailingForeColor
            End Get
            Set(ByVal v As Color)
                Cal.TrailingForeColor = v
            End Set
        End Property

        Public Property HeaderFont As Font
            Get
                Return Cal.Font
            End Get
            Set(ByVal v As Font)
                Cal.Font = v
            End Set
        End Property

        Public Property BoldedDates As Date()
            Get
                Return Cal.BoldedDates
            End Get
            Set(ByVal v As Date())
                Cal.BoldedDates = If(v, New Date() {})
            End Set
        End Property

        Public Property SelectedDate As Date
            Get
                Return Cal.SelectionStart.Date
            End Get
            Set(ByVal v As Date)
                Cal.SetDate(v)
            End Set
        End Property

        Public Property intDay As Integer
            Get
                Return SelectedDate.Day
            End Get
            Set(ByVal v As Integer)
                Mostra(SelectedDate.Year, SelectedDate.Month, v)
            End Set
        End Property

        Public Property intMonth As Integer
            Get
                Return SelectedDate.Month
            End Get
            Set(ByVal v As Integer)
                Mostra(SelectedDate.Year, v, SelectedDate.Day)
            End Set
        End Property

        Public Property intYear As Integer
            Get
                Return SelectedDate.Year
            End Get
            Set(ByVal v As Integer)
                Mostra(v, SelectedDate.Month, SelectedDate.Day)
            End Set
        End Property

        Private Sub Mostra(ByVal ano As Integer, ByVal mes As Integer, ByVal dia As Integer)
            SelectedDate = New Date(ano, mes, Math.Min(dia, Date.DaysInMonth(ano, mes)))
        End Sub

        Private Sub Cal_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles Cal.DateChanged
            RaiseEvent SelectedDateChanged(Me, New SelectedDateChangedEventArgs(e.Start.Date))
        End Sub
    End Class
End Namespace
