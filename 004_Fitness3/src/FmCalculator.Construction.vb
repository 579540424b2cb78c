' Declares extra field controls, a recordset and evaluator created per instance, and two public
' flags that start True, plus construction and disposal of the designer-built controls.
Imports Infragistics.Win.UltraWinTree


Partial Friend Class FmCalculator
    Inherits System.Windows.Forms.Form

    Public WithEvents CmUnits19 As System.Windows.Forms.ComboBox
    Public WithEvents EnField20 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits20 As System.Windows.Forms.ComboBox
    Public WithEvents LField19 As System.Windows.Forms.Label
    Public WithEvents LField20 As System.Windows.Forms.Label

    'Required by the Windows Form Designer

    Dim DsList As New CADORecordset
    Dim eval As New CEvaluator
    Public ShowCancel As Boolean = True
    Public CancelFlag As Boolean = True

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The component container is released only on an explicit Dispose, not during
        ' finalization.
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        ' The base form disposes afterwards in both cases.
        MyBase.Dispose(Disposing)
    End Sub
End Class
