Imports AR = DataDynamics.ActiveReports

''' <summary>
''' RptSettings.Client's record, then the client's phone numbers, e-mail addresses and doctors
''' (an RPSubList each).
''' </summary>
Public Class RPClientInfo
    Inherits CListReport

    ''' <summary>
    ''' Each row is a label and a value. The row with a blank label carries the city, state, zip and
    ''' country under Address.
    ''' </summary>
    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Item", GetType(String), "Value", GetType(String))
        Dim C As CClient = RptSettings.Client

        Title = "Client Information"
        AddColumn("", "Item", 1.8!)
        AddColumn("", "Value", 5.7!)

        Rows.Rows.Add("Name", C.Name)
        Rows.Rows.Add("Client Id", C.ClientPTId)
        Rows.Rows.Add("Address", Trim(C.Address1 & " " & C.Address2))
        Rows.Rows.Add("", Trim(C.City & " " & C.State & " " & C.Zip & " " & C.Country))
        ' A date of birth not after 1/1/1900 is treated as unset and shown blank. The same rule
        ' applies to Client Since.
        Rows.Rows.Add("Date of Birth", IIf(C.DOB > #1/1/1900#, Format(C.DOB, "short date"), ""))
        ' Switch returns the value of the first true condition, so any gender other than M or F
        ' shows as empty.
        Rows.Rows.Add("Gender", Microsoft.VisualBasic.Switch(C.Gender = "M", "Male", C.Gender = "F", "Female", True, ""))
        Rows.Rows.Add("Height", C.GetHeight())
        Rows.Rows.Add("Occupation", C.Occupation)
        Rows.Rows.Add("Emergency Contact", Trim(C.Contact & " " & C.ContactPhone))
        Rows.Rows.Add("Referred By", C.Referred)
        Rows.Rows.Add("Trainer", C.TrainerName)
        Rows.Rows.Add("Client Since", IIf(C.Since > #1/1/1900#, Format(C.Since, "short date"), ""))
        Rows.Rows.Add("Status", IIf(C.IsActive, "Active", "Inactive"))
        Rows.Rows.Add("Notes", C.Notes)
        Return Rows
    End Function

    ''' <summary>
    ''' Builds a report footer holding three stacked blocks. Each block is a bold heading with an
    ''' RPSubList below it for the client.
    ''' </summary>
    Protected Overrides Sub AddSections()
        Dim RF As New AR.ReportFooter With {.Height = 0.3!}
        Dim Y As Single = 0.15!

        ' Each pair is the list type passed to RPSubList.Type, then the heading shown above that
        ' list.
        For Each L As String() In New String()() {New String() {"P", "Phone Numbers"}, New String() {"E", "E-mail Addresses"}, New String() {"D", "Doctors"}}
            RF.Controls.Add(New AR.Label With {.Text = L(1), .Location = New PointF(0, Y), .Size = New SizeF(PrintWidth, 0.22!), .Font = New Font("Arial", 10, FontStyle.Bold)})
            ' The subreport is indented 0.2 and starts 0.25 below its heading.
            RF.Controls.Add(New AR.SubReport With {.Report = New RPSubList With {.Type = L(0), .ClientId = RptSettings.Client.ClientId}, .Location = New PointF(0.2!, Y + 0.25!), .Size = New SizeF(4.8125!, 0.2!)})
            Y += 0.55!
        Next
        ' Starting at 0.15 and adding 0.55 per block puts the headings at 0.15, 0.7 and 1.25. Y
        ' ends at 1.7, which replaces the initial 0.3 height.
        RF.Height = Y
        Sections.Add(RF)
    End Sub

End Class
