Partial Friend Class FmSet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes back every value FmSet_Load reads, under the same registry names and in the same
    ''' form ("True"/"False", letter codes). The fat, carbohydrate and protein percentages must add
    ''' up to 100, or nothing is saved and False is returned. The database and picture folders take
    ''' effect at the next start.
    ''' </summary>
    Public Function SaveSettings() As Boolean
        If Val(EnFat.Text) + Val(EnCarbs.Text) + Val(EnProtein.Text) <> 100 Then
            MsgBox("The Fat, Carbohydrate and Protein percentages must add up to 100.", MsgBoxStyle.OkOnly, Security.Title)
            TBSettings.SelectedTab = TBSettings.Tabs(0)
            Return False
        End If

        ' Login is turned on only from the Login screen, so this dialog can only clear it.
        If Not CBLogin.Checked Then SetReg("Password", "")

        SetReg("RMR", IIf(RBBenedict.Checked, "B", IIf(RBMifflin.Checked, "M", "K")))
        SetReg("Facility", EnFacility.Text)
        SetReg("Slogan", EnSlogan.Text)
        SetReg("Address1", EnAddress1.Text)
        SetReg("Address2", EnAddress2.Text)
        SetReg("Address3", EnAddress3.Text)
        SetReg("City", EnCity.Text)
        SetReg("State", EnState.Text)
        SetReg("Zip", EnZip.Text)
        SetReg("Phone", EnPhone.Text)
        SetReg("Fax", EnFax.Text)
        SetReg("Website", EnWebsite.Text)
        SetReg("Fat", EnFat.Text)
        SetReg("Carbs", EnCarbs.Text)
        SetReg("Protein", EnProtein.Text)
        SetReg("Top", EnTop.Text)
        SetReg("Left", EnLeft.Text)
        SetReg("Right", EnRight.Text)
        SetReg("Bottom", EnBottom.Text)
        SetReg("DBMPath", EnDatabase.Text)
        SetReg("PicPath", EnPicture.Text)
        SetReg("EXEPath", EnExe.Text)
        SetReg("ResultMonths", EnMonths.Text)
        SetReg("NutrDecimals", CStr(EnDecimals.Value))
        SetReg("Grams", CStr(CBGrams.Checked))
        SetReg("ShowNutr", CStr(CBNutr.Checked))
        SetReg("USDA", CStr(CBUSDA.Checked))
        SetReg("Canada", CStr(CBCanada.Checked))
        SetReg("Australia", CStr(CBAustralia.Checked))
        SetReg("ElteTo", CStr(CBElteTo.Checked))
        SetReg("UnitedKingdom", CStr(CBUnitedKingdom.Checked))
        SetReg("UserDatabase", CStr(CBUserDatabase.Checked))
        SetReg("Metric", CStr(CBMetric.Checked))
        SetReg("Master", CStr(CBMaster.Checked))
        SetReg("ExerciseCommon", CStr(RBCommon.Checked))
        SetReg("ToolTips", CStr(CBBubble.Checked))
        SetReg("CheckUpdate", CStr(CBUpdate.Checked))
        SetReg("Sets", EnSets.Text)
        SetReg("Repetitions", EnRepetitions.Text)
        SetReg("WPercent", EnWeightPercent.Text)
        SetReg("RPercent", EnRepPercent.Text)
        SetReg("RAction", IIf(RBRConstant.Checked, "C", IIf(RBRDecrease.Checked, "D", "I")))
        SetReg("WAction", IIf(RBWConstant.Checked, "C", IIf(RBWDecrease.Checked, "D", "I")))
        SetReg("EmailServer", EnServer.Text)
        SetReg("CCAddress", EnCCAddress.Text)
        SetReg("EmailSend", CStr(CBSend.Checked))
        SetReg("EmailAuth", CStr(CBAuth.Checked))
        SetReg("EmailUser", EnUser.Text)
        SetReg("EmailPassword", EnPassword.Text)
        SetReg("EmailFrom", EnFromAddress.Text)
        Changed = False
        Return True
    End Function

End Class
