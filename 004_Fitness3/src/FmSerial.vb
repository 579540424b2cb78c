' Shows a registration dialog that asks for one of three kinds of code: a meal plan code, a
' functional module code or a general registration code. The caller sets the MealPlans or
' Functional flag before the form loads. The load handler uses those flags and the Security state
' to choose the prompt and field labels. On OK, hyphens are removed from the entered code and it
' is passed to the matching Security registration call. Register reports success back to the
' caller after the form closes.
Option Strict Off
Option Explicit On
Friend Class FmSerial
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Input flags that are read in the Load handler and again on OK, so they must be set before
    ''' the form is shown.
    ''' </summary>
    Public MealPlans As Boolean = False
    ''' <summary>
    ''' Output flag that becomes True only after a code is accepted; it stays False on Cancel and on
    ''' every rejected code.
    ''' </summary>
    Public Register As Boolean = False
    Public Functional As Boolean = False
    ''' <summary>
    ''' MealPlans outranks everything else. Demo mode outranks Functional for the prompt text, so
    ''' with Demo and Functional both True, Label1 shows the demo purchase text while Label2 still
    ''' reads "Functional Module Code:".
    ''' </summary>
    Private Sub FmSerial_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        If Security.Demo = True Then
            LSerial.Text = "(None)"
        Else
            LSerial.Text = Security.SerialNumber
        End If

        If MealPlans = True Then
            LDemo.Visible = False
            Label1.Text = "Please enter your Meal Plan Code to activate the new meal plans in " & Security.Title & ". "
        Else
            If Security.Demo = True Then
                LDemo.Visible = True
                Label1.Text = "You are currently using a demonstration copy of " & Security.Title & ". To receive a registration code immediately, purchase online at " & GetReg("SupplierWeb", "www.ElteToSystems.example") & "." & vbCrLf & vbCrLf & _
                  "You may also purchase by phone at " & GetReg("SupplierPhone", "(800)555-0100") & " and your order will be shipped and will arrive in approximately 5-7 working days. For either purchase method, a CD, registration code, license letter and receipt will be shipped in the mail."
                LDemo.Text = "If you have not purchased " & Security.Title & " and you wish to view the demonstration copy, please click Cancel."
            ElseIf Functional = True Then
                LDemo.Visible = False
                Label1.Text = "Please enter your Functional Registration code to activate the module in " & Security.Title & ". "
            ElseIf Security.Title = "Total PT Fitness Assessment V3" Or Security.Title = "Total PT Fitness Nutrition V3" Then
                LDemo.Visible = False
                Label1.Text = "Please enter your Registration code to upgrade " & Security.Title & " to Total PT Fitness Nutrition/Assessment. To receive an upgrade registration code contact us at " & GetReg("SupplierPhone", "(800)555-0100") & "."
            Else
                LDemo.Visible = True
                Label1.Text = "Please register " & Security.Title & ". In order to receive a registration code immediately please purchase at " & GetReg("SupplierWeb", "www.ElteToSystems.example") & ". You may purchase " & Security.Title & " via phone, please call " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & ". When you purchase " & Security.Title & " the full version will be mailed."
                LDemo.Text = "If you have not purchased " & Security.Title & " and you wish to view the demonstration copy, please click Cancel."
            End If
        End If


        If MealPlans = True Then
            Label2.Text = "Meal Plan Code:"
        Else
            If Functional = True Then
                Label2.Text = "Functional Module Code:"
            Else
                Label2.Text = "Registration Code:"
            End If
        End If


    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        ' End stops the whole application, not just this dialog. This happens only when a non-demo
        ' license has an expiry before now and that expiry is not the sentinel date. Otherwise
        ' only the form closes.
        If Security.ExpireDate < Now And Security.ExpireDate <> DateValue("01/01/1900") And Security.Demo = False Then End
        Me.Close()
    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

        Dim REG As String = ""
        Dim I As Short

        ' Trim is used only for this emptiness test, so a code made only of spaces is rejected.
        ' Spaces inside a real code are kept and passed on.
        If Len(Trim(EnCode.Text)) = 0 Then
            MsgBox("A registration code must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' This loop drops only hyphens, so "AB-12-CD" becomes "AB12CD". The counter is a Short, so
        ' input longer than 32767 characters would overflow it.
        For I = 1 To Len(EnCode.Text)
            If Mid(EnCode.Text, I, 1) <> "-" Then REG = REG & Mid(EnCode.Text, I, 1)
        Next I


        ' The branch order is the same as in Load. On a failed check the form stays open so the
        ' user can retry, and Register is left unchanged.
        If MealPlans = True Then
            If Security.RegisterMealPlans(REG) = True Then
                MsgBox("Thank you for purchasing additional meal plans. You must restart for the changes to take place.", MsgBoxStyle.OkOnly, Security.Title)
                Register = True
                Me.Close()
            Else 'NOT VALID
                MsgBox("Invalid Code. Please verify your code and try again. If you are still having problems please contact a " & GetReg("Supplier", "ElteTo Systems, Inc.") & " representative at " & GetReg("SupplierPhone", "(800)555-0100") & ".", MsgBoxStyle.OkOnly, Security.Title)
            End If
        ElseIf Functional = True Then
            If Security.RegisterFunctional(REG) = True Then
                MsgBox("Thank you for purchasing the Functional module. You must restart for the changes to take place.", MsgBoxStyle.OkOnly, Security.Title)
                Register = True
                Me.Close()
            Else 'NOT VALID
                MsgBox("Invalid Code. Please verify your code and try again. If you are still having problems please contact a " & GetReg("Supplier", "ElteTo Systems, Inc.") & " representative at " & GetReg("SupplierPhone", "(800)555-0100") & ".", MsgBoxStyle.OkOnly, Security.Title)
            End If
        Else

            If Security.Register(REG) = True Then
                MsgBox("Thank you for purchasing software. You must restart for the changes to take place.", MsgBoxStyle.OkOnly, Security.Title)
                Register = True
                Me.Close()
            Else 'NOT VALID
                MsgBox("Invalid Code. Please verify your code and try again. If you are still having problems please contact a " & GetReg("Supplier", "ElteTo Systems, Inc.") & " representative at " & GetReg("SupplierPhone", "(800)555-0100") & ".", MsgBoxStyle.OkOnly, Security.Title)
            End If
        End If
    End Sub
End Class
