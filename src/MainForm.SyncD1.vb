' Copies the D1 tab's inputs from the form into named cells of several protected worksheets in
' xlSteel, checking each value as it is written, and copies the larger live-load deflection from
' the LIVE and LIVE2 sheets of xlBook into VIBR. Every sheet is unprotected before it is written
' and protected again afterwards. A rejected input is passed to SynchD1Error, whose result is kept
' in ErrFound. When no input is rejected, the worksheets' own error cells are checked in turn
' through D1Error. On success the sync button is disabled and the form moves to another tab; Excel
' errors go to one handler.
Option Strict Off
Option Explicit On

Imports Microsoft
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdSyncD1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSyncD1.Click
		
		Dim ErrMsg As String
		Dim ErrStr As String = Nothing
		Dim ErrFound As Boolean = False
		
		' Every Excel or conversion error from here on jumps to ExcelErrorHandler, so ErrStr must
		' already hold the message for the value being checked.
		On Error GoTo ExcelErrorHandler
		
		ws = xlSteel.Worksheets("WS1")
		ws.Unprotect("SHEET_PASSWORD")
		If cbD1a.Checked Then
			ws.Range("IncludeCT").Value = "1"
		Else
			ws.Range("IncludeCT").Value = "2"
		End If
		
		' If none of the three options is checked, Sidewalks keeps whatever value it already had.
		If ob1Da.Checked = True Then
			ws.Range("Sidewalks").Value = "1"
		ElseIf ob1Db.Checked = True Then 
			ws.Range("Sidewalks").Value = "2"
		ElseIf ob1Dc.Checked = True Then 
			ws.Range("Sidewalks").Value = "3"
		End If
		
		ws.Protect("SHEET_PASSWORD")
		
		ws = xlSteel.Worksheets("ULS-P 3&4")
		ws.Unprotect("SHEET_PASSWORD")
		If cbD1a.Checked Then
			ErrStr = "Compressive Resistance of Composite Section (Exterior) is INVALID"
			' Val returns 0 for text that does not begin with a number, so blank or non-numeric
			' entries fail the check. The cell is written with the raw text whether or not the
			' check passes.
			If Val(tb1D1a.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("Resistance1").Value = tb1D1a.Text
			ErrStr = "Compressive Resistance of Composite Section (Interior) is INVALID"
			If Val(tb1D1b.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("Resistance2").Value = tb1D1b.Text
			ErrStr = "Tension Resistance of Composite Section (Exterior) is INVALID"
			If Val(tb1D2a.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("Resistance3").Value = tb1D2a.Text
			ErrStr = "Tension Resistance of Composite Section (Interior) is INVALID"
			If Val(tb1D2b.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("Resistance4").Value = tb1D2b.Text
			ErrStr = "Unsupported Length is INVALID"
			If Val(tb1D5.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("ULen").Value = tb1D5.Text
			ErrStr = "w1 (cl 10.9.4.3) is INVALID"
			If Val(tb1D6.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("doubleU1").Value = tb1D6.Text
		Else
			' With the composite option off, these cells are cleared so that values from an
			' earlier sync do not remain.
			ws.Range("Resistance1").Value = ""
			ws.Range("Resistance2").Value = ""
			ws.Range("Resistance3").Value = ""
			ws.Range("Resistance4").Value = ""
			ws.Range("ULen").Value = ""
			ws.Range("doubleU1").Value = ""
		End If
		ws.Protect("SHEET_PASSWORD")
		
		ws = xlSteel.Worksheets("FLS")
		ws.Unprotect("SHEET_PASSWORD")
		If comboD1.Enabled Then
			ErrStr = "Detail Category (bottom of bottom flange) NOT Selected"
			If comboD1.Text = "" Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("DetailCategory").Value = comboD1.Text
			ErrStr = "Detail Category (top of bottom flange) NOT Selected"
			If comboD2.Text = "" Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("DetailCategory2").Value = comboD2.Text
		Else
			ws.Range("DetailCategory").Value = ""
			ws.Range("DetailCategory2").Value = ""
		End If
		ErrStr = "ADTT is INVALID"
		' ADTT and years are checked whether or not the detail-category combos are enabled.
		If Val(tb1D7.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
		ws.Range("ADTT").Value = tb1D7.Text
		ErrStr = "y (years) is INVALID"
		If Val(tb1D8.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
		ws.Range("years").Value = tb1D8.Text
		ErrStr = "CsubL must be a number < 1"
		' The accepted range is greater than 0 up to and including 1. For example, "1" passes,
		' while "0" and "1.2" are rejected.
		If Val(tb1D9.Text) <= 0 Or Val(tb1D9.Text) > 1 Then ErrFound = SynchD1Error(ErrStr)
		ws.Range("CsubL").Value = tb1D9.Text
		ws.Protect("SHEET_PASSWORD")
		
		ws = xlSteel.Worksheets("FLS")
		ws.Unprotect("SHEET_PASSWORD")
		If comboD3.Enabled Then
			ErrStr = "Detail Category (top of top flange) NOT Selected"
			If comboD3.Text = "" Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("DetailCategory3").Value = comboD3.Text
			ErrStr = "Detail Category (bottom of top flange) NOT Selected"
			If comboD4.Text = "" Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("DetailCategory4").Value = comboD4.Text
		Else
			ws.Range("DetailCategory3").Value = ""
			ws.Range("DetailCategory4").Value = ""
		End If
		ws.Protect("SHEET_PASSWORD")
		
		ws = xlSteel.Worksheets("Vr")
		ws.Unprotect("SHEET_PASSWORD")
		If comboD5.Enabled Then
			ErrStr = "Detail Category (web) NOT Selected"
			If comboD5.Text = "" Then ErrFound = SynchD1Error(ErrStr)
			ws.Range("DetailCategory5").Value = comboD5.Text
		Else
			ws.Range("DetailCategory5").Value = ""
		End If
		ws.Protect("SHEET_PASSWORD")
		
		' For example, with span 2, location 3 and DivSuper 10, this gives (2 - 1 + 3) * 10 + 2 -
		' 1 = 41 rows below the named range. A result outside the Short range raises an error,
		' which reaches the Case Else branch.
		Dim RowOffset As Short = CShort((Val(coSpan.Text) - 1 + Val(coLocation.Text)) * DivSuper + Val(coSpan.Text) - 1)
		wl = xlBook.Worksheets("LIVE")
		wl2 = xlBook.Worksheets("LIVE2")
		
		ws = xlSteel.Worksheets("VIBR")
		ws.Unprotect("SHEET_PASSWORD")
		
		Dim ValTmp1, ValTmp2 As Double
		' The deflection is read three columns to the right of each named range, and only its
		' magnitude is used, so TSDef receives the larger absolute value of the two sheets.
		ValTmp1 = Math.Abs(wl.Range("MaxLDef").Offset(RowOffset, 3).Value)
		ValTmp2 = Math.Abs(wl2.Range("MaxL2Def").Offset(RowOffset, 3).Value)
		If ValTmp1 > ValTmp2 Then ws.Range("TSDef").Value = ValTmp1 Else ws.Range("TSDef").Value = ValTmp2
		
		ErrStr = "SLS 2 Load Factor is INVALID"
		' Unlike the other numeric inputs, a load factor of 0 is accepted here; only negative
		' values are rejected.
		If Val(tb1D10.Text) < 0 Then ErrFound = SynchD1Error(ErrStr)
		ws.Range("VibLF").Value = tb1D10.Text
		ws.Protect("SHEET_PASSWORD")
		
		ws = xlSteel.Worksheets("WS1")
		ws.Unprotect("SHEET_PASSWORD")
		
		' The generic message is used only when no input was rejected; otherwise ErrStr takes the
		' message of the rejected input.
		If ErrFound Then ErrStr = SynchErrorMessage Else ErrStr = "Fix Error(s) Reported on Worksheet(s)"
		
		' The worksheet checks run in a fixed order and stop at the first sheet that reports an
		' error.
		If Not ErrFound Then ErrFound = D1Error("ErrVIBR", "VIBR")
		If Not ErrFound Then ErrFound = D1Error("ErrSLSP", "SLS-P")
		If Not ErrFound Then ErrFound = D1Error("ErrULSP12", "ULS-P 1&2")
		If Not ErrFound Then ErrFound = D1Error("ErrSLSN", "SLS-N")
		If Not ErrFound Then ErrFound = D1Error("ErrULSN12", "ULS-N 1&2")
		If Not ErrFound Then ErrFound = D1Error("ErrFLSN", "FLS")
		If Not ErrFound Then ErrFound = D1Error("ErrSLSP2", "SLS-P (2)")
		If Not ErrFound Then ErrFound = D1Error("ErrULSP122", "ULS-P 1&2 (2)")
		If Not ErrFound Then ErrFound = D1Error("ErrSLSN2", "SLS-N (2)")
		If Not ErrFound Then ErrFound = D1Error("ErrULSN122", "ULS-N 1&2 (2)")
		If ErrFound Then
			lbD1Status.Text = ErrStr
		Else
			' A full pass disables the button and switches to the tab at index 9.
			cmdSyncD1.Enabled = False
			lbD1Status.Text = ""
			SSTab1.SelectTab(9)
		End If
		
		Exit Sub
		
ExcelErrorHandler: 
		Select Case Err.Number
			' This COM error is reported as the model spreadsheet being unavailable, and the
			' routine returns without ending the program.
			Case -2147417848
				MsgBox("Model Speadsheet NOT Found")
				Exit Sub
			' A type mismatch shows ErrStr, which holds the message of the input being handled
			' when the error was raised.
			Case 13
				MsgBox(ErrStr, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "BRIDGsteel")
				Exit Sub
			Case Else
				ErrMsg = "Error Number (cmdSyncD1) " & Err.Number & " " & Err.Description
		End Select
		' Any other error is reported and then the application is ended with End.
		ErrMsg = ErrMsg & vbCr & "BRIDGsteel will now End"
		MsgBox(ErrMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "BRIDGsteel")
		End
	End Sub
End Class
