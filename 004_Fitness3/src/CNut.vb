''' <summary>
''' Holds one nutrient's id, limits, amount, units, description and order, and exposes read-only GR
''' properties for grid display. The amount is rounded on display, and GetExplanation reads the
''' nutrient's explanation text from NutDef by NutId.
''' </summary>
Public Class CNut
    Public NutId As Short
    Public Min As Double
    Public Max As Double
    Public Value As Double
    Public Units As String
    Public Description As String
    Public NutOrder As Short
#Region "Grid rows"
    Public ReadOnly Property GRDescription() As String
        Get
            Return Description
        End Get
    End Property
    Public ReadOnly Property GRAmount() As Double
        Get
            ' Decimals come from the NutrDecimals setting via GetReg, with "1" as the fallback, so
            ' 12.345 shows as 12.3.
            Return Math.Round(Value, CInt(GetReg("NutrDecimals", "1")))
        End Get
    End Property
    Public ReadOnly Property GRUnits() As String
        Get
            Return Units
        End Get
    End Property
    ''' <summary>
    ''' The Short id widens to Double here.
    ''' </summary>
    Public ReadOnly Property GRNutId() As Double
        Get
            Return NutId
        End Get
    End Property

#End Region

    Public Sub New(ByVal NId As Short, ByVal MinVal As Double, ByVal MaxVal As Double, ByVal Val As Double, ByVal U As String, ByVal Desc As String, ByVal NOrder As Short)
        NutId = NId
        Min = MinVal
        Max = MaxVal
        Value = Val
        Units = U
        Description = Desc
        NutOrder = NOrder
    End Sub
    Public Function GetExplanation() As String
        Dim rec As New CADORecordset
        rec.Open("Select Explanation from NutDef where NutId = " & NutId.ToString, DB)
        ' If there is no row or the value is null, the result is an empty string. The recordset is
        ' closed on both paths.
        If Not rec.EOF AndAlso Not IsDBNull(rec.Fields(0).Value) Then
            GetExplanation = rec.Fields("Explanation").value
        Else
            GetExplanation = ""
        End If
        rec.Close()
    End Function
End Class
