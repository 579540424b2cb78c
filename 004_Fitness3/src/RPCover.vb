Public Class RPCover
   ''' <summary>
   ''' Must be set before the report runs, because Detail_Format reads its Type, Client, Trainer and
   ''' logo image.
   ''' </summary>
   Public RptSettings As CReport
   Private Sub rptCover_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
   End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim rs As New CADORecordset
        Dim sSQL As String
        ' Only Type "N" or "P" sets a title; any other value leaves LTitle with its designed text.
        If RptSettings.Type = "N" Then
            Me.LTitle.Text = "Nutrition Assessment Report For:"
        ElseIf RptSettings.Type = "P" Then
            Me.LTitle.Text = "Physiologic Age Report For:"
        End If
        Me.LClient.Value = RptSettings.Client.Name
        Me.LTrainer.Value = RptSettings.Trainer
        Me.LFacility.Value = GetReg("Facility", "")
        Me.LSlogan.Value = GetReg("Slogan", "")
        Me.LAddress1.Value = GetReg("Address1", "")
        Me.LAddress2.Value = GetReg("Address2", "")
        Me.LAddress3.Value = GetReg("Address3", "")
        Me.LAddress4.Value = GetReg("City", "") & ", " & GetReg("State", "") & " " & GetReg("Zip", "")
        ' Moves the city/state/zip line up into the first blank slot. If Address2 is empty it
        ' takes Address2's position, otherwise it takes Address3's position when that one is
        ' empty.
        If LAddress2.Value = "" Then
            LAddress4.Top = LAddress2.Top
        ElseIf LAddress3.Value = "" Then
            LAddress4.Top = LAddress3.Top
        End If

        Me.LPhone.Value = "Phone: " & GetReg("Phone", "")
        ' An empty fax clears the label so no bare "Fax: " prefix shows, while the phone line
        ' always keeps its prefix.
        If GetReg("Fax", "") = "" Then
            Me.LFax.Value = ""
        Else
            Me.LFax.Value = "Fax: " & GetReg("Fax", "")
        End If
        Me.LWebsite.Value = GetReg("Website", "")
        ' Doubling single quotes keeps a name such as O'Neil inside the SQL string literal.
        sSQL = "Select Email from Practitioner where Practitioner_Name = '" & Replace(RptSettings.Trainer, "'", "''") & "'"
        rs.Open(sSQL, DB)
        ' Only the first matching row is read. With no match LEmail keeps its prior value, and a
        ' null Email becomes an empty string.
        If Not rs.EOF Then Me.LEmail.Value = IIf(IsDBNull(rs.Fields("Email").value), "", rs.Fields("Email").value)
        rs.Close()
        Me.Image.Image = RptSettings.GetLogoImage

    End Sub


End Class
