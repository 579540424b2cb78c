Option Strict Off
Option Explicit On
Partial Friend Class FmSet

	''' <summary>
	''' Checks the entries and stores every setting under the name FmSet_Load reads it by. False,
	''' after a message, when an entry is not valid. Login can only be turned off here (its
	''' password is cleared); a new database or picture folder is used from the next start.
	''' </summary>
	Private Function SaveSettings() As Boolean
		For Each T As TextBox In New TextBox() {EnTop, EnLeft, EnRight, EnBottom}
			If Not IsNumber(T.Text) Then
				MsgBox("The report margins must be numbers (inches).", MsgBoxStyle.OkOnly, Security.Title)
				T.Focus()
				Return False
			End If
		Next
		If EnFat.Value + EnCarbs.Value + EnProtein.Value <> 100 Then
			MsgBox("Fat, carbohydrates and protein must add up to 100 percent.", MsgBoxStyle.OkOnly, Security.Title)
			EnFat.Focus()
			Return False
		End If

		SetReg("RMR", If(RBBenedict.Checked, "B", If(RBMifflin.Checked, "M", "K")))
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
		SetReg("Fat", EnFat.Value.ToString)
		SetReg("Carbs", EnCarbs.Value.ToString)
		SetReg("Protein", EnProtein.Value.ToString)
		SetReg("Top", EnTop.Text)
		SetReg("Left", EnLeft.Text)
		SetReg("Right", EnRight.Text)
		SetReg("Bottom", EnBottom.Text)
		SetReg("EXEPath", EnExe.Text)
		SetReg("ResultMonths", EnMonths.Value.ToString)
		SetReg("NutrDecimals", EnDecimals.Value.ToString)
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
		SetReg("Sets", EnSets.Value.ToString)
		SetReg("Repetitions", EnRepetitions.Value.ToString)
		SetReg("WPercent", EnWeightPercent.Value.ToString)
		SetReg("RPercent", EnRepPercent.Value.ToString)
		SetReg("RAction", If(RBRConstant.Checked, "C", If(RBRDecrease.Checked, "D", "I")))
		SetReg("WAction", If(RBWConstant.Checked, "C", If(RBWDecrease.Checked, "D", "I")))
		SetReg("EmailServer", EnServer.Text.Trim)
		SetReg("CCAddress", EnCCAddress.Text.Trim)
		SetReg("EmailSend", CStr(CBSend.Checked))
		SetReg("EmailAuth", CStr(CBAuth.Checked))
		SetReg("EmailUser", EnUser.Text)
		SetReg("EmailPassword", EnPassword.Text)
		SetReg("EmailFrom", EnFromAddress.Text.Trim)
		If Not CBLogin.Checked Then SetReg("Password", "")

		If EnDatabase.Text.Trim <> DBMPath Or EnPicture.Text.Trim <> PicPath Then
			SetReg("DBMPath", EnDatabase.Text.Trim)
			SetReg("PicPath", EnPicture.Text.Trim)
			MsgBox("The new folders are used the next time the program starts.", MsgBoxStyle.OkOnly, Security.Title)
		End If
		Changed = False
		Return True
	End Function

End Class
