' Copies the P2 girder inputs from the form into the protected Excel workbook and checks each one.
' The checks run in one of two modes: typed-in section properties or dimensions for a calculated
' section. In each mode the other mode's cells on WS1 are blanked first, and the section name goes
' to its own sheet. After the shared span length is written, the section class on WS1 decides
' whether Dialog3 asks for an elastic or plastic choice. The result is written beside the class
' cell, and the sheets are re-protected. Runtime errors go to one handler that shows a message or
' ends the application.
Option Strict Off
Option Explicit On

Imports Excel = Microsoft.Office.Interop.Excel

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "P2 Events"


    ''' <summary>
    ''' Each check that fails calls SynchP2Error, but its value is still written to the sheet. So
    ''' every field is synced even when some are invalid, and ErrStatus only decides the tab
    ''' handling at the end.
    ''' </summary>
    Private Sub cmdSyncP2_Click(sender As System.Object, e As System.EventArgs) Handles cmdSyncP2.Click
        Dim ErrStatus As Boolean
        Dim MsgString As String
        Dim ErrMsg As String
        Dim dlg As Integer

        ' Any runtime error below, including COM errors from the workbook, jumps to ErrHandler and
        ' the rest of the sync is skipped.
        On Error GoTo ErrHandler

        ws = xlSteel.Worksheets("WS1")
        ' WS1 stays unprotected until the end of the sub or the no-mode exit path, so every write
        ' in between can succeed.
        ws.Unprotect(Password:="SHEET_PASSWORD")

        If obInputGirder.Checked = True Then
            wg = xlSteel.Worksheets("Mr STD")
            wg.Unprotect(Password:="SHEET_PASSWORD")
            ' A blank name is replaced in the combo itself, not just on the sheet, so the default
            ' stays visible on the form.
            If comboSS.Text = "" Then comboSS.Text = "Input Girder Section"
            wg.Range("SectionName1").Value = comboSS.Text
            wg.Protect(Password:="SHEET_PASSWORD")

            ' The calculated-section cells are cleared so that WS1 only holds inputs for the
            ' selected mode. P2bN3 and the cell one row below it hold Mb and Mc.
            ws.Range("P2bP1").Value = ""            'SectionDimensions
            ws.Range("P2bP2").Value = ""
            ws.Range("P2bP3").Value = ""
            ws.Range("P2bP4").Value = ""
            ws.Range("P2bP5").Value = ""
            ws.Range("P2bP6").Value = ""
            ws.Range("P2bN1").Value = ""            'Girder Bracing Parameters
            ws.Range("P2bN2").Value = ""
            ws.Range("P2bN3").Value = ""            'Mb
            ws.Range("P2bN3").Offset(1, 0).Value = "" 'Mc

            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Section Depth is INVALID"
            ' Val returns 0 for text that does not start with a number, so "abc" fails here. A
            ' value like "12abc" passes as 12, while the raw text is still written on the next
            ' line.
            If Val(tb2aProp1.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP1").Value = tb2aProp1.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Flanges Width is INVALID"
            If Val(tb2aProp2.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP2").Value = tb2aProp2.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Flanges Thickness is INVALID"
            If Val(tb2aProp3.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP3").Value = tb2aProp3.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Web Thickness is INVALID"
            If Val(tb2aProp4.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP4").Value = tb2aProp4.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Ag is INVALID"
            If Val(tb2aProp5.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP5").Value = tb2aProp5.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Ix is INVALID"
            If Val(tb2aProp6.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ' The sheet gets a scaled number rather than the raw text. For example, 2.5 typed for
            ' Ix is stored as 2500000, and the same 2.5 for Cw below becomes 2500000000 and for J
            ' becomes 2500.
            ws.Range("P2aP6").Value = Val(tb2aProp6.Text) * 1000000
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Iy is INVALID"
            If Val(tb2aProp7.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP7").Value = Val(tb2aProp7.Text) * 1000000
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Cw is INVALID"
            If Val(tb2aProp9.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP9").Value = Val(tb2aProp9.Text) * 1000000000.0#
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "J is INVALID"
            If Val(tb2aProp10.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aP10").Value = Val(tb2aProp10.Text) * 1000.0#
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Section Modulus is INVALID"
            If Val(tb2cProp1.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2cP1").Value = tb2cProp1.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Plastic Section Modulus is INVALID"
            If Val(tb2cProp3.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2cP3").Value = tb2cProp3.Text

            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Mmax, max. abs. factored moment Must Be >= 0"
            ' Only a negative value fails this check, so zero or non-numeric text passes, because
            ' Val gives 0 for it.
            If Val(tb2Prop2.Text) < 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aN1").Value = tb2Prop2.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Ma factored moment at one-quarter point Must Be a Number"
            ' IsNumeric rejects blank and non-numeric text but accepts negative values, so Ma, Mb
            ' and Mc can carry a sign, unlike Mmax.
            If IsNumeric(tb2Prop3.Text) = False Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aN2").Value = tb2Prop3.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Mb factored moment at mid point Must Be a Number"
            If IsNumeric(tb2Prop4.Text) = False Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aN3").Value = tb2Prop4.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Mc factored moment at three-quarters point Must Be a Number"
            If IsNumeric(tb2Prop5.Text) = False Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2aN3").Offset(1, 0).Value = tb2Prop5.Text
            '<<<WS1>>>
            '<<<WS1>>>
            wg = xlSteel.Worksheets("Mr STD")
            ' The class is read as text after the inputs above have been written. A class 4
            ' section is flagged in input mode only; the calculated mode has no such check.
            If wg.Range("SectionClass1").Text = "4" Then
                'Error Checking Section
                MsgString = "Use 'Calculate Girder Properties' option for class 4 sections"
                ErrStatus = SynchP2Error(MsgString)
            End If
            '<<<WS1>>>
        ElseIf obCalcGirder.Checked = True Then
            wg = xlSteel.Worksheets("Mr CUST")
            wg.Unprotect(Password:="SHEET_PASSWORD")
            ' As in the input branch, a blank name is defaulted on the form before it is copied to
            ' its sheet.
            If tb2bProp0.Text = "" Then tb2bProp0.Text = "Calculated Girder Section"
            wg.Range("SectionName2").Value = tb2bProp0.Text
            wg.Protect(Password:="SHEET_PASSWORD")

            ' Mirrors the clearing in the input branch: every typed-in property, modulus and
            ' moment cell is blanked, including the Mc cell under P2aN3.
            ws.Range("P2aP1").Value = ""            'SectionDimensions
            ws.Range("P2aP2").Value = ""
            ws.Range("P2aP3").Value = ""
            ws.Range("P2aP4").Value = ""
            ws.Range("P2aP5").Value = ""
            ws.Range("P2aP6").Value = ""
            ws.Range("P2aP7").Value = ""
            ws.Range("P2aP9").Value = ""
            ws.Range("P2aP10").Value = ""
            ws.Range("P2cP1").Value = ""
            ws.Range("P2cP3").Value = ""
            ws.Range("P2aN1").Value = ""            'GirderBracing
            ws.Range("P2aN2").Value = ""
            ws.Range("P2aN3").Value = ""            'Mb
            ws.Range("P2aN3").Offset(1, 0).Value = "" 'Mc

            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Web Height is INVALID"
            If Val(tb2bProp1.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bP1").Value = tb2bProp1.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Web Thickness is INVALID"
            If Val(tb2bProp2.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bP2").Value = tb2bProp2.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Top Flange Width is INVALID"
            If Val(tb2bProp3.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bP3").Value = tb2bProp3.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Top Flange Thickness is INVALID"
            If Val(tb2bProp4.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bP4").Value = tb2bProp4.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Bottom Flange Width is INVALID"
            If Val(tb2bProp5.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bP5").Value = tb2bProp5.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Bottom Flange Thickness is INVALID"
            If Val(tb2bProp6.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bP6").Value = tb2bProp6.Text

            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Mmax, max. abs. factored moments Must Be >= 0"
            If Val(tb2Prop2.Text) < 0 Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bN1").Value = tb2Prop2.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Ma, max.factored moment at one-quarter point Must Be a Number"
            If IsNumeric(tb2Prop3.Text) = False Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bN2").Value = tb2Prop3.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Mb, max.factored moment at mid point Must Be a Number"
            If IsNumeric(tb2Prop4.Text) = False Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bN3").Value = tb2Prop4.Text
            '<<<WS1>>>
            'Error Checking Section
            MsgString = "Mc, max.factored moment at three-quarters point Must Be a Number"
            If IsNumeric(tb2Prop5.Text) = False Then ErrStatus = SynchP2Error(MsgString)
            ws.Range("P2bN3").Offset(1, 0).Value = tb2Prop5.Text
        Else
            ' With neither mode selected, the sheet is re-protected and the sub leaves before the
            ' span length or class handling runs.
            MsgBox("Select either Input or Calculate (Girder Properties)", vbOKOnly + vbExclamation, "BRIDGsteel")
            ws.Protect(Password:="SHEET_PASSWORD")
            Exit Sub
        End If
        '<<<WS1>>>
        '<<<WS1>>>
        '<<<WS1>>>
        'Error Checking Section
        MsgString = "Unsupported Length of Girder is INVALID"
        ' The unsupported length is checked and written in both modes, to the single cell P2P1.
        If Val(tb2Prop1.Text) <= 0 Then ErrStatus = SynchP2Error(MsgString)
        ws.Range("P2P1").Value = tb2Prop1.Text

        ' For class 1 or 2, Dialog3 asks for elastic or plastic analysis. A result of OK means
        ' the dialog was accepted.
        If ws.Range("SectionClass").Value <= 2 Then
            dlg = Dialog3.ShowDialog()
            If dlg = DialogResult.OK Then
                ' SectionClass is read after the dialog closes. "Plastic" keeps the sheet's class
                ' in the cell to the right and clears the flag cell below it. Otherwise class "3"
                ' and flag "1" are written. For example, a class 2 section with the elastic choice
                ' stores 3 and 1.
                If SectionClass = "Plastic" Then
                    ws.Range("SectionClass").Offset(0, 1).Value = ws.Range("SectionClass").Value
                    ' If the dialog is not accepted, neither cell is written and their previous
                    ' values remain.
                    ws.Range("SectionClass").Offset(1, 1).Value = ""
                Else
                    ws.Range("SectionClass").Offset(0, 1).Value = "3"
                    ws.Range("SectionClass").Offset(1, 1).Value = "1"
                End If
            End If
        Else
            ' Above class 2, the dialog is shown only when the positive design option is checked.
            ' It is preset from the stored flag, so a flag of 1 reopens it on elastic.
            If ws.Range("SectionClass").Value > 2 And obDesignPos.Checked = True Then
                If ws.Range("SectionClass").Offset(1, 1).Value = 1 Then
                    Dialog3.rbElastic.Checked = True
                Else
                    Dialog3.rbPlastic.Checked = True
                End If
                dlg = Dialog3.ShowDialog()
                If dlg = DialogResult.OK Then
                    If SectionClass = "Plastic" Then
                        ws.Range("SectionClass").Offset(0, 1).Value = ws.Range("SectionClass").Value
                        ws.Range("SectionClass").Offset(1, 1).Value = ""
                    Else
                        ' For these higher classes the elastic choice keeps the sheet's own class
                        ' and only sets the flag to "1".
                        ws.Range("SectionClass").Offset(0, 1).Value = ws.Range("SectionClass").Value
                        ws.Range("SectionClass").Offset(1, 1).Value = "1"
                    End If
                End If
            Else
                ' Without the positive design option, the class is copied across and the flag cell
                ' is left as it was.
                ws.Range("SectionClass").Offset(0, 1).Value = ws.Range("SectionClass").Value
            End If
        End If

        ' The sheet is re-protected before ShowHideSheets runs, on both the success and failure
        ' paths.
        ws.Protect(Password:="SHEET_PASSWORD")
        ShowHideSheets()
        ' On a validation failure the status label shows the failed check's message and the tab
        ' stays. Otherwise the sync button is disabled and tab index 4 is selected.
        If ErrStatus Then
            lbP2Status.Text = SynchErrorMessage
        Else
            cmdSyncP2.Enabled = False
            lbP2Status.Text = ""
            SSTab1.SelectTab(4)
        End If
        ' Focus returns to the tab control whether or not a check failed.
        SSTab1.Focus()
        Exit Sub

ErrHandler:
        ' The handler shows a message and the sub then ends without resuming.
        Select Case Err.Number
            Case -2147417848 '-  Method 'Run' of object '_Application' failed
                MsgBox("Model Speadsheet NOT Found")
            Case 13 '-              Type Mismatch
                ' MsgString holds the message of the most recently started check, so a type
                ' mismatch is reported against the field being handled when it happened.
                MsgBox(MsgString, vbOKOnly + vbExclamation, "BRIDGsteel")
            Case Else
                ' For any other error the number and description are shown, and End then stops the
                ' whole application, not just this handler.
                ErrMsg = "Error Number (cmdSyncP2) " & Err.Number & " " & Err.Description
                ErrMsg = ErrMsg & vbCr & "BRIDGsteel will now End"
                MsgBox(ErrMsg, vbOKOnly + vbExclamation, "BRIDGsteel")
                End
        End Select
    End Sub
#End Region
End Class
