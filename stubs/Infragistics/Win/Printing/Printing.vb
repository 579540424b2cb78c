' Stand-in for Infragistics.Win.Printing (Infragistics.Win assembly): the print preview dialog,
' whose Print button raises Printing (cancelable) before printing. (The schedule print document and
' its header/footer event args stand in the UltraWinSchedule stand-in.)
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Infragistics.Win.Printing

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
            ' Mono's preview leaves its own controller on the document: its Print and the next
            ' preview get the document's own back.
            Dim controller As PrintController = Document?.PrintController
            Using f As New Form With {.Text = Text, .Size = New Size(800, 600), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
                Dim pc As New PrintPreviewControl With {.Dock = DockStyle.Fill, .Document = Document, .Zoom = 0.75}
                Dim bar As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                Dim printB As New ToolStripButton("Print")
                AddHandler printB.Click, Sub(s, e)
                                             Dim pe As New PrintingEventArgs
                                             RaiseEvent Printing(Me, pe)
                                             If pe.Cancel OrElse Document Is Nothing Then Return
                                             Using pd As New PrintDialog With {.Document = Document, .UseEXDialog = True}
                                                 If pd.ShowDialog(f) = DialogResult.OK Then
                                                     Document.PrintController = controller
                                                     Document.Print()
                                                 End If
                                             End Using
                                         End Sub
                Dim closeB As New ToolStripButton("Close")
                AddHandler closeB.Click, Sub(s, e) f.Close()
                bar.Items.Add(printB)
                bar.Items.Add(closeB)
                f.Controls.Add(pc)
                f.Controls.Add(bar)
                Try
                    Return If(owner Is Nothing, f.ShowDialog(), f.ShowDialog(owner))
                Finally
                    If Document IsNot Nothing Then Document.PrintController = controller
                End Try
            End Using
        End Function
    End Class

End Namespace
