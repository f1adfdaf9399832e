' Copies load factors typed on the form, and force values picked from calculation sheets in the
' xlBook workbook, into named ranges of the xlSteel workbook for one span and location. A single
' click handler does this in two passes: the CONSTR sheet first, then DEAD-SIDL together with WS1,
' unprotecting each sheet before its writes. The form-level worksheet fields ws, wf, wf2, ws2 and
' wd are repointed as it goes, so after a click they refer to the last sheets used. Negative
' factors and a missing load-case choice go to SynchL1Error. The status label and the tab change
' at the end depend on whether any check failed.
Option Strict Off
Option Explicit On

Imports System
Imports System.Math
Imports VB = Microsoft.VisualBasic

Imports Excel = Microsoft.Office.Interop.Excel

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Runs top to bottom with no early validation. Every factor is written to its cell even when
	''' its check fails, and failures only decide the final status. The early exits for an invalid
	''' span or a missing Max/Min choice return after CONSTR is complete, skipping the status update
	''' and the tab change.
	''' </summary>
	Private Sub cmdSyncL1_Click(sender As Object, e As EventArgs) Handles cmdSyncL1.Click
		
		Dim ErrorMessage As String
		
		' Assigned only when a check fails, so it ends as the return value of the last failing
		' SynchL1Error call, or False if none failed.
		Dim StopRoutine As Boolean
		' ErrHandler shows this text for error 13, so the message names the most recently started
		' check, not necessarily the statement that raised the error; it is Nothing before the
		' first check.
		Dim ErrorControl As String = Nothing
		Dim SuperNum As Short
		
		StopRoutine = False
		
		' Any runtime error from here on jumps to ErrHandler, leaving whatever cells were already
		' written in place.
		On Error GoTo ErrHandler
		
		' In this pass ws is the destination sheet in xlSteel and wf the source sheet in xlBook;
		' the same fields are repointed for the second pass.
		ws = xlSteel.Worksheets("CONSTR")
		ws.Unprotect(Password:="SHEET_PASSWORD")

		wf = xlBook.Worksheets("CONSTR")

		''''Construction''''
		'''Bearing and Dead Loads
		ErrorControl = "Load Factor During Construction - Dead - is INVALID"
		' Val reads only leading numeric text, so blank or non-numeric input gives 0 and passes,
		' while "-1.5" gives -1.5 and fails. The raw text, not the parsed number, is what goes to
		' the cell.
		If Val(tb1L1.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
		ws.Range("MaxMoment").Offset(2, 2).Value = tb1L1.Text

		'''Live Load
		ErrorControl = "Load Factor During Construction - Live - is INVALID"
		If Val(tb1L2.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
		ws.Range("UseLLF").Value = tb1L2.Text

		'''Girder Forces
		ErrorControl = "Load Factor During Construction - Girders - is INVALID"
		If Val(tb1L3.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
		' Factors sit in column offset 2 of the MaxMoment block, rows 0 girders, 1 deck and 2
		' dead, beside the rows filled from ConstrSuper, ConstrSuper2 and ConstrSuper3 below.
		ws.Range("MaxMoment").Offset(0, 2).Value = tb1L3.Text

		'''Deck and Haunch Forces
		ErrorControl = "Load Factor During Construction - Deck - is INVALID"
		If Val(tb1L4.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
		ws.Range("MaxMoment").Offset(1, 2).Value = tb1L4.Text

		' Row offset used by every table lookup in both passes. With span 2, location 3 and
		' DivSuper 10: (2 - 1 + 3) * 10 + 2 - 1 = 41. Option Strict Off lets the Double from Val
		' narrow to Short with rounding, and a result past 32767 overflows into ErrHandler's Case
		' Else. The span is not checked until later, so an invalid span still drives the CONSTR
		' copies.
		SuperNum = (Val(coSpan.Text) - 1 + Val(coLocation.Text)) * DivSuper + Val(coSpan.Text) - 1
		'''Moments
		ws.Range("MaxMoment").Value = wf.Range("ConstrSuper").Offset(SuperNum, 2).Value
		' Each MaxMoment row takes columns 2 and 3 of one source table at row SuperNum, with
		' ConstrSuper, ConstrSuper2, ConstrSuper3 and ConstrSuper1 filling rows 0 to 3.
		ws.Range("MaxMoment").Offset(0, 1).Value = wf.Range("ConstrSuper").Offset(SuperNum, 3).Value
		ws.Range("MaxMoment").Offset(1, 0).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 2).Value
		ws.Range("MaxMoment").Offset(1, 1).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 3).Value
		ws.Range("MaxMoment").Offset(2, 0).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 2).Value
		ws.Range("MaxMoment").Offset(2, 1).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 3).Value
		ws.Range("MaxMoment").Offset(3, 0).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 2).Value
		ws.Range("MaxMoment").Offset(3, 1).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 3).Value

		'''Shears
		ws.Range("MaxShear").Value = wf.Range("ConstrSuper").Offset(SuperNum, 3).Value
		' The shear block reads ConstrSuper and ConstrSuper3 in reversed order (column 3, then 2),
		' while ConstrSuper2 and ConstrSuper1 supply columns 6 and 7.
		ws.Range("MaxShear").Offset(0, 1).Value = wf.Range("ConstrSuper").Offset(SuperNum, 2).Value
		ws.Range("MaxShear").Offset(1, 0).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 6).Value
		ws.Range("MaxShear").Offset(1, 1).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 7).Value
		ws.Range("MaxShear").Offset(2, 0).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 3).Value
		ws.Range("MaxShear").Offset(2, 1).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 2).Value
		ws.Range("MaxShear").Offset(3, 0).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 6).Value
		ws.Range("MaxShear").Offset(3, 1).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 7).Value
		' MaxMoment2 and MaxShear2 repeat the same pattern. The ConstrSuper2 and ConstrSuper1 rows
		' use columns 4 and 5 for moments and 8 and 9 for shears, and the ConstrSuper and
		' ConstrSuper3 rows match the first blocks.
		ws.Range("MaxMoment2").Value = wf.Range("ConstrSuper").Offset(SuperNum, 2).Value
		ws.Range("MaxMoment2").Offset(0, 1).Value = wf.Range("ConstrSuper").Offset(SuperNum, 3).Value
		ws.Range("MaxMoment2").Offset(1, 0).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 4).Value
		ws.Range("MaxMoment2").Offset(1, 1).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 5).Value
		ws.Range("MaxMoment2").Offset(2, 0).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 2).Value
		ws.Range("MaxMoment2").Offset(2, 1).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 3).Value
		ws.Range("MaxMoment2").Offset(3, 0).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 4).Value
		ws.Range("MaxMoment2").Offset(3, 1).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 5).Value
		ws.Range("MaxShear2").Value = wf.Range("ConstrSuper").Offset(SuperNum, 3).Value
		ws.Range("MaxShear2").Offset(0, 1).Value = wf.Range("ConstrSuper").Offset(SuperNum, 2).Value
		ws.Range("MaxShear2").Offset(1, 0).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 8).Value
		ws.Range("MaxShear2").Offset(1, 1).Value = wf.Range("ConstrSuper2").Offset(SuperNum, 9).Value
		ws.Range("MaxShear2").Offset(2, 0).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 3).Value
		ws.Range("MaxShear2").Offset(2, 1).Value = wf.Range("ConstrSuper3").Offset(SuperNum, 2).Value
		ws.Range("MaxShear2").Offset(3, 0).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 8).Value
		ws.Range("MaxShear2").Offset(3, 1).Value = wf.Range("ConstrSuper1").Offset(SuperNum, 9).Value

		' Each sheet is reprotected only after all its writes, or before an Exit Sub. A sheet
		' left by ErrHandler stays unprotected.
		ws.Protect(Password:="SHEET_PASSWORD")

		' In the second pass ws targets DEAD-SIDL, the sources are DEAD, SIDL and SIDL2 in xlBook,
		' and WS1 in xlSteel receives the flags. Both ws and wd are therefore reprotected on each
		' exit path below.
		ws = xlSteel.Worksheets("DEAD-SIDL")
		ws.Unprotect(Password:="SHEET_PASSWORD")

		wf = xlBook.Worksheets("DEAD")
		wf2 = xlBook.Worksheets("SIDL")
		ws2 = xlBook.Worksheets("SIDL2")
		wd = xlSteel.Worksheets("WS1")
		wd.Unprotect(Password:="SHEET_PASSWORD")

		'''Slab
		ws.Range("LperMeter").Offset(2, 0).Value = lb1LD3.Text
		' LperMeter column 0, rows 2 to 6, gets label texts; rows 0 and 1 of that column are left
		' as they are.
		ws.Range("LperMeter").Offset(3, 0).Value = lb1LU1.Text
		ws.Range("LperMeter").Offset(4, 0).Value = lb1LU2.Text
		ws.Range("LperMeter").Offset(5, 0).Value = lb1LU3.Text
		ws.Range("LperMeter").Offset(6, 0).Value = lb1LU4.Text

		' The named source ranges end in the span number, so span 2 reads _UDL12 to _UDL32 and
		' USIDL12 to USIDL42. Only 1, 2 and 3 are accepted; Val("2.5") or blank text falls to Case
		' Else.
		Select Case Val(coSpan.Text)
			Case 1
				ws.Range("LperMeter").Offset(0, 1).Value = wf.Range("_UDL11").Value
				ws.Range("LperMeter").Offset(1, 1).Value = wf.Range("_UDL21").Value
				ws.Range("LperMeter").Offset(2, 1).Value = wf.Range("_UDL31").Value

				''Slab - Uniform Superimposed
				ws.Range("LperMeter").Offset(3, 1).Value = wf2.Range("USIDL11").Value
				ws.Range("LperMeter").Offset(4, 1).Value = wf2.Range("USIDL21").Value
				ws.Range("LperMeter").Offset(5, 1).Value = wf2.Range("USIDL31").Value
				ws.Range("LperMeter").Offset(6, 1).Value = wf2.Range("USIDL41").Value
			Case 2
				ws.Range("LperMeter").Offset(0, 1).Value = wf.Range("_UDL12").Value
				ws.Range("LperMeter").Offset(1, 1).Value = wf.Range("_UDL22").Value
				ws.Range("LperMeter").Offset(2, 1).Value = wf.Range("_UDL32").Value

				''Slab - Uniform Superimposed
				ws.Range("LperMeter").Offset(3, 1).Value = wf2.Range("USIDL12").Value
				ws.Range("LperMeter").Offset(4, 1).Value = wf2.Range("USIDL22").Value
				ws.Range("LperMeter").Offset(5, 1).Value = wf2.Range("USIDL32").Value
				ws.Range("LperMeter").Offset(6, 1).Value = wf2.Range("USIDL42").Value
			Case 3
				ws.Range("LperMeter").Offset(0, 1).Value = wf.Range("_UDL13").Value
				ws.Range("LperMeter").Offset(1, 1).Value = wf.Range("_UDL23").Value
				ws.Range("LperMeter").Offset(2, 1).Value = wf.Range("_UDL33").Value

				''Slab - Uniform Superimposed
				ws.Range("LperMeter").Offset(3, 1).Value = wf2.Range("USIDL13").Value
				ws.Range("LperMeter").Offset(4, 1).Value = wf2.Range("USIDL23").Value
				ws.Range("LperMeter").Offset(5, 1).Value = wf2.Range("USIDL33").Value
				ws.Range("LperMeter").Offset(6, 1).Value = wf2.Range("USIDL43").Value
			Case Else
				MsgBox("Invalid Span Entered", MsgBoxStyle.Exclamation, "BRIDGsteel")
				' Returning here leaves CONSTR already written. DEAD-SIDL and WS1 are protected again.
				ws.Protect(Password:="SHEET_PASSWORD")
				wd.Protect(Password:="SHEET_PASSWORD")
				Exit Sub
		End Select

		'''Dead Load Moments
		ws.Range("DSmom").Offset(0, 0).Value = wf.Range("DeadSuper").Offset(SuperNum, 2).Value
		' DEAD columns step by 4 (2, 6, 10) for DSmom rows 0 to 2. SIDL columns step by 5 (2, 7,
		' 12, 17) for rows 5 to 8, and SIDL2 fills row 9. Rows 3 and 4 are not written.
		ws.Range("DSmom").Offset(1, 0).Value = wf.Range("DeadSuper").Offset(SuperNum, 6).Value
		ws.Range("DSmom").Offset(2, 0).Value = wf.Range("DeadSuper").Offset(SuperNum, 10).Value

		ws.Range("DSmom").Offset(5, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 2).Value
		ws.Range("DSmom").Offset(6, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 7).Value
		ws.Range("DSmom").Offset(7, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 12).Value
		ws.Range("DSmom").Offset(8, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 17).Value
		ws.Range("DSmom").Offset(9, 0).Value = ws2.Range("SID2Super").Offset(SuperNum, 2).Value
		''Dead Load Shear
		ws.Range("DSshear").Offset(0, 0).Value = wf.Range("DeadSuper").Offset(SuperNum, 3).Value
		' Each shear comes from the matching moment column plus 1.
		ws.Range("DSshear").Offset(1, 0).Value = wf.Range("DeadSuper").Offset(SuperNum, 7).Value
		ws.Range("DSshear").Offset(2, 0).Value = wf.Range("DeadSuper").Offset(SuperNum, 11).Value

		ws.Range("DSshear").Offset(5, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 3).Value
		ws.Range("DSshear").Offset(6, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 8).Value
		ws.Range("DSshear").Offset(7, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 13).Value
		ws.Range("DSshear").Offset(8, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 18).Value
		ws.Range("DSshear").Offset(9, 0).Value = ws2.Range("SID2Super").Offset(SuperNum, 3).Value
		''Dead Load Axial-------------
		ws.Range("DSaxial").Offset(5, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 4).Value
		' Axial values come from the moment column plus 2 and are filled only for rows 5 to 9;
		' DSaxial rows 0 to 2 are not written here.
		ws.Range("DSaxial").Offset(6, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 9).Value
		ws.Range("DSaxial").Offset(7, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 14).Value
		ws.Range("DSaxial").Offset(8, 0).Value = wf2.Range("SIDSuper").Offset(SuperNum, 19).Value
		ws.Range("DSaxial").Offset(9, 0).Value = ws2.Range("SID2Super").Offset(SuperNum, 4).Value

		If ob1La.Checked Then 'Case - Separate Applied Moments and Axial Forces for Deck and Haunches

			' UseCorC is 1 for separate load cases and blank for the combination option. The
			' factor cells below are written only in this branch.
			wd.Range("UseCorC").Value = 1

			''Dead Loads/Dead Load Moments
			If ob1LDa.Checked Then 'Maximum
				' Max and Min fill disjoint cells. Max uses DSmom column 3, rows 0 to 2, and
				' blanks column 2, rows 17 to 19; Min does the reverse. After a sync only the
				' chosen set holds values.
				wd.Range("MaxDL").Value = "1"

				ErrorControl = "Completed Stucture Dead Load Case 1 Max Factor is INVALID"
				If Val(tb1LD1a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(0, 3).Value = tb1LD1a.Text

				ErrorControl = "Completed Stucture Dead Load Case 2 Max Factor is INVALID"
				If Val(tb1LD2a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(1, 3).Value = tb1LD2a.Text

				ErrorControl = "Completed Stucture Dead Load Case 3 Max Factor is INVALID"
				If Val(tb1LD3a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(2, 3).Value = tb1LD3a.Text

				ws.Range("DSmom").Offset(17, 2).Value = ""
				ws.Range("DSmom").Offset(18, 2).Value = ""
				ws.Range("DSmom").Offset(19, 2).Value = ""
			ElseIf ob1LDb.Checked Then 'Minimum
				wd.Range("MaxDL").Value = "0"

				ws.Range("DSmom").Offset(0, 3).Value = ""
				ws.Range("DSmom").Offset(1, 3).Value = ""
				ws.Range("DSmom").Offset(2, 3).Value = ""

				ErrorControl = "Completed Stucture Dead Load Case 1 Min Factor is INVALID"
				If Val(tb1LD1b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(17, 2).Value = tb1LD1b.Text

				ErrorControl = "Completed Stucture Dead Load Case 2 Min Factor is INVALID"
				If Val(tb1LD2b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(18, 2).Value = tb1LD2b.Text

				ErrorControl = "Completed Stucture Dead Load Case 3 Min Factor is INVALID"
				If Val(tb1LD3b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(19, 2).Value = tb1LD3b.Text
			Else
				' With neither option chosen the method returns here, so lbL1Status and the tab
				' are not updated and StopRoutine is discarded.
				MsgBox("Max/Min not selected for Dead Loads", MsgBoxStyle.Information, "BRIDGsteel")
				ws.Protect(Password:="SHEET_PASSWORD")
				wd.Protect(Password:="SHEET_PASSWORD")
				Exit Sub
			End If

			''Superimposed Dead Loads/Uniform Superimposed Dead Load Moments
			If ob1LUa.Checked Then 'Maximum
				' This uses the same disjoint layout as the dead loads: Max in column 3, rows 5 to
				' 9, and Min in column 2, rows 22 to 26.
				wd.Range("MaxSIDL").Value = "1"

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 1 Max Factor is INVALID"
				If Val(tb1LU1a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(5, 3).Value = tb1LU1a.Text

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 2 Max Factor is INVALID"
				If Val(tb1LU2a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(6, 3).Value = tb1LU2a.Text

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 3 Max Factor is INVALID"
				If Val(tb1LU3a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(7, 3).Value = tb1LU3a.Text

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 4 Max Factor is INVALID"
				If Val(tb1LU4a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(8, 3).Value = tb1LU4a.Text

				' Row 9, filled from SIDL2 data, gets a factor only when cbWingwall is checked.
				' Otherwise it is blanked, so an earlier factor does not stay in the cell.
				If cbWingwall.Checked = True Then
					ErrorControl = "Wingwall Forces Max Factor is INVALID"
					If Val(tb1LU5a.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
					ws.Range("DSmom").Offset(9, 3).Value = tb1LU5a.Text
				Else
					ws.Range("DSmom").Offset(9, 3).Value = ""
				End If

				ws.Range("DSmom").Offset(22, 2).Value = ""
				ws.Range("DSmom").Offset(23, 2).Value = ""
				ws.Range("DSmom").Offset(24, 2).Value = ""
				ws.Range("DSmom").Offset(25, 2).Value = ""
				ws.Range("DSmom").Offset(26, 2).Value = ""
			ElseIf ob1LUb.Checked Then 'Minimum
				' MaxSIDL is cleared to an empty string here, whereas MaxDL gets "0" in the
				' matching dead-load branch.
				wd.Range("MaxSIDL").Value = ""

				ws.Range("DSmom").Offset(5, 3).Value = ""
				ws.Range("DSmom").Offset(6, 3).Value = ""
				ws.Range("DSmom").Offset(7, 3).Value = ""
				ws.Range("DSmom").Offset(8, 3).Value = ""
				ws.Range("DSmom").Offset(9, 3).Value = ""

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 1 Min Factor is INVALID"
				If Val(tb1LU1b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(22, 2).Value = tb1LU1b.Text

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 2 Min Factor is INVALID"
				If Val(tb1LU2b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(23, 2).Value = tb1LU2b.Text

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 3 Min Factor is INVALID"
				If Val(tb1LU3b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(24, 2).Value = tb1LU3b.Text

				ErrorControl = "Completed Stucture Uniform Superimposed Dead Load Case 4 Min Factor is INVALID"
				If Val(tb1LU4b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
				ws.Range("DSmom").Offset(25, 2).Value = tb1LU4b.Text

				If cbWingwall.Checked = True Then
					ErrorControl = "Wingwall Forces Min Factor is INVALID"
					If Val(tb1LU5b.Text) < 0 Then StopRoutine = SynchL1Error(ErrorControl)
					ws.Range("DSmom").Offset(26, 2).Value = tb1LU5b.Text
				Else
					ws.Range("DSmom").Offset(26, 2).Value = ""
				End If
			Else
				MsgBox("Max/Min not selected for Uniform Superimposed Dead Loads", MsgBoxStyle.Information, "BRIDGsteel")
				ws.Protect(Password:="SHEET_PASSWORD")
				wd.Protect(Password:="SHEET_PASSWORD")
				Exit Sub
			End If
		ElseIf ob1Lb.Checked Then '-----------------Case - Apply Strength I Moments and Axial Forces to Deck/Haunches

			' Only the flag changes. The separate-case factor cells keep whatever an earlier sync
			' wrote.
			wd.Range("UseCorC").Value = ""
		Else
			ErrorControl = "Select Load Cases or Load Combinations"
			' A missing choice is reported like a bad factor, through SynchL1Error, and the sheets
			' are still reprotected below.
			StopRoutine = SynchL1Error(ErrorControl)
		End If

		ws.Protect(Password:="SHEET_PASSWORD")
		wd.Protect(Password:="SHEET_PASSWORD")

		' A failed check shows SynchErrorMessage and leaves cmdSyncL1 and the selected tab as they
		' were.
		If StopRoutine = True Then
			lbL1Status.Text = SynchErrorMessage
		Else
			' After a clean run the button is disabled and tab index 6 is opened; nothing in this
			' method enables the button again.
			cmdSyncL1.Enabled = False
			lbL1Status.Text = ""
			
			SSTab1.SelectTab(6)
			
		End If
		
		SSTab1.Focus()
		
		Exit Sub
		
ErrHandler: 
		' The first case shows a fixed not-found message, and error 13 (type mismatch) shows
		' ErrorControl. Both fall through to End Sub, so the form stays open with cells partly
		' written.
		Select Case Err.Number
			
			Case -2147417848
				MsgBox("Model Speadsheet NOT Found")
				
			Case 13
				MsgBox(ErrorControl, MsgBoxStyle.Exclamation, "BRIDGsteel")
			
			Case Else
				' Any other error shows its number and description, then End terminates the whole
				' program at once.
				ErrorMessage = "Error Number (cmdSyncL1) " & Err.Number & " " & Err.Description
				ErrorMessage = ErrorMessage & vbCr & "BRIDGsteel will now End"
				MsgBox(ErrorMessage, MsgBoxStyle.Exclamation, "BRIDGsteel")
				End
		End Select
		
	End Sub
End Class
