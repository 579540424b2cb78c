' Stand-in for Infragistics.Win.Misc (Infragistics.Win assembly): label, panel with a client area,
' and a drop-down button whose arrow opens a toolbars popup menu.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label
        Private mApp As Appearance
        Public Property Appearance As Appearance
            Get
                If mApp Is Nothing Then
                    mApp = New Appearance
                    AddHandler mApp.Changed, Sub(s, e) ApplyLook()
                End If
                Return mApp
            End Get
            Set(value As Appearance)
                mApp = value
                If value IsNot Nothing Then AddHandler value.Changed, Sub(s, e) ApplyLook()
                ApplyLook()
            End Set
        End Property
        Private Sub ApplyLook()
            If mApp Is Nothing Then Return
            mApp.ApplyTo(Me)
            TextAlign = mApp.ContentAlignment()
        End Sub
    End Class

    ''' <summary>A panel whose child controls go in its ClientArea.</summary>
    Public Class UltraPanel
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly mClient As New Panel With {.Dock = DockStyle.Fill}
        Private mApp As Appearance
        Public Sub New()
            Controls.Add(mClient)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property ClientArea As Panel
            Get
                Return mClient
            End Get
        End Property
        Public Overrides Property AutoScroll As Boolean
            Get
                Return mClient.AutoScroll
            End Get
            Set(value As Boolean)
                mClient.AutoScroll = value
            End Set
        End Property
        ''' <summary>
        ''' An appearance created by this getter, or changed after it is assigned, is never applied
        ''' to the client area because no Changed handler is attached. In Infragistics, appearance
        ''' changes repaint the panel.
        ''' </summary>
        Public Property Appearance As Appearance
            Get
                If mApp Is Nothing Then mApp = New Appearance
                Return mApp
            End Get
            Set(value As Appearance)
                mApp = value
                If value IsNot Nothing Then
                    value.ApplyTo(mClient)
                    If value.ImageBackground IsNot Nothing Then mClient.BackgroundImage = value.ImageBackground
                End If
            End Set
        End Property
    End Class

    ''' <summary>A button with an arrow part: the arrow (or the whole button when nothing handles Click) opens PopupItem.</summary>
    Public Class UltraDropDownButton
        Inherits Button
        Private Const ArrowWidth As Integer = 16
        Public Property PopupItem As Object
        Public Property UseOsThemes As DefaultableBoolean
        Private mApp As Appearance
        Public Property Appearance As Appearance
            Get
                If mApp Is Nothing Then mApp = New Appearance
                Return mApp
            End Get
            Set(value As Appearance)
                mApp = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If PopupItem Is Nothing Then Return
            Dim x As Integer = Width - ArrowWidth
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 5)
            Dim cx As Integer = x + ArrowWidth \ 2, cy As Integer = Height \ 2
            e.Graphics.FillPolygon(If(Enabled, SystemBrushes.ControlText, SystemBrushes.GrayText), {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
        End Sub
        Protected Overrides Sub OnMouseUp(mevent As MouseEventArgs)
            If PopupItem IsNot Nothing AndAlso mevent.Button = MouseButtons.Left AndAlso mevent.X >= Width - ArrowWidth Then
                ShowPopup()
                Return
            End If
            MyBase.OnMouseUp(mevent)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            If PopupItem IsNot Nothing AndAlso PointToClient(MousePosition).X >= Width - ArrowWidth AndAlso ClientRectangle.Contains(PointToClient(MousePosition)) Then Return
            MyBase.OnClick(e)
        End Sub
        ''' <summary>Drops the popup menu under the button (its clicks raise the toolbars manager's ToolClick).</summary>
        Public Sub ShowPopup()
            ' Only a PopupMenuTool opens anything here, and any other PopupItem shows nothing.
            ' Infragistics also drops other popup tools, such as a popup control container.
            Dim p As UltraWinToolbars.PopupMenuTool = TryCast(PopupItem, UltraWinToolbars.PopupMenuTool)
            If p Is Nothing Then Return
            p.BuildMenu().Show(Me, New Point(0, Height))
        End Sub
    End Class

End Namespace
