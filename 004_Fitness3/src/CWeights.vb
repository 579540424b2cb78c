''' <summary>
''' CWeights is a bindable list of CWeight serving units, each giving an amount, a description and
''' its gram equivalent. The GR properties return the fields unchanged.
''' </summary>
Public Class CWeights
    Inherits System.ComponentModel.BindingList(Of CWeight)
End Class

Public Class CWeight
    Public WeightId As Long
    Public Amount As Double
    Public Description As String
    Public Grams As Double

    Public ReadOnly Property GRWeightId() As Long
        Get
            GRWeightId = WeightId
        End Get
    End Property

    Public ReadOnly Property GRAmount() As Double
        Get
            GRAmount = Amount
        End Get
    End Property

    Public ReadOnly Property GRDescription() As String
        Get
            GRDescription = Description
        End Get
    End Property

    Public ReadOnly Property GRGrams() As Double
        Get
            GRGrams = Grams
        End Get
    End Property

    Public Sub New(ByVal WId As Long, ByVal A As Double, ByVal Desc As String, ByVal G As Double)
        WeightId = WId
        Amount = A
        Description = Desc
        Grams = G
    End Sub

    ''' <summary>
    ''' A list or combo control holding CWeight objects shows each one's description text, because
    ''' it displays ToString.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Description
    End Function
End Class
