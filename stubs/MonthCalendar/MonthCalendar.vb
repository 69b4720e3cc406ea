' Stand-in for the Pabo.Calendar MonthCalendar control (MonthCalendar.dll): a month view that draws the
' active month in its culture with the colours and fonts set on it, marks the DateItems given to
' AddDateInfo, changes month with the header arrows (MonthChanged) and reports a clicked day (DayGotFocus).
Imports System.Drawing.Drawing2D
Imports System.Globalization

Namespace Pabo.Calendar

    Public Enum mcGradientMode
        None
        Horizontal
        Vertical
    End Enum

    Public Class DateItem
        Public Property [Date] As Date
        Public Property BackColor1 As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BoldedDate As Boolean
        Public Property DateColor As Color = Color.Empty
        Public Property Text As String = ""
        Public Property TextColor As Color = Color.Black
    End Class

    Public Class MonthChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Month As Integer
        Public ReadOnly Property Year As Integer
        Public Sub New(month As Integer, year As Integer)
            Me.Month = month : Me.Year = year
        End Sub
    End Class

    Public Class DayEventArgs
        Inherits EventArgs
        Public ReadOnly Property [Date] As Date
        Public Sub New(day As Date)
            [Date] = day
        End Sub
    End Class

    Public Class ActiveMonthProperties
        Private ReadOnly Owner As MonthCalendar
        Private m As Integer = Now.Month, y As Integer = Now.Year
        Friend Sub New(owner As MonthCalendar)
            Me.Owner = owner
        End Sub
        Friend Sub Show(year As Integer, month As Integer)
            y = year : m = month : Owner.OnMonthChanged()
        End Sub
        Public Property Month As Integer
            Get
                Return m
            End Get
            Set(value As Integer)
                If value < 1 OrElse value > 12 Then Throw New ArgumentOutOfRangeException("Month")
                If value <> m Then m = value : Owner.OnMonthChanged()
            End Set
        End Property
        Public Property Year As Integer
            Get
                Return y
            End Get
            Set(value As Integer)
                If value <> y Then y = value : Owner.OnMonthChanged()
            End Set
        End Property
    End Class

    Public Class HeaderProperties
        Public BackColor1 As Color = Color.SteelBlue
        Public GradientMode As mcGradientMode = mcGradientMode.None
        Public Font As New Font(FontFamily.GenericSansSerif, 8.25!, FontStyle.Bold)
        Public TextColor As Color = Color.White
    End Class

    Public Class FooterProperties
        Public Font As New Font(FontFamily.GenericSansSerif, 8.25!, FontStyle.Bold)
    End Class

    Public Class TextProperties
        Public Font As New Font(FontFamily.GenericSansSerif, 8.25!)
        Public TextColor As Color = Color.Gray
    End Class

    Public Class DayColors
        Public BackColor As Color
        Public Border As Color
    End Class

    Public Class MonthColors
        Public ReadOnly Focus As New DayColors With {.BackColor = Color.Lavender, .Border = Color.LightSteelBlue}
        Public ReadOnly Selected As New DayColors With {.BackColor = Color.LightSteelBlue, .Border = Color.SteelBlue}
    End Class

    Public Class MonthProperties
        Public BackgroundImage As Image
        Public DateFont As New Font(FontFamily.GenericSansSerif, 8.25!)
        Public TextFont As New Font(FontFamily.GenericSansSerif, 8.25!)
        Public ReadOnly Colors As New MonthColors
    End Class

    Public Class DateItemCollection
        Inherits ObjectModel.Collection(Of DateItem)
        Private ReadOnly Owner As Control
        Friend Sub New(owner As Control)
            Me.Owner = owner
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.Invalidate()
        End Sub
    End Class

    Public Class MonthCalendar
        Inherits Control

        Public Event MonthChanged(sender As Object, e As MonthChangedEventArgs)
        Public Event DayGotFocus(sender As Object, e As DayEventArgs)

        Public ReadOnly Property ActiveMonth As ActiveMonthProperties
        Public ReadOnly Property Header As New HeaderProperties
        Public ReadOnly Property Footer As New FooterProperties
        Public ReadOnly Property Weekdays As New TextProperties
        Public ReadOnly Property Weeknumbers As New TextProperties
        Public ReadOnly Property Month As New MonthProperties
        Public ReadOnly Property Dates As DateItemCollection
        Public Property BorderColor As Color = Color.Black
        Public Property Culture As CultureInfo = CultureInfo.CurrentCulture
        Public Property ImageList As ImageList
        Public Property MinDate As Date = New Date(1900, 1, 1)
        Public Property MaxDate As Date = New Date(9998, 12, 31)
        Public Property ShowFooter As Boolean = True
        Public Property TodayColor As Color = Color.Red
        Private Selected As Date = Date.MinValue, Hovered As Date = Date.MinValue

        Public Sub New()
            ActiveMonth = New ActiveMonthProperties(Me)
            Dates = New DateItemCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            Size = New Size(256, 192)
        End Sub

        Public Sub AddDateInfo(info As DateItem())
            For Each d In info
                If d IsNot Nothing Then Dates.Add(d)
            Next
            Invalidate()
        End Sub

        Friend Sub OnMonthChanged()
            Invalidate()
            RaiseEvent MonthChanged(Me, New MonthChangedEventArgs(ActiveMonth.Month, ActiveMonth.Year))
        End Sub

        ' Layout: header, weekday names, six rows of days after a week-number column, optional footer.
        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return Header.Font.Height + 8
            End Get
        End Property
        Private ReadOnly Property DaysTop As Integer
            Get
                Return HeaderHeight + Weekdays.Font.Height + 4
            End Get
        End Property
        Private ReadOnly Property WeekColumn As Integer
            Get
                Return Weeknumbers.Font.Height * 2
            End Get
        End Property
        Private ReadOnly Property FirstShown As Date
            Get
                Dim first As New Date(ActiveMonth.Year, ActiveMonth.Month, 1)
                Return first.AddDays(-((first.DayOfWeek - Culture.DateTimeFormat.FirstDayOfWeek + 7) Mod 7))
            End Get
        End Property
        Private Function CellRect(i As Integer) As RectangleF
            Dim w = (Width - WeekColumn) / 7.0F
            Dim h = (Height - DaysTop - If(ShowFooter, Footer.Font.Height + 6, 0)) / 6.0F
            Return New RectangleF(WeekColumn + (i Mod 7) * w, DaysTop + (i \ 7) * h, w, h)
        End Function
        Private Function DayAt(p As Point) As Date
            For i = 0 To 41
                Dim d = FirstShown.AddDays(i)
                If CellRect(i).Contains(p) AndAlso d.Month = ActiveMonth.Month AndAlso d >= MinDate.Date AndAlso d <= MaxDate.Date Then Return d
            Next
            Return Date.MinValue
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim center As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Dim dtf = Culture.DateTimeFormat
            ' Header: month and year between the navigation arrows.
            Dim hr As New Rectangle(0, 0, Width, HeaderHeight)
            If Header.GradientMode = mcGradientMode.None Then
                Using b As New SolidBrush(Header.BackColor1) : g.FillRectangle(b, hr) : End Using
            Else
                Using b As New LinearGradientBrush(hr, ControlPaint.Light(Header.BackColor1), Header.BackColor1, If(Header.GradientMode = mcGradientMode.Vertical, LinearGradientMode.Vertical, LinearGradientMode.Horizontal))
                    g.FillRectangle(b, hr)
                End Using
            End If
            Dim title = Culture.TextInfo.ToTitleCase(dtf.GetMonthName(ActiveMonth.Month)) & " " & ActiveMonth.Year
            Using b As New SolidBrush(Header.TextColor)
                g.DrawString(title, Header.Font, b, hr, center)
                g.DrawString("<", Header.Font, b, New Rectangle(0, 0, HeaderHeight, HeaderHeight), center)
                g.DrawString(">", Header.Font, b, New Rectangle(Width - HeaderHeight, 0, HeaderHeight, HeaderHeight), center)
            End Using
            If Month.BackgroundImage IsNot Nothing Then g.DrawImage(Month.BackgroundImage, New Rectangle(WeekColumn, DaysTop, Width - WeekColumn, Height - DaysTop))
            ' Weekday names, in the culture's order.
            Using b As New SolidBrush(Weekdays.TextColor)
                For i = 0 To 6
                    Dim r = CellRect(i)
                    Dim name = dtf.AbbreviatedDayNames((i + dtf.FirstDayOfWeek) Mod 7).TrimEnd("."c)
                    g.DrawString(Culture.TextInfo.ToTitleCase(name), Weekdays.Font, b, New RectangleF(r.X, HeaderHeight, r.Width, DaysTop - HeaderHeight), center)
                Next
            End Using
            ' Week numbers and days of the active month.
            Using wb As New SolidBrush(Weeknumbers.TextColor)
                For i = 0 To 41
                    Dim d = FirstShown.AddDays(i)
                    Dim r = CellRect(i)
                    If i Mod 7 = 0 AndAlso (d.Month = ActiveMonth.Month OrElse d.AddDays(6).Month = ActiveMonth.Month) Then
                        Dim wk = Culture.Calendar.GetWeekOfYear(d, dtf.CalendarWeekRule, dtf.FirstDayOfWeek)
                        g.DrawString(wk.ToString(), Weeknumbers.Font, wb, New RectangleF(0, r.Y, WeekColumn, r.Height), center)
                    End If
                    If d.Month = ActiveMonth.Month Then DrawDay(g, d, r, center)
                Next
            End Using
            If ShowFooter Then
                Dim fr As New Rectangle(0, Height - Footer.Font.Height - 6, Width, Footer.Font.Height + 6)
                g.DrawString(Today.ToString("D", Culture), Footer.Font, Brushes.Black, fr, center)
            End If
            If BorderColor.A > 0 Then
                Using p As New Pen(BorderColor) : g.DrawRectangle(p, 0, 0, Width - 1, Height - 1) : End Using
            End If
        End Sub

        Private Sub DrawDay(g As Graphics, d As Date, r As RectangleF, center As StringFormat)
            Dim item = Dates.LastOrDefault(Function(x) x.Date.Date = d)
            Dim cell = Rectangle.Round(r)
            cell.Inflate(-1, -1)
            Dim colors = If(d = Selected, Month.Colors.Selected, If(d = Hovered, Month.Colors.Focus, Nothing))
            If item IsNot Nothing AndAlso Not item.BackColor1.IsEmpty Then
                Using b As New LinearGradientBrush(cell, item.BackColor1, If(item.BackColor2.IsEmpty, item.BackColor1, item.BackColor2), LinearGradientMode.Vertical)
                    g.FillRectangle(b, cell)
                End Using
            ElseIf colors IsNot Nothing Then
                Using b As New SolidBrush(colors.BackColor) : g.FillRectangle(b, cell) : End Using
            End If
            If colors IsNot Nothing Then
                Using p As New Pen(colors.Border) : g.DrawRectangle(p, cell) : End Using
            End If
            If d = Today Then
                Using p As New Pen(TodayColor, 2) : g.DrawRectangle(p, cell) : End Using
            End If
            Dim out = d < MinDate.Date OrElse d > MaxDate.Date
            Dim color = If(out, Drawing.Color.LightGray, If(item IsNot Nothing AndAlso Not item.DateColor.IsEmpty, item.DateColor, ForeColor))
            Using f As New Font(Month.DateFont, If(item IsNot Nothing AndAlso item.BoldedDate, FontStyle.Bold, FontStyle.Regular)), b As New SolidBrush(color)
                g.DrawString(d.Day.ToString(), f, b, r, center)
            End Using
            If item IsNot Nothing AndAlso item.Text <> "" Then
                Using b As New SolidBrush(item.TextColor)
                    g.DrawString(item.Text, Month.TextFont, b, New RectangleF(r.X, r.Y, r.Width, r.Height / 2), New StringFormat With {.Alignment = StringAlignment.Far})
                End Using
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Y < HeaderHeight AndAlso (e.X < HeaderHeight OrElse e.X > Width - HeaderHeight) Then
                Dim target = New Date(ActiveMonth.Year, ActiveMonth.Month, 1).AddMonths(If(e.X < HeaderHeight, -1, 1))
                If target > MaxDate OrElse target.AddMonths(1) <= MinDate Then Return
                ActiveMonth.Show(target.Year, target.Month)
                Return
            End If
            Dim d = DayAt(e.Location)
            If d = Date.MinValue Then Return
            Selected = d
            Invalidate()
            RaiseEvent DayGotFocus(Me, New DayEventArgs(d))
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim d = DayAt(e.Location)
            If d <> Hovered Then Hovered = d : Invalidate()
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            Hovered = Date.MinValue : Invalidate()
        End Sub
    End Class

End Namespace
