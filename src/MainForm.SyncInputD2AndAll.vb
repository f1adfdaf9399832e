Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the code, span, x/L location and moment region into WS1. A failed check only sets
    ''' ERInput, so the rejected text is still written and the run carries on to reprotect the sheet
    ''' and call ShowHideSheets.
    ''' </summary>
    Private Sub cmdSyncInput_Click(sender As Object, e As EventArgs) Handles cmdSyncInput.Click
        Dim ERInput As Boolean
        Dim EM As String = Nothing
        On Error GoTo ErrHandler
        If Not IsExcel() Then Exit Sub
        ws = xlSteel.Worksheets("WS1")
        ws.Unprotect(Password:="SHEET_PASSWORD")
        ws.Range("CodeExc").Value = comboCE.Text
        EM = "Span is INVALID"
        ' The span is rejected unless its text matches one of coSpan's list items, so a typed
        ' value outside the list fails even if it is a number.
        If Not coSpan.Items.Contains(coSpan.Text) Then ERInput = SynchInputError(EM)
        ws.Range("Span").Value = coSpan.Text
        EM = "x/L Location is INVALID"
        ' The literal text "Error" counts as invalid, the same as an empty location.
        If coLocation.Text = "" Or coLocation.Text = "Error" Then ERInput = SynchInputError(EM)
        ws.Range("Location").Value = coLocation.Text
        If obDesignNeg.Checked Then
            ws.Range("MomentRegion").Value = "2"
        Else
            ws.Range("MomentRegion").Value = "1"
        End If
        ws.Protect(Password:="SHEET_PASSWORD")
        ShowHideSheets()
        ' On a failed check the button stays enabled, which is what makes cmdSyncAll stop at this
        ' tab.
        If ERInput Then
            lbInputStatus.Text = SynchErrorMessage
        Else
            cmdSyncInput.Enabled = False
            lbInputStatus.Text = ""
            SSTab1.SelectTab(2)
        End If
        SSTab1.Focus()
        Exit Sub

' Code 1004 is reported as a missing spreadsheet. A type mismatch shows the message of the check
' in progress and returns, while any other code ends the application.
ErrHandler:
        Select Case Err.Number
            Case 1004
                MsgBox("Model Speadsheet NOT Found")
                Exit Sub
            Case 13   'type mismatch
                MsgBox(EM, vbExclamation, "BRIDGsteel")
            Case Else
                Dim ErrMsg As String
                ErrMsg = "Error Number (cmdSyncInput) " & Err.Number & " " & Err.Description
                ErrMsg = ErrMsg & vbCr & "BRIDGsteel will now End"
                MsgBox(ErrMsg, vbExclamation, "BRIDGsteel")
                End
        End Select
    End Sub

    ''' <summary>
    ''' Sends the stud, Mr reduction factor and stud spacing inputs to the SHEAR, Mr CUST and WS1
    ''' sheets. ErrFound is assigned only when a check fails, so a later passing check never clears
    ''' an earlier failure. Rejected text is still written to its cell.
    ''' </summary>
    Private Sub cmdSyncD2_Click(sender As Object, e As EventArgs) Handles cmdSyncD2.Click
        Dim ErrFound As Boolean = False
        Dim ErrStr As String = Nothing
        Dim ErrMsg As String
        On Error GoTo ExcelErrorHandler

        ws = xlSteel.Worksheets("SHEAR")
        ws.Unprotect("SHEET_PASSWORD")
        ErrStr = "Stud Diameter is INVALID"
        If Val(tb2D1.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
        ws.Range("ShearCon1").Value = tb2D1.Text
        ErrStr = "Stud Length is INVALID"
        If Val(tb2D2.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
        ' Stud length goes in the cell one row below ShearCon1. The negative-region stud count
        ' likewise goes one row below NmbrStudsPos.
        ws.Range("ShearCon1").Offset(1, 0).Value = tb2D2.Text
        ErrStr = "Stud Tensile Strength is INVALID"
        If Val(tb2D3.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
        ws.Range("ShearCon2").Value = tb2D3.Text
        ErrStr = "Studs per Row, Positive Moment Region is INVALID"
        If Val(tb2D4a.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
        ws.Range("NmbrStudsPos").Value = tb2D4a.Text
        ErrStr = "Studs per Row, Negative Moment Region is INVALID"
        If Val(tb2D4b.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
        ws.Range("NmbrStudsPos").Offset(1, 0).Value = tb2D4b.Text
        ws.Protect("SHEET_PASSWORD")

        ws = xlSteel.Worksheets("Mr CUST")
        ws.Unprotect("SHEET_PASSWORD")
        ErrStr = "Mr Reduction Factor is INVALID"
        If Val(tb2D6.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
        ws.Range("MRRfactor").Value = tb2D6.Text
        ws.Protect("SHEET_PASSWORD")

        ws = xlSteel.Worksheets("WS1")
        ws.Unprotect("SHEET_PASSWORD")
        ' Spacing is written only when it is provided. Otherwise the cell is blanked so an earlier
        ' value does not carry over.
        If cbProvideS.Checked Then
            ErrStr = "Stud Spacing is INVALID"
            If Val(tbSpacingS.Text) <= 0 Then ErrFound = SynchD1Error(ErrStr)
            ws.Range("SpacingS").Value = tbSpacingS.Text
        Else
            ws.Range("SpacingS").Value = ""
        End If
        ' The flag cell sits one row down and two columns right of SpacingS. It holds 1 when
        ' obTFyes is checked and is blank otherwise.
        If obTFyes.Checked Then
            ws.Range("SpacingS").Offset(1, 2).Value = 1
        Else
            ws.Range("SpacingS").Offset(1, 2).Value = ""
        End If
        ws.Protect("SHEET_PASSWORD")

        ' On success the button is disabled and tab index 10 is shown. On failure the button stays
        ' enabled for cmdSyncAll to see.
        If ErrFound Then
            lbD2Status.Text = SynchErrorMessage
        Else
            cmdSyncD2.Enabled = False
            lbD2Status.Text = ""
            SSTab1.SelectTab(10)
        End If
        SSTab1.Focus()
        Exit Sub

ExcelErrorHandler:
        Select Case Err.Number
            Case 1004
                MsgBox("Model Speadsheet NOT Found")
                Exit Sub
            Case 13
                MsgBox(ErrStr, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "BRIDGsteel")
                Exit Sub
            Case Else
                ErrMsg = "Error Number (cmdSyncD2) " & Err.Number & " " & Err.Description
        End Select
        ErrMsg = ErrMsg & vbCr & "BRIDGsteel will now End"
        MsgBox(ErrMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "BRIDGsteel")
        End
    End Sub

    ''' <summary>
    ''' Runs each tab's sync that is still enabled, in tab order, and stops at the first that stays
    ''' enabled because it failed. Printing is enabled once none is left.
    ''' </summary>
    Private Sub cmdSyncAll_Click(sender As Object, e As EventArgs) Handles cmdSyncAll.Click
        ' Each handler reports success only by disabling its own button, so the Enabled check
        ' after each call is the only result read. A handler that hits End stops the whole
        ' sequence.
        If cmdSyncInput.Enabled Then cmdSyncInput_Click(cmdSyncInput, e)
        If cmdSyncInput.Enabled Then Exit Sub
        If cmdSyncP1.Enabled Then cmdSyncP1_Click(cmdSyncP1, e)
        If cmdSyncP1.Enabled Then Exit Sub
        If cmdSyncP2.Enabled Then cmdSyncP2_Click(cmdSyncP2, e)
        If cmdSyncP2.Enabled Then Exit Sub
        If cmdSyncP3.Enabled Then cmdSyncP3_Click(cmdSyncP3, e)
        If cmdSyncP3.Enabled Then Exit Sub
        If cmdSyncL1.Enabled Then cmdSyncL1_Click(cmdSyncL1, e)
        If cmdSyncL1.Enabled Then Exit Sub
        If cmdSyncL2.Enabled Then cmdSyncL2_Click(cmdSyncL2, e)
        If cmdSyncL2.Enabled Then Exit Sub
        If cmdSyncD1.Enabled Then cmdSyncD1_Click(cmdSyncD1, e)
        If cmdSyncD1.Enabled Then Exit Sub
        If cmdSyncD2.Enabled Then cmdSyncD2_Click(cmdSyncD2, e)
        If cmdSyncD2.Enabled Then Exit Sub
        ' These run only after every tab's button has been disabled.
        Label185.Text = ""
        cmdSyncAll.Enabled = False
        cmdPrint.Enabled = True
    End Sub

End Class
