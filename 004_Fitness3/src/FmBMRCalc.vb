''' <summary>
''' Collects age, height, weight and sex, converts height and weight to centimetres and kilograms,
''' and shows a daily basal calorie figure. Loading fills the unit lists from DsMeasure and DsScale
''' and prefills the fields from FMain's client when there is one; Calculate then walks DsScale to
''' find the chosen scale's conversion flag.
''' </summary>
Friend Class FmBMRCalc

  Private Sub EnHeight_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnHeight.Leave
    EnHeight.Text = FeetToInches(EnHeight.Text)
  End Sub
  Private Sub FmBMRCalc_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    DsMeasure.MoveFirst()
    Do Until DsMeasure.EOF
      ' Only measure rows whose language matches the user's are listed, so list indexes line up
      ' with that filtered subset.
      If DsMeasure.Fields("LanguageCode").Value = Security.LanguageCode Then CmHeight.Items.Add(DsMeasure.Fields("Description").Value)
      DsMeasure.MoveNext()
    Loop
    ' Needs at least two matching measure rows, or setting index 1 fails.
    CmHeight.SelectedIndex = 1

    DsScale.MoveFirst()
    Do Until DsScale.EOF
      CmWeight.Items.Add(DsScale.Fields("Description").Value)
      DsScale.MoveNext()
    Loop
    CmWeight.SelectedIndex = 0

    If Not FMain.NoClient Then
      EnAge.Text = CStr(Age(FMain.Client.DOB))
      EnHeight.Text = FMain.Client.Height.ToString()
      DsUnits.MoveFirst()
      Do Until DsUnits.EOF
        ' The first unit whose code matches the client's sets the height list; with no match the
        ' default selection stays.
        If DsUnits.Fields("Code").value = FMain.Client.HeightUnitsCode Then
          CmHeight.SelectedItem = DsUnits.Fields("Description").value
          Exit Do
        End If
        DsUnits.MoveNext()
      Loop
      ' Any gender other than F or f selects male.
      If UCase(FMain.Client.Gender) = "F" Then
        RBFemale.Checked = True
      Else
        RBMale.Checked = True
      End If
    End If
  End Sub

  Private Sub PBCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCalculate.Click

    Dim Age As Short
    Dim Weight As Double
    Dim Height As Double
    Dim Answer As Double

    ' Checks run in order; the first failing box gets focus and nothing is computed.
    If Not IsNumber(EnAge.Text) Then
      MsgBox("An age must be entered.", MsgBoxStyle.OkOnly, Security.Title)
      EnAge.Focus()
      Exit Sub
    End If

    If Not IsNumber(EnHeight.Text) Then
      MsgBox("A height must be entered.", MsgBoxStyle.OkOnly, Security.Title)
      EnHeight.Focus()
      Exit Sub
    End If

    If Not IsNumber(EnWeight.Text) Then
      MsgBox("A weight must be entered.", MsgBoxStyle.OkOnly, Security.Title)
      EnWeight.Focus()
      Exit Sub
    End If

    Age = CShort(EnAge.Text)

    'Convert weight and height to KG and CM
    DsScale.MoveFirst()
    ' Leaves the DsScale cursor on the selected scale, so Conversion below is read from that row.
    Do Until DsScale.Fields("Description").Value = CmWeight.SelectedItem
      DsScale.MoveNext()
    Loop
    ' A Conversion of 1 scales pounds to kilograms, so 150 becomes about 68.04; other values keep
    ' the number as kilograms.
    Weight = CDbl(EnWeight.Text) * IIf(DsScale.Fields("Conversion").Value = 1, 0.4535924, 1)

    DsMeasure.MoveFirst()
    Do Until DsMeasure.Fields("Description").Value = CmHeight.SelectedItem
      DsMeasure.MoveNext()
    Loop

    ' Index 0 is taken as centimetres; any other index multiplies inches by 2.54.
    Height = CDbl(EnHeight.Text) * IIf(CmHeight.SelectedIndex = 0, 1, 2.54)

    If RBMale.Checked Then
      ' For 70 kg, 175 cm, age 30: 66.47 + 962.5 + 875 − 202.8 = 1701.17.
      Answer = 66.47 + (13.75 * Weight) + (5 * Height) - (6.76 * Age)
    Else
      Answer = 655.1 + (9.56 * Weight) + (1.85 * Height) - (4.68 * Age)
    End If

    LAnswer.Text = "The Basal Caloric Rate is " & CStr(Math.Round(Answer, 2)) & " calories per day. This is the number of calories which must be consumed, with no activity, to maintain weight. This is the Basal Metabolic Rate. Please use the Nutritional Information tab to take into account activity and to calculate the correct number of calories for weight loss or gain."

  End Sub
  Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
    Me.Close()
  End Sub
End Class
