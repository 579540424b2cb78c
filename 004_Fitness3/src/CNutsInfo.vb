''' <summary>
''' CNutsInfo is a bindable list of CNutInfo records, each holding one nutrient's id, amount, units,
''' description and sort order. The GR properties read these fields back for display.
''' </summary>
Public Class CNutsInfo
    Inherits System.ComponentModel.BindingList(Of CNutInfo)
End Class

Public Class CNutInfo
    Public NutId As Long
    Public Value As Double
    Public OriginalValue As Double 'saves original value for easier updates
    Public Units As String
    Public Description As String
    Public NutOrder As Short
    Public ReadOnly Property GRDescription() As String
        Get
            GRDescription = Description
        End Get
    End Property

    Public ReadOnly Property GRValue() As Double
        Get
            ' Only the displayed copy is rounded: 1.23456 shows as 1.235 while Value keeps full
            ' precision.
            GRValue = System.Math.Round(Value, 3)
        End Get
    End Property
    Public ReadOnly Property GRUnits() As String
        Get
            GRUnits = Units
        End Get
    End Property

    Public Sub New(ByVal NId As Long, ByVal V As Double, ByVal U As String, ByVal Desc As String, ByVal NOrder As Short)
        NutId = NId
        Value = V
        ' Both start equal, so a later edit to Value can be compared with the loaded amount.
        OriginalValue = V
        Units = U
        Description = Desc
        NutOrder = NOrder
    End Sub
End Class
