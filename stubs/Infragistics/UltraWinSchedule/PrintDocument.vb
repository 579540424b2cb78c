' Stand-in for Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument: prints the schedule
' of a calendar info through the standard PrintDocument (so through the system printer): a day
' page per day (Daily), a week page per week (Weekly: per staff member with the hours of each day,
' or the days side by side) or a month page per month (Monthly and Calendar), each drawn by the
' matching view with the document's draw and creation filters, under a header (PageHeaderPrinting
' lets the code draw it) and over a footer.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win.Printing

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraSchedulePrintDocument
        Inherits PrintDocument

        Private _pages As List(Of List(Of Date))
        Private _owners As List(Of Owner)
        Private _page As Integer
        Private _printing As Boolean

        Public Event PageHeaderPrinting As HeaderFooterPrintingEventHandler

        Public Sub New()
            Reset()
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property CalendarInfo As UltraCalendarInfo
        Public Property CalendarLook As UltraCalendarLook
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property CreationFilter As IUIElementCreationFilter
        Public Property TemplateDayView As UltraDayView
        Public Property TemplateWeekView As UltraWeekView
        Public Property StartDate As Date
        Public Property EndDate As Date
        Public Property StartTime As TimeSpan
        Public Property EndTime As TimeSpan
        Public Property PrintRange As SchedulePrintRange
        Public Property PrintStyle As SchedulePrintStyle
        Public Property WeeklyLayoutStyle As WeeklyLayoutStyle
        Public Property CompressWeekends As DefaultableBoolean
        Public Property Header As PageSection
        Public Property Footer As PageSection

        Public ReadOnly Property IsPrinting As Boolean
            Get
                Return _printing
            End Get
        End Property

        ''' <summary>The number of the page being printed (from 1).</summary>
        Public ReadOnly Property PageNumber As Integer
            Get
                Return _page + 1
            End Get
        End Property

        ''' <summary>Back to the settings of a new document (the calendar info is kept).</summary>
        Public Sub Reset()
            CalendarLook = Nothing
            DrawFilter = Nothing
            CreationFilter = Nothing
            TemplateDayView = Nothing
            TemplateWeekView = Nothing
            StartDate = Date.Today
            EndDate = Date.Today
            StartTime = New TimeSpan(8, 0, 0)
            EndTime = New TimeSpan(17, 0, 0)
            PrintRange = SchedulePrintRange.CurrentPage
            PrintStyle = SchedulePrintStyle.Daily
            WeeklyLayoutStyle = WeeklyLayoutStyle.FitToWidth
            CompressWeekends = DefaultableBoolean.Default
            Header = New PageSection()
            Footer = New PageSection()
            Footer.Height = 30
        End Sub

        ''' <summary>The dates of each page.</summary>
        Friend Function Pages() As List(Of List(Of Date))
            Dim s As Date = StartDate.Date, e As Date = EndDate.Date
            If PrintRange = SchedulePrintRange.CurrentPage OrElse e < s Then e = s
            Dim result As New List(Of List(Of Date))()
            Select Case PrintStyle
                Case SchedulePrintStyle.Daily
                    Dim d As Date = s
                    While d <= e
                        result.Add(New List(Of Date) From {d})
                        d = d.AddDays(1)
                    End While
                Case SchedulePrintStyle.Weekly
                    ' The week always starts on a Monday here. The library takes the first day of
                    ' the week from the calendar info's FirstDayOfWeek setting.
                    Dim monday As Date = s.AddDays(-((CInt(s.DayOfWeek) + 6) Mod 7))
                    While monday <= e
                        Dim week As New List(Of Date)()
                        For i As Integer = 0 To 6
                            week.Add(monday.AddDays(i))
                        Next
                        result.Add(week)
                        monday = monday.AddDays(7)
                    End While
                Case Else
                    Dim m As New Date(s.Year, s.Month, 1)
                    While m <= e
                        ' Each month grid always starts on the Sunday on or before the 1st,
                        ' whatever first day of the week the calendar info sets.
                        Dim first As Date = m.AddDays(-CInt(m.DayOfWeek))
                        Dim days As New List(Of Date)()
                        Dim last As Date = m.AddMonths(1).AddDays(-1)
                        Dim d As Date = first
                        While d <= last OrElse days.Count Mod 7 <> 0
                            days.Add(d)
                            d = d.AddDays(1)
                        End While
                        result.Add(days)
                        m = m.AddMonths(1)
                    End While
            End Select
            Return result
        End Function

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            _printing = True
            _pages = Pages()
            _owners = New List(Of Owner)()
            ' By staff member: each week once per shown owner.
            If PrintStyle = SchedulePrintStyle.Weekly AndAlso WeeklyLayoutStyle = WeeklyLayoutStyle.WorkingHourDays AndAlso CalendarInfo IsNot Nothing Then
                Dim weeks As List(Of List(Of Date)) = _pages
                _pages = New List(Of List(Of Date))()
                For Each w As List(Of Date) In weeks
                    For Each o As Owner In CalendarInfo.Owners.Shown()
                        _pages.Add(w)
                        _owners.Add(o)
                    Next
                Next
            End If
            _page = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnEndPrint(ByVal e As PrintEventArgs)
            MyBase.OnEndPrint(e)
            _printing = False
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If e.Cancel Then Return
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = e.MarginBounds
            ' Mono's printer surface places and sizes text as if its units were points: texts are
            ' drawn scaled to make up for it (not on a preview's picture).
            Dim textScale As Single = If(Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintController.IsPreview, 0.72F, 1.0F)
            ' header and footer, whose texts the header handler and DrawTexts draw
            Dim saved As Drawing2D.GraphicsState = g.Save()
            g.ScaleTransform(textScale, textScale)
            Dim section As PageSection = Header.Copy()
            Dim headRect As New Rectangle(area.X, area.Y + section.Margins.Top, area.Width, Math.Max(0, section.Height - section.Margins.Top - section.Margins.Bottom))
            RaiseEvent PageHeaderPrinting(Me, New HeaderFooterPrintingEventArgs(Me, g, section, headRect, e.PageSettings))
            section.DrawTexts(g, headRect)
            Dim footRect As New Rectangle(area.X, area.Bottom - Footer.Height, area.Width, Footer.Height)
            Footer.Copy().DrawTexts(g, footRect)
            g.Restore(saved)
            Dim body As New Rectangle(area.X, area.Y + section.Height + 4, area.Width, Math.Max(10, footRect.Y - area.Y - section.Height - 8))
            If CalendarInfo IsNot Nothing AndAlso _pages.Count > 0 Then RenderPage(g, body, _pages(_page), If(_page < _owners.Count, _owners(_page), Nothing), textScale)
            _page += 1
            e.HasMorePages = _page < _pages.Count
        End Sub

        Private Sub RenderPage(ByVal g As Graphics, ByVal body As Rectangle, ByVal dates As List(Of Date), ByVal owner As Owner, ByVal textScale As Single)
            Dim view As UltraScheduleControlBase
            If PrintStyle = SchedulePrintStyle.Daily OrElse owner IsNot Nothing Then
                ' the hours of each day, per owner
                Dim dv As New UltraDayView()
                If TemplateDayView IsNot Nothing Then dv.TimeSlotInterval = TemplateDayView.TimeSlotInterval : dv.GroupingStyle = TemplateDayView.GroupingStyle
                Dim first As Integer = CInt(StartTime.TotalMinutes) \ dv.SlotMinutes
                Dim last As Integer = CInt(Math.Ceiling(EndTime.TotalMinutes / dv.SlotMinutes))
                If last <= first Then last = dv.TimeSlots.Count
                dv.PrintSlots = Tuple.Create(Math.Max(0, first), Math.Min(dv.TimeSlots.Count, last))
                view = dv
            Else
                ' the days side by side (a week or a month), their appointments as in the month view
                view = New UltraMonthViewSingle()
            End If
            Try
                view.CalendarInfo = CalendarInfo
                view.CalendarLook = CalendarLook
                view.CreationFilter = CreationFilter
                view.PrintDates = dates
                view.TextScale = textScale
                view.PrintOwner = owner
                view.BackColor = Color.White
                view.Render(g, body, DrawFilter)
            Finally
                view.CalendarInfo = Nothing
                view.Dispose()
            End Try
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.Printing

    ''' <summary>A page header or footer: its height, margins and three texts.</summary>
    Public Class PageSection
        Public Property Height As Integer = 50
        Public Property Margins As New Margins(0, 0, 0, 0)
        Public Property TextLeft As String = ""
        Public Property TextCenter As String = ""
        Public Property TextRight As String = ""
        Public Property Font As Font = New Font("Arial", 9)

        Friend Function Copy() As PageSection
            Return New PageSection With {.Height = Height, .Margins = New Margins(Margins.Left, Margins.Right, Margins.Top, Margins.Bottom),
                                         .TextLeft = TextLeft, .TextCenter = TextCenter, .TextRight = TextRight, .Font = Font}
        End Function

        Friend Sub DrawTexts(ByVal g As Graphics, ByVal r As Rectangle)
            ' NoClip: Mono's printer surface clips a text drawn into a rectangle away.
            Using f As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoClip}
                f.Alignment = StringAlignment.Near
                If Not String.IsNullOrEmpty(TextLeft) Then g.DrawString(TextLeft, Font, Brushes.Black, r, f)
                f.Alignment = StringAlignment.Center
                If Not String.IsNullOrEmpty(TextCenter) Then g.DrawString(TextCenter, Font, Brushes.Black, r, f)
                f.Alignment = StringAlignment.Far
                If Not String.IsNullOrEmpty(TextRight) Then g.DrawString(TextRight, Font, Brushes.Black, r, f)
            End Using
        End Sub
    End Class

    Public Class HeaderFooterPrintingEventArgs
        Inherits EventArgs
        Private ReadOnly _document As Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument
        Private ReadOnly _graphics As Graphics
        Private ReadOnly _section As PageSection
        Private ReadOnly _rect As Rectangle
        Private ReadOnly _settings As PageSettings

        Public Sub New(ByVal document As Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument, ByVal graphics As Graphics, ByVal section As PageSection, ByVal rect As Rectangle, ByVal settings As PageSettings)
            _document = document
            _graphics = graphics
            _section = section
            _rect = rect
            _settings = settings
        End Sub

        Public ReadOnly Property Document As Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument
            Get
                Return _document
            End Get
        End Property

        Public ReadOnly Property Graphics As Graphics
            Get
                Return _graphics
            End Get
        End Property

        Public ReadOnly Property Section As PageSection
            Get
                Return _section
            End Get
        End Property

        Public ReadOnly Property RectInsidePadding As Rectangle
            Get
                Return _rect
            End Get
        End Property

        Public ReadOnly Property PageSettings As PageSettings
            Get
                Return _settings
            End Get
        End Property
    End Class

    Public Delegate Sub HeaderFooterPrintingEventHandler(ByVal sender As Object, ByVal e As HeaderFooterPrintingEventArgs)

End Namespace
