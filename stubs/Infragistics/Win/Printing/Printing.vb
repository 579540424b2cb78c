' Stand-in for Infragistics.Win.Printing (Infragistics.Win assembly): a print document with header
' and footer sections (raising PageHeaderPrinting / PageFooterPrinting so code can draw them) and
' a print preview dialog whose Print button raises Printing (cancelable) before printing.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Infragistics.Win.Printing

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SectionMargins
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    ''' <summary>A page header or footer: three texts and a height.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class HeaderFooterPageSection
        Public Property TextLeft As String = ""
        Public Property TextCenter As String = ""
        Public Property TextRight As String = ""
        Public Property Height As Integer
        Public ReadOnly Property Margins As New SectionMargins
        Public ReadOnly Property Padding As New SectionMargins
        Public Property Appearance As Appearance = New Appearance
    End Class

    Public Class HeaderFooterPrintingEventArgs
        Inherits CancelEventArgs
        Public Sub New(document As UltraPrintDocument, section As HeaderFooterPageSection, graphics As Graphics, rect As Rectangle, pageSettings As PageSettings)
            Me.Document = document : Me.Section = section : Me.Graphics = graphics : Me.RectInsidePadding = rect : Me.PageSettings = pageSettings
        End Sub
        Public ReadOnly Property Document As UltraPrintDocument
        Public ReadOnly Property Section As HeaderFooterPageSection
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property RectInsidePadding As Rectangle
        Public ReadOnly Property PageSettings As PageSettings
    End Class
    Public Delegate Sub HeaderFooterPrintingEventHandler(sender As Object, e As HeaderFooterPrintingEventArgs)

    ''' <summary>A PrintDocument with a header and footer on every page; the page body is PrintPageBody's.</summary>
    Public Class UltraPrintDocument
        Inherits PrintDocument
        Public Event PageHeaderPrinting As HeaderFooterPrintingEventHandler
        Public Event PageFooterPrinting As HeaderFooterPrintingEventHandler
        Private mPage As Integer
        Private mPrinting As Boolean

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property Header As New HeaderFooterPageSection
        Public ReadOnly Property Footer As New HeaderFooterPageSection
        Public ReadOnly Property PageNumber As Integer
            Get
                Return mPage
            End Get
        End Property
        Public ReadOnly Property IsPrinting As Boolean
            Get
                Return mPrinting
            End Get
        End Property

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            mPage = 0
            mPrinting = True
            MyBase.OnBeginPrint(e)
        End Sub
        Protected Overrides Sub OnEndPrint(e As PrintEventArgs)
            MyBase.OnEndPrint(e)
            mPrinting = False
        End Sub
        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            mPage += 1
            Dim m As Rectangle = e.MarginBounds
            Dim hh As Integer = SectionHeight(Header, e.Graphics)
            Dim fh As Integer = SectionHeight(Footer, e.Graphics)
            Dim hr As New Rectangle(m.X, m.Y + Header.Margins.Top, m.Width, hh)
            Dim fr As New Rectangle(m.X, m.Bottom - fh - Footer.Margins.Bottom, m.Width, fh)
            If hh > 0 Then
                Dim a As New HeaderFooterPrintingEventArgs(Me, Header, e.Graphics, hr, e.PageSettings)
                RaiseEvent PageHeaderPrinting(Me, a)
                If Not a.Cancel Then DrawSection(Header, e.Graphics, hr)
            End If
            If fh > 0 Then
                Dim a As New HeaderFooterPrintingEventArgs(Me, Footer, e.Graphics, fr, e.PageSettings)
                RaiseEvent PageFooterPrinting(Me, a)
                If Not a.Cancel Then DrawSection(Footer, e.Graphics, fr)
            End If
            Dim top As Integer = If(hh > 0, hr.Bottom + Header.Margins.Bottom, m.Y)
            Dim bottom As Integer = If(fh > 0, fr.Top - Footer.Margins.Top, m.Bottom)
            PrintPageBody(e, New Rectangle(m.X, top, m.Width, Math.Max(0, bottom - top)))
        End Sub
        ''' <summary>Draws the page between header and footer (the PrintPage event by default).</summary>
        Protected Overridable Sub PrintPageBody(e As PrintPageEventArgs, bodyRect As Rectangle)
            MyBase.OnPrintPage(e)
        End Sub

        Private Shared Function SectionHeight(s As HeaderFooterPageSection, g As Graphics) As Integer
            If s.Height > 0 Then Return s.Height
            If s.TextLeft = "" AndAlso s.TextCenter = "" AndAlso s.TextRight = "" Then Return 0
            Return CInt(Math.Ceiling(Control.DefaultFont.GetHeight(g))) + 4
        End Function
        Private Shared Sub DrawSection(s As HeaderFooterPageSection, g As Graphics, r As Rectangle)
            Dim f As Font = Control.DefaultFont
            Using sf As New StringFormat With {.LineAlignment = StringAlignment.Center}
                sf.Alignment = StringAlignment.Near
                g.DrawString(s.TextLeft, f, Brushes.Black, r, sf)
                sf.Alignment = StringAlignment.Center
                g.DrawString(s.TextCenter, f, Brushes.Black, r, sf)
                sf.Alignment = StringAlignment.Far
                g.DrawString(s.TextRight, f, Brushes.Black, r, sf)
            End Using
        End Sub
    End Class

    Public Class PrintingEventArgs
        Inherits CancelEventArgs
    End Class
    Public Delegate Sub PrintingEventHandler(sender As Object, e As PrintingEventArgs)

    ''' <summary>A print preview window; its Print button raises Printing, which may stop the print.</summary>
    Public Class UltraPrintPreviewDialog
        Inherits Component
        Public Event Printing As PrintingEventHandler
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Document As PrintDocument
        Public Property Name As String
        Public Property Text As String = "Print Preview"

        Public Function ShowDialog() As DialogResult
            Return ShowDialog(Nothing)
        End Function
        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Using f As New Form With {.Text = Text, .Size = New Size(800, 600), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
                Dim pc As New PrintPreviewControl With {.Dock = DockStyle.Fill, .Document = Document, .Zoom = 0.75}
                Dim bar As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                Dim printB As New ToolStripButton("Print")
                AddHandler printB.Click, Sub(s, e)
                                             Dim pe As New PrintingEventArgs
                                             RaiseEvent Printing(Me, pe)
                                             If pe.Cancel OrElse Document Is Nothing Then Return
                                             Using pd As New PrintDialog With {.Document = Document, .UseEXDialog = True}
                                                 If pd.ShowDialog(f) = DialogResult.OK Then Document.Print()
                                             End Using
                                         End Sub
                Dim closeB As New ToolStripButton("Close")
                AddHandler closeB.Click, Sub(s, e) f.Close()
                bar.Items.Add(printB)
                bar.Items.Add(closeB)
                f.Controls.Add(pc)
                f.Controls.Add(bar)
                Return If(owner Is Nothing, f.ShowDialog(), f.ShowDialog(owner))
            End Using
        End Function
    End Class

End Namespace
