' The client's weight chart of the Nutr. Info tab (ChWeight): the weights and goals put in are
' drawn as lines over a value axis the code rounds out to fives.
Public Class ChartTests
    Inherits ClientTest

    Private Shared Function ChWeight() As Infragistics.Win.UltraWinChart.UltraChart
        Return CType(FMain.Controls.Find("ChWeight", True)(0), Infragistics.Win.UltraWinChart.UltraChart)
    End Function

    ''' <summary>Mean height of the pixels of the chart's plot (its legend left out) that Take
    ''' picks, over the left and the right third of its width.</summary>
    Private Shared Function Heights(ByVal Take As Func(Of Color, Boolean)) As Double()
        Dim Ch As Control = ChWeight()
        Using B As New Bitmap(Ch.Width, Ch.Height)
            Ch.DrawToBitmap(B, New Rectangle(Point.Empty, B.Size))
            Dim Left As New List(Of Integer), Right As New List(Of Integer)
            For X As Integer = 0 To B.Width - 1
                For Y As Integer = 0 To B.Height - 41
                    If Not Take(B.GetPixel(X, Y)) Then Continue For
                    If X < B.Width \ 3 Then Left.Add(Y)
                    If X > B.Width * 2 \ 3 Then Right.Add(Y)
                Next
            Next
            Return {If(Left.Count = 0, -1, Left.Average), If(Right.Count = 0, -1, Right.Average)}
        End Using
    End Function

    <Fact>
    Public Sub TheWeightChartDrawsTheClientsWeights()
        Dim Id As Long = FMain.Client.ClientId
        DBExecute("Delete from ClientTests where ClientId = ? and TestId = 2", Id)
        Dim Day As New Date(2026, 1, 5)
        For Each W As Double In {152.6, 150.1, 148.2}
            DBExecute("Insert into ClientTests (ClientId, TestId, TestCode, [Key], CreateDate, Value, Goal, TestUnitsCode) Values (?, 2, 'E', ?, ?, ?, 140, 1)", Id, Day.Day, Day, W)
            Day = Day.AddDays(7)
        Next
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(4)
        FMain.TBNutrInfo.SelectedTab = FMain.TBNutrInfo.Tabs(1)
        Application.DoEvents()
        Assert.True(ChWeight().Visible, FMain.TBMain.SelectedTab.Text & "/" & FMain.TBNutrInfo.SelectedTab.Text & " " & FMain.LWeightChart.Visible & " " & FMain.TBNutrInfo.Visible)
        Assert.Equal(135.0, CDbl(ChWeight().Axis.Y.RangeMin))
        Assert.Equal(155.0, CDbl(ChWeight().Axis.Y.RangeMax))
        ' The weights (light, the designer's colour) fall towards the goal (dark), which stays level.
        Dim Weight As Double() = Heights(Function(C) C.R = 255 AndAlso C.G < 235 AndAlso Math.Abs(CInt(C.G) - CInt(C.B)) < 10)
        Dim Goal As Double() = Heights(Function(C) C.R > 150 AndAlso C.R < 230 AndAlso C.G < 160)
        Assert.True(Weight(0) > 0 AndAlso Weight(0) < Weight(1), String.Join(", ", Weight))
        Assert.True(Goal(0) > Weight(1) AndAlso Math.Abs(Goal(0) - Goal(1)) < 6, String.Join(", ", Goal))
        Assert.Empty(D.Said)
    End Sub

    ' Without weights the chart gives way to its label and draws nothing.
    <Fact>
    Public Sub WithoutWeightsTheLabelShowsInstead()
        DBExecute("Delete from ClientTests where ClientId = ? and TestId = 2", FMain.Client.ClientId)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(4)
        FMain.TBNutrInfo.SelectedTab = FMain.TBNutrInfo.Tabs(1)
        Application.DoEvents()
        Assert.False(ChWeight().Visible)
        Assert.True(FMain.LWeightChart.Visible)
    End Sub
End Class
