' Stand-in for Infragistics.Win.UltraWinEditors and UltraWinMaskedEdit (Infragistics.Win assembly):
' each editor is the WinForms control it resembles (text box, check box, combo box, radio group,
' date picker) with the Value the code reads and writes.
Imports System.ComponentModel
Imports System.Globalization

Namespace Infragistics.Win.UltraWinMaskedEdit
    Public Enum MaskMode
        IncludePromptChars = 1
        IncludeLiterals = 2
    End Enum
End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Enum SpinButtonItem
        NextItem = 2
        [Next] = 2
        PreviousItem = 3
        Previous = 3
    End Enum

    Public Class SpinButtonClickEventArgs
        Inherits EventArgs
        Private ReadOnly mType As SpinButtonItem
        Public Sub New(buttonType As SpinButtonItem)
            mType = buttonType
        End Sub
        Public ReadOnly Property ButtonType As SpinButtonItem
            Get
                Return mType
            End Get
        End Property
    End Class
    Public Delegate Sub SpinButtonClickEventHandler(sender As Object, e As SpinButtonClickEventArgs)

    Public MustInherit Class EditorButtonBase
        Public Property Key As String
    End Class
    ''' <summary>An up/down button pair beside an editor.</summary>
    Public Class SpinEditorButton
        Inherits EditorButtonBase
    End Class
    Public Class EditorButtonsCollection
        Inherits CollectionBase
        Friend Event Added As EventHandler
        Public Function Add(button As EditorButtonBase) As Integer
            Dim i As Integer = List.Add(button)
            RaiseEvent Added(Me, EventArgs.Empty)
            Return i
        End Function
        Default Public ReadOnly Property Item(index As Integer) As EditorButtonBase
            Get
                Return CType(List(index), EditorButtonBase)
            End Get
        End Property
    End Class

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value))
            End Set
        End Property
        ''' <summary>
        ''' Appearance and UseOsThemes are only stored on this stub's editors: the WinForms control
        ''' draws with its own colours and theme, while the Infragistics editors paint with their
        ''' Appearance (back colour, fore colour, font and so on).
        ''' </summary>
        Public Property Appearance As Appearance = New Appearance
        Public Property UseOsThemes As DefaultableBoolean
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class CheckedListSettings
        ''' <summary>
        ''' EditorValueSource is never read here: with check boxes, Value always gives the list of
        ''' checked data values, whereas in the library that happens only when EditorValueSource is
        ''' CheckedItems.
        ''' </summary>
        Public Property CheckBoxStyle As CheckStyle
        Public Property EditorValueSource As EditorWithComboValueSource
        Public Property ListSeparator As String = ", "
    End Class

    ''' <summary>A combo box of ValueListItems (data value + text); with check boxes it drops a checked list.</summary>
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize
        Public Event ValueChanged As EventHandler
        Private ReadOnly mItems As New ValueListItemsCollection
        Private ReadOnly mChecked As New CheckedListSettings
        Private mStyle As Infragistics.Win.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Private mSyncing As Boolean

        Public Sub New()
            AddHandler mItems.Changed, Sub(s, e) SyncItems()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Return mItems
            End Get
        End Property
        Public ReadOnly Property CheckedListSettings As CheckedListSettings
            Get
                Return mChecked
            End Get
        End Property
        Private ReadOnly Property IsChecked As Boolean
            Get
                Return mChecked.CheckBoxStyle = CheckStyle.CheckBox OrElse mChecked.CheckBoxStyle = CheckStyle.CheckBoxWithDefault
            End Get
        End Property
        Public ReadOnly Property CheckedItems As List(Of ValueListItem)
            Get
                Return mItems.Cast(Of ValueListItem).Where(Function(i) i.CheckState = CheckState.Checked).ToList()
            End Get
        End Property
        Public Shadows Property DropDownStyle As Infragistics.Win.DropDownStyle
            Get
                Return mStyle
            End Get
            Set(value As Infragistics.Win.DropDownStyle)
                mStyle = value
                MyBase.DropDownStyle = If(value = Infragistics.Win.DropDownStyle.DropDownList OrElse IsChecked, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property Appearance As Appearance = New Appearance

        Private Sub SyncItems()
            mSyncing = True
            Try
                MyBase.Items.Clear()
                If IsChecked Then
                    MyBase.DropDownStyle = ComboBoxStyle.DropDownList
                    MyBase.Items.Add(CheckedText())
                    MyBase.SelectedIndex = 0
                Else
                    For Each i As ValueListItem In mItems
                        MyBase.Items.Add(i)
                    Next
                End If
            Finally
                mSyncing = False
            End Try
        End Sub
        Private Function CheckedText() As String
            Return String.Join(mChecked.ListSeparator, CheckedItems.Select(Function(i) i.DisplayText))
        End Function

        Public Shadows Property SelectedItem As ValueListItem
            Get
                If IsChecked OrElse MyBase.SelectedIndex < 0 Then Return Nothing
                Return mItems(MyBase.SelectedIndex)
            End Get
            Set(value As ValueListItem)
                SelectedIndex = If(value Is Nothing, -1, mItems.IndexOf(value))
            End Set
        End Property

        ''' <summary>The selected item's data value (or the typed text); setting it selects the item holding it.</summary>
        Public Property Value As Object
            Get
                If IsChecked Then Return CheckedItems.Select(Function(i) i.DataValue).ToList()
                If MyBase.SelectedIndex >= 0 AndAlso MyBase.SelectedIndex < mItems.Count Then Return mItems(MyBase.SelectedIndex).DataValue
                If mStyle = Infragistics.Win.DropDownStyle.DropDownList OrElse Text = "" Then Return Nothing
                Return Text
            End Get
            Set(value As Object)
                For i As Integer = 0 To mItems.Count - 1
                    Dim dv As Object = mItems(i).DataValue
                    If Object.Equals(dv, value) OrElse (dv IsNot Nothing AndAlso value IsNot Nothing AndAlso dv.ToString() = value.ToString()) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
                SelectedIndex = -1
                If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not mSyncing Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>With check boxes, a checked list drops down instead of the plain list.</summary>
        Protected Overrides Sub OnDropDown(e As EventArgs)
            MyBase.OnDropDown(e)
            If Not IsChecked Then Return
            BeginInvoke(New MethodInvoker(Sub()
                                              DroppedDown = False
                                              Dim list As New CheckedListBox With {.CheckOnClick = True, .BorderStyle = BorderStyle.None, .IntegralHeight = False}
                                              For Each i As ValueListItem In mItems
                                                  list.Items.Add(i.DisplayText, i.CheckState = CheckState.Checked)
                                              Next
                                              list.Size = New Size(Width, Math.Min(MaxDropDownItems, Math.Max(1, mItems.Count)) * list.ItemHeight + 6)
                                              AddHandler list.ItemCheck, Sub(s, ev)
                                                                             mItems(ev.Index).CheckState = ev.NewValue
                                                                             BeginInvoke(New MethodInvoker(Sub()
                                                                                                               SyncItems()
                                                                                                               RaiseEvent ValueChanged(Me, EventArgs.Empty)
                                                                                                           End Sub))
                                                                         End Sub
                                              Dim host As New ToolStripControlHost(list) With {.AutoSize = False, .Size = list.Size, .Margin = Padding.Empty, .Padding = Padding.Empty}
                                              Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
                                              dd.Items.Add(host)
                                              dd.Show(Me, New Point(0, Height))
                                          End Sub))
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If IsChecked Then SyncItems()
        End Sub
    End Class

    ''' <summary>A money amount in a text box: shown formatted, typed as a number.</summary>
    Public Class UltraCurrencyEditor
        Inherits TextBox
        Implements ISupportInitialize
        Public Event ValueChanged As EventHandler
        Private mValue As Decimal
        Private mSetting As Boolean

        Public Sub New()
            TextAlign = HorizontalAlignment.Right
            ShowValue()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>
        ''' MaskInput, MaskDisplayMode and SpinButtonDisplayStyle only store their values: the stub
        ''' shows the amount in the culture's C2 format, edits plain 0.00 text and has no spin
        ''' buttons, whereas the library's currency editor shows and edits the value through its
        ''' mask.
        ''' </summary>
        Public Property MaskInput As String
        Public Property PromptChar As Char = "_"c
        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode
        Public Property SpinButtonDisplayStyle As ButtonDisplayStyle
        Public Property MinValue As Object
        Public Property MaxValue As Object
        Public Property Appearance As Appearance = New Appearance

        Public Property Value As Decimal
            Get
                Return mValue
            End Get
            Set(value As Decimal)
                If MinValue IsNot Nothing AndAlso value < Convert.ToDecimal(MinValue) Then value = Convert.ToDecimal(MinValue)
                If MaxValue IsNot Nothing AndAlso value > Convert.ToDecimal(MaxValue) Then value = Convert.ToDecimal(MaxValue)
                Dim changed As Boolean = value <> mValue
                mValue = value
                If Not Focused Then ShowValue()
                If changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private Sub ShowValue()
            mSetting = True
            Text = mValue.ToString("C2", CultureInfo.CurrentCulture)
            mSetting = False
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If mSetting Then Return
            Dim d As Decimal
            Dim s As String = Text.Replace(CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "").Replace(CStr(PromptChar), "").Trim()
            If s = "" Then s = "0"
            If Decimal.TryParse(s, NumberStyles.Currency Or NumberStyles.Number, CultureInfo.CurrentCulture, d) AndAlso d <> mValue Then
                mValue = d
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub
        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            mSetting = True
            Text = mValue.ToString("0.00", CultureInfo.CurrentCulture)
            mSetting = False
            SelectAll()
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            ShowValue()
            MyBase.OnLeave(e)
        End Sub
    End Class

    ''' <summary>A date/time editor (a DateTimePicker) with optional spin buttons that raise EditorSpinButtonClick.</summary>
    Public Class UltraDateTimeEditor
        Inherits UserControl
        Implements ISupportInitialize
        Public Event ValueChanged As EventHandler
        Public Event EditorSpinButtonClick As SpinButtonClickEventHandler
        Private ReadOnly mPicker As New TypedPicker With {.Dock = DockStyle.Fill}
        Private ReadOnly mButtons As New EditorButtonsCollection
        Private mSpin As SpinBox
        Private mMask As String
        Private mValue As Object = Date.Today
        Private mTimeOnly As Boolean
        Private mShowing As Boolean

        Public Sub New()
            Controls.Add(mPicker)
            Height = mPicker.PreferredHeight
            mPicker.Format = DateTimePickerFormat.Custom
            AddHandler mPicker.ValueChanged, Sub(s, e)
                                                 If mShowing Then Return
                                                 Dim old As Date = If(TypeOf mValue Is Date, CDate(mValue), Date.Today)
                                                 ' A time editor's mask has no seconds: the time taken is whole minutes.
                                                 mValue = If(mTimeOnly, old.Date.AddHours(mPicker.Value.Hour).AddMinutes(mPicker.Value.Minute), mPicker.Value)
                                                 If mPicker.CustomFormat = " " Then Show()
                                                 RaiseEvent ValueChanged(Me, EventArgs.Empty)
                                             End Sub
            AddHandler mButtons.Added, Sub(s, e) AddSpin()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property ButtonsRight As EditorButtonsCollection
            Get
                Return mButtons
            End Get
        End Property
        ''' <summary>
        ''' DropDownButtonDisplayStyle, SpinWrap and Nullable are only stored: Value still takes an
        ''' empty value when Nullable is False, whereas the library's editor with Nullable off does
        ''' not accept null.
        ''' </summary>
        Public Property DropDownButtonDisplayStyle As ButtonDisplayStyle
        Public Property SpinWrap As Boolean
        Public Property Nullable As Boolean = True
        Public Property Appearance As Appearance = New Appearance
        ''' <summary>"{time}" (or a mask with hours only) edits the time of the value, otherwise its date.</summary>
        Public Property MaskInput As String
            Get
                Return mMask
            End Get
            Set(value As String)
                mMask = value
                Dim m As String = If(value, "").ToLowerInvariant()
                mTimeOnly = m.Contains("{time}") OrElse (m.Contains("hh") AndAlso Not m.Contains("{date}") AndAlso Not m.Contains("mm/dd"))
                Show()
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return If(TypeOf mValue Is Date, CDate(mValue), mPicker.Value)
            End Get
            Set(value As Date)
                Me.Value = value
            End Set
        End Property
        ''' <summary>The date and time (Nothing when empty).</summary>
        Public Property Value As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                    mValue = Nothing
                Else
                    mValue = Convert.ToDateTime(value, CultureInfo.CurrentCulture)
                End If
                Show()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private Shadows Sub Show()
            ' An empty editor shows an empty box.
            mPicker.CustomFormat = If(mValue Is Nothing, " ", If(mTimeOnly, "h:mm tt", CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern))
            If Not TypeOf mValue Is Date Then Return
            Dim d As Date = CDate(mValue)
            If d < mPicker.MinDate Then d = mPicker.MinDate.Date.Add(d.TimeOfDay)
            If d > mPicker.MaxDate Then d = mPicker.MaxDate
            mShowing = True
            mPicker.Value = d
            mShowing = False
        End Sub
        Public Overrides Property Text As String
            Get
                Return If(mValue Is Nothing, "", mPicker.Text)
            End Get
            Set(value As String)
                Me.Value = value
            End Set
        End Property
        Private Sub AddSpin()
            If mSpin IsNot Nothing Then Return
            mSpin = New SpinBox With {.Dock = DockStyle.Right, .Width = 16}
            AddHandler mSpin.Spin, Sub(up) RaiseEvent EditorSpinButtonClick(Me, New SpinButtonClickEventArgs(If(up, SpinButtonItem.NextItem, SpinButtonItem.PreviousItem)))
            Controls.Add(mSpin)
            mPicker.BringToFront()
        End Sub

        ''' <summary>Takes a typed date as the real editor does: Mono's picker selects no part when tabbed
        ''' into (digits are lost) and drops a separator; here both go on to the next part.</summary>
        Private Class TypedPicker
            Inherits DateTimePicker
            Public Sub New()
                ' Mono's drop-down calendar draws day names and numbers with LineLimit in cells lower than
                ' libgdiplus's line (DejaVu Sans), so it drew none: the line limit goes.
                Dim f = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                Dim cal = GetType(DateTimePicker).GetField("month_calendar", f)?.GetValue(Me)
                Dim sf = TryCast(GetType(MonthCalendar).GetField("centered_format", f)?.GetValue(cal), Drawing.StringFormat)
                If sf IsNot Nothing Then sf.FormatFlags = sf.FormatFlags And Not Drawing.StringFormatFlags.LineLimit
            End Sub
            Protected Overrides Sub OnGotFocus(e As EventArgs)
                MyBase.OnGotFocus(e)
                OnKeyDown(New KeyEventArgs(Keys.Right))
            End Sub
            Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
                ' A digit typed into an empty box starts from the picker's own date or time, at its first part.
                If CustomFormat = " " AndAlso Char.IsDigit(e.KeyChar) Then
                    OnValueChanged(EventArgs.Empty)
                    OnKeyDown(New KeyEventArgs(Keys.Right))
                End If
                MyBase.OnKeyPress(e)
                If "/-.: ".IndexOf(e.KeyChar) >= 0 Then OnKeyDown(New KeyEventArgs(Keys.Right))
                ' Mono's picker takes no letter for AM/PM: A and P set the half of the day.
                If Not CustomFormat.EndsWith("tt") Then Return
                If Char.ToUpper(e.KeyChar) = "P"c AndAlso Value.Hour < 12 Then Value = Value.AddHours(12)
                If Char.ToUpper(e.KeyChar) = "A"c AndAlso Value.Hour >= 12 Then Value = Value.AddHours(-12)
            End Sub
        End Class

        ''' <summary>An up and a down arrow; a click on either half raises Spin.</summary>
        Private Class SpinBox
            Inherits Control
            Public Event Spin(up As Boolean)
            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                Dim h As Integer = Height \ 2
                ControlPaint.DrawScrollButton(e.Graphics, 0, 0, Width, h, ScrollButton.Up, ButtonState.Normal)
                ControlPaint.DrawScrollButton(e.Graphics, 0, h, Width, Height - h, ScrollButton.Down, ButtonState.Normal)
            End Sub
            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                RaiseEvent Spin(e.Y < Height \ 2)
            End Sub
        End Class
    End Class

    ''' <summary>A group of radio buttons, one per ValueListItem; Value is the checked item's data value.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize
        Public Event ValueChanged As EventHandler
        Private ReadOnly mItems As New ValueListItemsCollection
        Private mChecked As Integer = -1
        Private mSpacing As Integer

        Public Sub New()
            AddHandler mItems.Changed, Sub(s, e) Rebuild()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Items As ValueListItemsCollection
            Get
                Return mItems
            End Get
        End Property
        Public Property ItemAppearance As Appearance = New Appearance
        Public Property Appearance As Appearance = New Appearance
        ''' <summary>
        ''' ItemAppearance, Appearance and BorderStyle are only stored: the radio buttons draw with
        ''' the WinForms defaults and this property draws no border, unlike the library's option
        ''' set.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property ItemSpacingVertical As Integer
            Get
                Return mSpacing
            End Get
            Set(value As Integer)
                mSpacing = value
                Rebuild()
            End Set
        End Property
        Public Property CheckedIndex As Integer
            Get
                Return mChecked
            End Get
            Set(value As Integer)
                If value = mChecked Then Return
                mChecked = value
                For i As Integer = 0 To Controls.Count - 1
                    CType(Controls(i), RadioButton).Checked = (i = value)
                Next
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property CheckedItem As ValueListItem
            Get
                Return If(mChecked >= 0 AndAlso mChecked < mItems.Count, mItems(mChecked), Nothing)
            End Get
            Set(value As ValueListItem)
                CheckedIndex = mItems.IndexOf(value)
            End Set
        End Property
        Public Property Value As Object
            Get
                Return If(CheckedItem Is Nothing, Nothing, CheckedItem.DataValue)
            End Get
            Set(value As Object)
                For i As Integer = 0 To mItems.Count - 1
                    Dim dv As Object = mItems(i).DataValue
                    If Object.Equals(dv, value) OrElse (dv IsNot Nothing AndAlso value IsNot Nothing AndAlso dv.ToString() = value.ToString()) Then
                        CheckedIndex = i
                        Return
                    End If
                Next
                CheckedIndex = -1
            End Set
        End Property
        Private Sub Rebuild()
            SuspendLayout()
            Controls.Clear()
            Dim y As Integer = 2
            For i As Integer = 0 To mItems.Count - 1
                Dim idx As Integer = i
                Dim rb As New RadioButton With {.Text = mItems(i).DisplayText, .Location = New Point(2, y), .Checked = (i = mChecked)}
                rb.Size = New Size(Math.Max(20, Width - 4), Font.Height + 4)
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  If rb.Checked Then CheckedIndex = idx
                                              End Sub
                Controls.Add(rb)
                y += rb.Height + mSpacing
            Next
            ResumeLayout()
        End Sub
    End Class

    ''' <summary>A colour box; a click opens the colour dialog.</summary>
    Public Class UltraColorPicker
        Inherits Control
        Implements ISupportInitialize
        Public Event ValueChanged As EventHandler
        Private mColor As Color = Color.Empty
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            Size = New Size(100, 21)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property DefaultColor As Color = Color.Empty
        Public Property Color As Color
            Get
                Return If(mColor.IsEmpty, DefaultColor, mColor)
            End Get
            Set(value As Color)
                If value = mColor Then Return
                mColor = value
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Value As Object
            Get
                Return Color
            End Get
            Set(value As Object)
                If TypeOf value Is Color Then
                    Color = CType(value, Color)
                ElseIf value Is Nothing OrElse IsDBNull(value) Then
                    Color = Color.Empty
                ElseIf TypeOf value Is String Then
                    Color = ColorTranslator.FromHtml(CStr(value))
                Else
                    Color = Color.FromArgb(Convert.ToInt32(value))
                End If
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Dim c As Color = Color
                Return If(c.IsEmpty, "", If(c.IsNamedColor, c.Name, c.R & ", " & c.G & ", " & c.B))
            End Get
            Set(value As String)
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(If(Enabled, SystemColors.Window, SystemColors.Control))
            Dim sw As New Rectangle(3, 3, Math.Max(4, Height - 6) * 2, Height - 7)
            If Not Color.IsEmpty Then
                Using b As New SolidBrush(Color)
                    e.Graphics.FillRectangle(b, sw)
                End Using
            End If
            e.Graphics.DrawRectangle(Pens.Black, sw)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(sw.Right + 4, 0, Width - sw.Right - 4, Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Sunken)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Using d As New ColorDialog With {.Color = If(Color.IsEmpty, Color.White, Color), .FullOpen = True}
                If d.ShowDialog(FindForm()) = DialogResult.OK Then Color = d.Color
            End Using
        End Sub
    End Class

End Namespace
