' Stand-in for Infragistics.Win.UltraWinSchedule.UltraCalendarCombo: a date picker (a text box
' with a drop-down month calendar). Value is an Object: a Date, or Nothing when empty. Text shows
' the value in Format; typed text is taken when the box is left, and text that is no date raises
' ValidationError. The class name must stay UltraCalendarCombo (the code compares GetType().Name).
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraCalendarCombo
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _box As New TextBox()
        Private ReadOnly _button As New Button()
        Private ReadOnly _dateButtons As New CalendarCombo.DateButtonsCollection()
        Private _value As Object
        Private _format As String = "d"
        Private _settingText As Boolean

        Public Event ValueChanged As EventHandler
        Public Event ValidationError As DateValidationErrorEventHandler

        Public Sub New()
            _box.BorderStyle = Windows.Forms.BorderStyle.None
            _button.Text = "▾"
            _button.FlatStyle = FlatStyle.Flat
            _button.FlatAppearance.BorderSize = 0
            _button.TabStop = False
            _button.Dock = DockStyle.Right
            _button.Width = 18
            Controls.Add(_box)
            Controls.Add(_button)
            BackColor = SystemColors.Window
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Size = New Size(120, 21)
            AddHandler _button.Click, AddressOf DropDown
            AddHandler _box.Leave, Sub(s, e) TakeText()
            AddHandler _box.KeyDown, AddressOf BoxKeyDown
            AddHandler _box.TextChanged, Sub(s, e) If Not _settingText Then OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            _box.SetBounds(2, Math.Max(0, (ClientSize.Height - _box.PreferredHeight) \ 2), Math.Max(0, ClientSize.Width - _button.Width - 3), _box.PreferredHeight)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>A Date, or Nothing when the box is empty; "", DBNull and Nothing clear it, a date text sets it.</summary>
        <Bindable(True)>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal v As Object)
                Dim nv As Object = Nothing
                If v Is Nothing OrElse TypeOf v Is DBNull Then
                    nv = Nothing
                ElseIf TypeOf v Is Date Then
                    nv = v
                ElseIf TypeOf v Is String Then
                    If CStr(v).Trim() <> "" Then nv = Date.Parse(CStr(v))
                Else
                    nv = Convert.ToDateTime(v)
                End If
                If Not Object.Equals(nv, _value) Then
                    _value = nv
                    ShowValue()
                    RaiseEvent ValueChanged(Me, EventArgs.Empty)
                Else
                    ShowValue()
                End If
            End Set
        End Property

        ''' <summary>The value as a Date (today when empty).</summary>
        Public Property DateTime As Date
            Get
                If _value Is Nothing Then Return Date.Today
                Return CDate(_value)
            End Get
            Set(ByVal v As Date)
                Value = v
            End Set
        End Property

        Public Property Format As String
            Get
                Return _format
            End Get
            Set(ByVal v As String)
                _format = If(String.IsNullOrEmpty(v), "d", v)
                ShowValue()
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(ByVal v As String)
                If String.IsNullOrEmpty(v) OrElse v.Trim() = "" Then
                    Value = Nothing
                Else
                    Dim d As Date
                    If Date.TryParse(v, d) Then Value = d Else _box.Text = v
                End If
            End Set
        End Property

        ''' <summary>
        ''' The drop-down never shows these buttons; they are only kept in the collection. The
        ''' library's combo draws each DateButton, such as Today, in its drop-down.
        ''' </summary>
        Public ReadOnly Property DateButtons As CalendarCombo.DateButtonsCollection
            Get
                Return _dateButtons
            End Get
        End Property

        Public Property AllowNull As Boolean = True
        Public Property AutoSelect As Boolean = True
        Public Property AutoSelectionUpdate As Boolean
        Public Property NonAutoSizeHeight As Integer
        ''' <summary>
        ''' Only stored and never read here, so the box always draws the same way. The library's
        ''' combo uses it to decide whether to draw with the operating system's theme.
        ''' </summary>
        Public Property UseOsThemes As Infragistics.Win.DefaultableBoolean

        ''' <summary>
        ''' Typed as Object here: a value that is not a Windows Forms BorderStyle, such as the
        ''' library's own UIElementBorderStyle values, falls back to FixedSingle. The library's
        ''' combo takes its UIElementBorderStyle values and draws each of them.
        ''' </summary>
        Public Shadows Property BorderStyle As Object
            Get
                Return MyBase.BorderStyle
            End Get
            Set(ByVal v As Object)
                If TypeOf v Is Windows.Forms.BorderStyle Then MyBase.BorderStyle = CType(v, Windows.Forms.BorderStyle) Else MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            End Set
        End Property

        Private Sub ShowValue()
            _settingText = True
            Try
                _box.Text = If(_value Is Nothing, "", CDate(_value).ToString(_format))
            Catch ex As FormatException
                _box.Text = CDate(_value).ToShortDateString()
            Finally
                _settingText = False
            End Try
            OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Takes the typed text as the value; text that is no date raises ValidationError and is undone.</summary>
        Private Sub TakeText()
            Dim t As String = _box.Text.Trim()
            If t = "" Then
                If AllowNull OrElse _value Is Nothing Then Value = Nothing Else ShowValue()
                Return
            End If
            Dim d As Date
            If Date.TryParse(t, d) Then
                Value = d
            Else
                RaiseEvent ValidationError(Me, New DateValidationErrorEventArgs(t))
                If _box.Text.Trim() = t Then ShowValue()
            End If
        End Sub

        Private Sub BoxKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then TakeText() : e.SuppressKeyPress = True
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then DropDown(Me, EventArgs.Empty)
        End Sub

        Private Sub DropDown(ByVal sender As Object, ByVal e As EventArgs)
            Dim cal As New MonthCalendar()
            ' Mono draws the days with LineLimit in cells lower than libgdiplus's line, so it drew none.
            Dim sf = TryCast(GetType(MonthCalendar).GetField("centered_format", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(cal), Drawing.StringFormat)
            If sf IsNot Nothing Then sf.FormatFlags = sf.FormatFlags And Not Drawing.StringFormatFlags.LineLimit
            cal.MaxSelectionCount = 1
            If _value IsNot Nothing Then cal.SetDate(CDate(_value))
            Dim host As New ToolStripControlHost(cal)
            host.Margin = Padding.Empty
            host.Padding = Padding.Empty
            Dim dd As New ToolStripDropDown()
            dd.Padding = Padding.Empty
            dd.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s, ev)
                                             Value = ev.Start.Date
                                             dd.Close()
                                         End Sub
            dd.Show(Me, New Point(0, Height))
            cal.Focus()
        End Sub
    End Class

    Public Class DateValidationErrorEventArgs
        Inherits EventArgs
        Private ReadOnly _text As String

        Public Sub New(ByVal text As String)
            _text = text
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return _text
            End Get
        End Property
    End Class

    Public Delegate Sub DateValidationErrorEventHandler(ByVal sender As Object, ByVal e As DateValidationErrorEventArgs)

End Namespace

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    ''' <summary>A button of the drop-down (Today and the like); kept as the designers add them.</summary>
    Public Class DateButton
        Public Property Caption As String
        Public Property Key As String
    End Class

    Public Class DateButtonsCollection
        Inherits CollectionBase

        Public Sub Add(ByVal button As DateButton)
            List.Add(button)
        End Sub
    End Class

End Namespace
