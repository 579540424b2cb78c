''' <summary>
''' Registration dialog that shows the current serial number and a prompt built from the public
''' flags and Security state, then submits the entered code to Security.Register. The caller sets
''' AddModule or Upgrade before the form loads, because the Load handler reads them only once to
''' choose the prompt. After the form closes, the caller reads Register to learn whether a code was
''' accepted. On success the form may require staff to be added first, then calls LinkPrograms and
''' closes. Cancel ends the whole application instead of closing when a real expire date has passed
''' on a non-demo copy.
''' </summary>
Friend Class FmSerial
	Inherits System.Windows.Forms.Form
	
	
    Public AddModule As Boolean = False
    Public Upgrade As Boolean = False
    ''' <summary>
    ''' Output flag, set True only after Security.Register accepts a code.
    ''' </summary>
    Public Register As Boolean = False

    Private Sub FmSerial_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        Me.Text = "Register " & Security.Title
        If Security.SerialNumber = "" Then
            LSerial.Text = "(None)"
        Else
            ' A serial beginning with "AAAA" is shown as "(None)", the same as an empty one.
            If Security.SerialNumber.Substring(0, 4) = "AAAA" Then
                LSerial.Text = "(None)"
            Else
                LSerial.Text = Security.SerialNumber
            End If
        End If


        ' Prompt priority is AddModule, then Upgrade, then demo. A non-demo copy whose expire date
        ' is not 1/1/1900 also gets the date in its text.
        If AddModule = True Then
            Label1.Text = "Enter your registration code to activate your additional module(s)."
        Else
            If Upgrade = True Then
                Label1.Text = "Enter your registration code to upgrade your version of " & Security.Title & "."
            Else
                If Security.Demo = True Then
                    Label1.Text = "This is a demonstration copy of " & Security.Title & ". Visit " & GetReg("SupplierWeb", "www.ElteToSystems.example") & " or call " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ". When you purchase on the internet you will immediately receive the registration code to unlock the full version of " & Security.Title & "."
                Else
                    'Added expire date check.
                    If Security.ExpireDate <> CDate("1/1/1900") Then
                        Label1.Text = "This is a demonstration copy of " & Security.Title & ". The current expiration date on your copy is " & Format(Security.ExpireDate, "short date") & ". Visit " & GetReg("SupplierWeb", "www.ElteToSystems.example") & " or call " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ". When you purchase on the internet you will immediately receive the registration code to unlock the full version of " & Security.Title & "."
                    Else
                        Label1.Text = "This is a demonstration copy of " & Security.Title & ". Visit " & GetReg("SupplierWeb", "www.ElteToSystems.example") & " or call " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ". When you purchase on the internet you will immediately receive the registration code to unlock the full version of " & Security.Title & "."
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        ' 1/1/1900 serves as the no-expiry value here. End terminates the process, so an expired
        ' non-demo copy cannot continue past this dialog without registering.
        If Security.ExpireDate < Now And Security.ExpireDate <> DateValue("01/01/1900") And Security.Demo = False Then
            End
        Else
            Me.Close()
        End If
    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        Dim RC As Boolean
        Dim I As Short
        Dim Code As String
        Dim P As CADORecordset
        Dim tempSTR As String
        Dim temp As FmAddStaff
        Dim temp2 As FmAddStaff
        P = New CADORecordset
        If Len(Trim(EnCode.Text)) = 0 Then
            MsgBox("A registration code must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        Code = ""
        ' Dashes are removed before validation, so "AB12-CD34" is submitted as "AB12CD34".
        For I = 1 To Len(EnCode.Text)
            If Mid(EnCode.Text, I, 1) <> "-" Then
                Code = Code & Mid(EnCode.Text, I, 1)
            End If
        Next I
        RC = Security.Register(Code)
        If RC = True Then
            MsgBox("Thank you for purchasing.", MsgBoxStyle.OkOnly, Security.Title)
            If Not DB Is Nothing Then
                If DB.State = ConnectionState.Open Then
                    tempSTR = "Select Count(*) from Practitioner where not PractitionerLogin is null and "
                    tempSTR = tempSTR & "DeleteFlag = False and Practitioner_Code > 1 "
                    ' Counts practitioners that have a login, are not flagged deleted and have a
                    ' code above 1.
                    P.Open(tempSTR, DB)
                End If
            End If
            If Not DB Is Nothing Then
                If DB.State = ConnectionState.Open Then
                    ' With no such practitioner, FmAddStaff is shown modally with MustAdd set
                    ' before registration finishes.
                    If P.Fields(0).Value = 0 Then
                        temp = New FmAddStaff
                        temp.MustAdd = True
                        temp.ShowDialog(Me)
                    End If
                    P.Close()
                End If
            Else
                ' When no DB object exists, the staff dialog is always shown, since nothing can be
                ' counted.
                temp2 = New FmAddStaff
                temp2.MustAdd = True
                temp2.ShowDialog(Me)
            End If

            Register = True
            ' LinkPrograms runs only after a successful registration, just before the dialog
            ' closes.
            LinkPrograms()
            Me.Close()
        Else
            ' A rejected code leaves the dialog open so another code can be entered.
            MsgBox("Invalid Code.  Please contact a " & GetReg("Supplier", "ElteTo Systems, Inc.") & " representative at " & GetReg("SupplierPhone", "(800)555-0100") & ".", MsgBoxStyle.OkOnly, Security.Title)
        End If

    End Sub
End Class
