' Copies the calculator form's numbered input boxes and unit lists into the shared Test object,
' then stores the notes text. GetFValues walks pairs 0 to 20 in a fixed order. For each visible
' box with text, it converts the number with CDbl and records the unit chosen in the matching
' CmUnits list through GetCode. Boxes 0 to 9 also accept two numbers joined by a slash: the left
' number goes to that box's field, and the right one goes to FSub0 for the first such box and to
' FSub1 for later ones, so the scan order decides which sub-value each box fills. A field whose
' box is hidden or empty keeps whatever value Test already held.
Partial Friend Class FmCalculator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unit lists and input boxes for pairs 8 and 9, read by GetFValues with the same slash rule as
    ''' the lower-numbered boxes.
    ''' </summary>
    Public WithEvents CmUnits8 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits9 As System.Windows.Forms.ComboBox
    Public WithEvents EnField8 As System.Windows.Forms.TextBox
    Public WithEvents EnField9 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Test is written in place, one field at a time. If CDbl meets text it cannot convert, the
    ''' exception stops the method, leaving earlier fields updated and later ones unchanged.
    ''' </summary>
    Public Sub GetFValues()

        'Convert the text from the input boxes to values in the test class
        Dim SplitDone As Boolean = False    '' set TRUE when first split value found

        ' Worked split: for "120/80" InStr returns the 1-based slash position 4, so Substring(0,
        ' 3) gives "120" for F0 and Substring(4) gives "80", the text just after the slash.
        ' Contains is tested first, so InStr never returns 0 here.
        If EnField0.Visible AndAlso EnField0.Text.Contains("/") Then
            Test.F0 = CDbl(EnField0.Text.Substring(0, InStr(EnField0.Text, "/") - 1))
            ' Everything after the first slash becomes the sub-value, so "1/2/3" hands "2/3" to
            ' CDbl. A leading or trailing slash leaves an empty part, which CDbl cannot convert
            ' either.
            Test.FSub0 = CDbl(EnField0.Text.Substring(InStr(EnField0.Text, "/")))
            ' Box 0 is scanned first, so a split here always claims FSub0 and pushes any later
            ' split to FSub1.
            SplitDone = True
        ElseIf EnField0.Visible And EnField0.Text.Length > 0 Then
            ' Like fields 1 to 20, a visible but empty EnField0 skips CDbl and falls through to
            ' the unit-code branch below.
            Test.F0 = CDbl(EnField0.Text)
            Test.F0Code = GetCode(CmUnits0)
        ElseIf CmUnits0.Visible Then
            ' This runs when the box is hidden but its unit list is shown. It also runs for fields
            ' 0 to 20 when the box is visible but empty. Only the unit code is stored, and the
            ' value keeps what Test already held.
            Test.F0Code = GetCode(CmUnits0)
        End If
        If EnField1.Visible AndAlso EnField1.Text.Contains("/") Then
            ' The split branch reads no unit list, so F1Code keeps its previous value whenever the
            ' box holds a slash; the same holds for boxes 0 and 2 to 9.
            Test.F1 = CDbl(EnField1.Text.Substring(0, InStr(EnField1.Text, "/") - 1))
            ' With three or more split boxes, each later one overwrites FSub1, so only the last
            ' split's right part survives there. For example, splits in boxes 2, 5 and 7 leave
            ' FSub0 from box 2 and FSub1 from box 7.
            If SplitDone Then
                Test.FSub1 = CDbl(EnField1.Text.Substring(InStr(EnField1.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField1.Text.Substring(InStr(EnField1.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField1.Visible And EnField1.Text.Length > 0 Then
            Test.F1 = CDbl(EnField1.Text)
            Test.F1Code = GetCode(CmUnits1)
        ElseIf CmUnits1.Visible Then
            Test.F1Code = GetCode(CmUnits1)
        End If
        ' Boxes 2 to 9 repeat the box 1 block with only the numbers changed. A change to the split
        ' rule has to be made in each of these blocks and in box 0, or boxes will disagree about
        ' where the right part goes.
        If EnField2.Visible AndAlso EnField2.Text.Contains("/") Then
            Test.F2 = CDbl(EnField2.Text.Substring(0, InStr(EnField2.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField2.Text.Substring(InStr(EnField2.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField2.Text.Substring(InStr(EnField2.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField2.Visible And EnField2.Text.Length > 0 Then
            Test.F2 = CDbl(EnField2.Text)
            Test.F2Code = GetCode(CmUnits2)
        ElseIf CmUnits2.Visible Then
            Test.F2Code = GetCode(CmUnits2)
        End If
        If EnField3.Visible AndAlso EnField3.Text.Contains("/") Then
            Test.F3 = CDbl(EnField3.Text.Substring(0, InStr(EnField3.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField3.Text.Substring(InStr(EnField3.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField3.Text.Substring(InStr(EnField3.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField3.Visible And EnField3.Text.Length > 0 Then
            Test.F3 = CDbl(EnField3.Text)
            Test.F3Code = GetCode(CmUnits3)
        ElseIf CmUnits3.Visible Then
            Test.F3Code = GetCode(CmUnits3)
        End If
        If EnField4.Visible AndAlso EnField4.Text.Contains("/") Then
            Test.F4 = CDbl(EnField4.Text.Substring(0, InStr(EnField4.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField4.Text.Substring(InStr(EnField4.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField4.Text.Substring(InStr(EnField4.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField4.Visible And EnField4.Text.Length > 0 Then
            Test.F4 = CDbl(EnField4.Text)
            Test.F4Code = GetCode(CmUnits4)
        ElseIf CmUnits4.Visible Then
            Test.F4Code = GetCode(CmUnits4)
        End If
        If EnField5.Visible AndAlso EnField5.Text.Contains("/") Then
            Test.F5 = CDbl(EnField5.Text.Substring(0, InStr(EnField5.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField5.Text.Substring(InStr(EnField5.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField5.Text.Substring(InStr(EnField5.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField5.Visible And EnField5.Text.Length > 0 Then
            Test.F5 = CDbl(EnField5.Text)
            Test.F5Code = GetCode(CmUnits5)
        ElseIf CmUnits5.Visible Then
            Test.F5Code = GetCode(CmUnits5)
        End If
        If EnField6.Visible AndAlso EnField6.Text.Contains("/") Then
            Test.F6 = CDbl(EnField6.Text.Substring(0, InStr(EnField6.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField6.Text.Substring(InStr(EnField6.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField6.Text.Substring(InStr(EnField6.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField6.Visible And EnField6.Text.Length > 0 Then
            Test.F6 = CDbl(EnField6.Text)
            Test.F6Code = GetCode(CmUnits6)
        ElseIf CmUnits6.Visible Then
            Test.F6Code = GetCode(CmUnits6)
        End If
        If EnField7.Visible AndAlso EnField7.Text.Contains("/") Then
            Test.F7 = CDbl(EnField7.Text.Substring(0, InStr(EnField7.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField7.Text.Substring(InStr(EnField7.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField7.Text.Substring(InStr(EnField7.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField7.Visible And EnField7.Text.Length > 0 Then
            Test.F7 = CDbl(EnField7.Text)
            Test.F7Code = GetCode(CmUnits7)
        ElseIf CmUnits7.Visible Then
            Test.F7Code = GetCode(CmUnits7)
        End If
        If EnField8.Visible AndAlso EnField8.Text.Contains("/") Then
            Test.F8 = CDbl(EnField8.Text.Substring(0, InStr(EnField8.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField8.Text.Substring(InStr(EnField8.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField8.Text.Substring(InStr(EnField8.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField8.Visible And EnField8.Text.Length > 0 Then
            Test.F8 = CDbl(EnField8.Text)
            Test.F8Code = GetCode(CmUnits8)
        ElseIf CmUnits8.Visible Then
            Test.F8Code = GetCode(CmUnits8)
        End If
        ' Box 9 is the last box that accepts a slash, and the SplitDone state left by any earlier
        ' box still decides whether its right part lands in FSub0 or FSub1.
        If EnField9.Visible AndAlso EnField9.Text.Contains("/") Then
            Test.F9 = CDbl(EnField9.Text.Substring(0, InStr(EnField9.Text, "/") - 1))
            If SplitDone Then
                Test.FSub1 = CDbl(EnField9.Text.Substring(InStr(EnField9.Text, "/")))
            Else
                Test.FSub0 = CDbl(EnField9.Text.Substring(InStr(EnField9.Text, "/")))   '' this field must drop through to fsub0
                SplitDone = True
            End If
        ElseIf EnField9.Visible And EnField9.Text.Length > 0 Then
            Test.F9 = CDbl(EnField9.Text)
            Test.F9Code = GetCode(CmUnits9)
        ElseIf CmUnits9.Visible Then
            Test.F9Code = GetCode(CmUnits9)
        End If

        ' From box 10 on there is no slash check, so text such as "3/4" is passed to CDbl whole
        ' rather than split into a value and a sub-value.
        If EnField10.Visible And EnField10.Text.Length > 0 Then
            Test.F10 = CDbl(EnField10.Text)
            Test.F10Code = GetCode(CmUnits10)
        ElseIf CmUnits10.Visible Then
            Test.F10Code = GetCode(CmUnits10)
        End If
        If EnField11.Visible And EnField11.Text.Length > 0 Then
            Test.F11 = CDbl(EnField11.Text)
            Test.F11Code = GetCode(CmUnits11)
        ElseIf CmUnits11.Visible Then
            Test.F11Code = GetCode(CmUnits11)
        End If
        If EnField12.Visible And EnField12.Text.Length > 0 Then
            Test.F12 = CDbl(EnField12.Text)
            Test.F12Code = GetCode(CmUnits12)
        ElseIf CmUnits12.Visible Then
            Test.F12Code = GetCode(CmUnits12)
        End If
        If EnField13.Visible And EnField13.Text.Length > 0 Then
            Test.F13 = CDbl(EnField13.Text)
            Test.F13Code = GetCode(CmUnits13)
        ElseIf CmUnits13.Visible Then
            Test.F13Code = GetCode(CmUnits13)
        End If
        If EnField14.Visible And EnField14.Text.Length > 0 Then
            Test.F14 = CDbl(EnField14.Text)
            Test.F14Code = GetCode(CmUnits14)
        ElseIf CmUnits14.Visible Then
            Test.F14Code = GetCode(CmUnits14)
        End If
        If EnField15.Visible And EnField15.Text.Length > 0 Then
            Test.F15 = CDbl(EnField15.Text)
            Test.F15Code = GetCode(CmUnits15)
        ElseIf CmUnits15.Visible Then
            Test.F15Code = GetCode(CmUnits15)
        End If
        If EnField16.Visible And EnField16.Text.Length > 0 Then
            Test.F16 = CDbl(EnField16.Text)
            Test.F16Code = GetCode(CmUnits16)
        ElseIf CmUnits16.Visible Then
            Test.F16Code = GetCode(CmUnits16)
        End If
        If EnField17.Visible And EnField17.Text.Length > 0 Then
            Test.F17 = CDbl(EnField17.Text)
            Test.F17Code = GetCode(CmUnits17)
        ElseIf CmUnits17.Visible Then
            Test.F17Code = GetCode(CmUnits17)
        End If
        If EnField18.Visible And EnField18.Text.Length > 0 Then
            Test.F18 = CDbl(EnField18.Text)
            Test.F18Code = GetCode(CmUnits18)
        ElseIf CmUnits18.Visible Then
            Test.F18Code = GetCode(CmUnits18)
        End If
        If EnField19.Visible And EnField19.Text.Length > 0 Then
            Test.F19 = CDbl(EnField19.Text)
            Test.F19Code = GetCode(CmUnits19)
        ElseIf CmUnits19.Visible Then
            Test.F19Code = GetCode(CmUnits19)
        End If
        ' Box 20 is the last pair read. A new pair needs its own block like this one, with
        ' matching Test value and code fields, placed after it so the scan order of the earlier
        ' boxes is kept.
        If EnField20.Visible And EnField20.Text.Length > 0 Then
            Test.F20 = CDbl(EnField20.Text)
            Test.F20Code = GetCode(CmUnits20)
        ElseIf CmUnits20.Visible Then
            Test.F20Code = GetCode(CmUnits20)
        End If
        ''
        ''   Get the notes
        ''
        Test.Notes = Common.DeQuote(EnNotes.Text.Trim, False)
        ' If the trimmed, DeQuoted text comes back empty, a single space is stored instead, so
        ' this method never leaves Test.Notes as the empty string.
        If Test.Notes = "" Then Test.Notes = " "
    End Sub

End Class
