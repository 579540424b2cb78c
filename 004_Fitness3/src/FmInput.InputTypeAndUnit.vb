Option Strict Off
Option Explicit On
''' <summary>
''' 004's part of FmInput (whose code 004 shares with 005): its callers set the screen type as
''' InputType, and type "U" enters a food unit: Val1 the amount, Val2 the unit's name, Val3 its
''' weight in grams.
''' </summary>
Partial Public Class FmInput

    Public Property InputType As String
        Get
            Return ScreenType
        End Get
        Set(ByVal Value As String)
            ScreenType = Value
        End Set
    End Property

    Private Sub FmInput_LoadUnit(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If ScreenType <> "U" Then Exit Sub
        Me.Text = "Please Enter Unit Information:"
        LVal1.Text = "Amount:"
        LVal2.Text = "Unit Description:"
        LVal3.Text = "Grams:"
    End Sub

    ''' <summary>
    ''' OK on a unit needs numbers for the amount and the grams and a description; a cancelled
    ''' entry (Val1 "") closes.
    ''' </summary>
    Private Sub FmInput_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If ScreenType <> "U" OrElse Val1 = "" Then Exit Sub
        If Not IsNumeric(Val1) OrElse Not IsNumeric(Val3) OrElse Trim(Val2) = "" Then
            MsgBox("Enter the amount and the grams as numbers, and a unit description.", MsgBoxStyle.OkOnly, Security.Title)
            e.Cancel = True
        End If
    End Sub

End Class
