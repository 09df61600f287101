' Stand-in for DevComponents.Editors.DateTimeAdv.DateTimeInput: a DateTimePicker (short date) whose Value
' takes a Date or the date text the code assigns; the style members are plain properties.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors.DateTimeAdv

    ' DateTimeInput.MonthCalendar
    Public Class MonthCalendarItem
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property DisplayMonth As Date
        Public Property TodayButtonVisible As Boolean
        Public Property Visible As Boolean = True
    End Class

    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New DevComponents.Editors.InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Private _format As DevComponents.Editors.eDateTimePickerFormat
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            MyBase.Format = DateTimePickerFormat.Short
        End Sub

        ' Custom (the one format the designers set) is a time field: hours and minutes by up/down.
        Public Shadows Property Format As DevComponents.Editors.eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(value As DevComponents.Editors.eDateTimePickerFormat)
                _format = value
                MyBase.Format = If(value = DevComponents.Editors.eDateTimePickerFormat.Custom, DateTimePickerFormat.Time, DateTimePickerFormat.Short)
                ShowUpDown = value = DevComponents.Editors.eDateTimePickerFormat.Custom
            End Set
        End Property

        ' A time alone (CDate of time text lies on 0001-01-01) is kept on the picker's first date.
        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                MyBase.Value = If(value < MinDate, MinDate.Date.Add(value.TimeOfDay), value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
