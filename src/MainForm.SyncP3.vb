' Validates the deck-property inputs on one tab of the form and copies them into named ranges of
' the WS1 and SLS-N worksheets of the open workbook. The click handler unprotects both sheets,
' checks each text box, writes each value, and then protects the sheets again. A failed check goes
' through SynchP3Error, which shows the message and records it in the shared SynchErrorMessage
' field. The status label then shows the last recorded message; if every check passed, the handler
' shows a reminder, disables the button and moves to another tab. xlSteel must already refer to an
' open workbook.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the message, stores it in SynchErrorMessage and always returns True, so a caller can
    ''' assign the result to a failure flag.
    ''' </summary>
    Function SynchP2Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "BRIDGsteel")
        SynchErrorMessage = EM
        Return True
    End Function


    ''' <summary>
    ''' Reads the named range on whichever sheet ws currently refers to, so ws must be assigned
    ''' first. It returns True only when the displayed text is nonzero and the user clicks OK. A
    ''' cell showing "2.5" prompts the user, while blank, zero or non-numeric text makes Val return
    ''' 0 and returns False without a prompt.
    ''' </summary>
    Function D1Error(ByVal RName As String, ByVal WName As String) As Boolean

        If Not (Val(ws.Range(RName).Text) = 0) Then
            Dim EM As String = "ERROR on " & WName &
                               " Worksheet"
            EM = EM & vbCr & "Click OK to Fix, Click Cancel to Continue"
            Dim V As Short = MsgBox(EM, MsgBoxStyle.OkCancel, "BRIDGsteel")
            ' True means the user chose OK to fix the error, and False means continue.
            If V = vbOK Then
                Return True
            Else
                Return False
            End If

        End If

        Return False

    End Function


    Private Sub cmdSyncP3_Click(sender As System.Object, e As System.EventArgs) Handles cmdSyncP3.Click

        Dim EMSuperDL As String
        Dim EM As String = Nothing
        Dim EMOps As Boolean = False

        ' Any runtime error jumps to ErrorHandler, where EM still holds the message of the check
        ' that was running.
        On Error GoTo ErrorHandler

        ' ws and wslsn are class-level fields, so this assignment also sets the sheet that D1Error
        ' reads.
        ws = xlSteel.Worksheets("WS1")
        ws.Unprotect(Password:="SHEET_PASSWORD")

        wslsn = xlSteel.Worksheets("SLS-N")
        wslsn.Unprotect(Password:="SHEET_PASSWORD")


        EM = "Effective Deck Width B Interior is INVALID"

        ' Val("abc") is 0, so non-numeric text fails this check. The value is still written to the
        ' sheet on the next line whether or not the check passes.
        If Val(tb3Prop1.Text) <= 0 Then
            ' EMOps is only ever set to True, so one failure lasts for the whole click.
            ' SynchErrorMessage ends up holding the message of the last failing check.
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3P1pos").Value = tb3Prop1.Text

        EM = "Effective Deck Width B Enterior is INVALID"
        If Val(tb3Prop2.Text) <= 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3P2pos").Value = tb3Prop2.Text

        EM = "Height of Haunch is Invalid"
        If Val(tb3Prop3.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ' The entered value is divided by 10 before it is stored, so an entry of 50 is written as
        ' 5.
        ws.Range("P2cP2").Value = Val(tb3Prop3.Text) / 10

        EM = "Deck Top Avg. Area/Bar Exterior is INVALID"
        ' IsNumeric rejects text such as "12abc", which Val alone would read as 12.
        If Not IsNumeric(tb3PropE1.Text) Or Val(tb3PropE1.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3E1").Value = tb3PropE1.Text

        EM = "Deck Top Rebar Spacing Exterior is INVALID"
        If Not IsNumeric(tb3PropE2.Text) Or Val(tb3PropE2.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3E2").Value = tb3PropE2.Text

        EM = "Deck Top to Rebar Centers Exterior is INVALID"
        If Not IsNumeric(tb3PropE3.Text) Or Val(tb3PropE3.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3E3").Value = tb3PropE3.Text

        EM = "Deck Bottom Avg. Area/Bar Exterior is INVALID"
        If Not IsNumeric(tb3PropE4.Text) Or Val(tb3PropE4.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3E4").Value = tb3PropE4.Text

        EM = "Deck Bottom Rebar Spacing Exterior is INVALID"
        If Not IsNumeric(tb3PropE5.Text) Or Val(tb3PropE5.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3E5").Value = tb3PropE5.Text

        EM = "Deck Bottom to Rebar Centers Exterior is INVALID"
        If Not IsNumeric(tb3PropE6.Text) Or Val(tb3PropE6.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3E6").Value = tb3PropE6.Text

        EM = "Deck Top Avg. Area/Bar Interior is INVALID"
        If Not IsNumeric(tb3PropI1.Text) Or Val(tb3PropI1.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3I1").Value = tb3PropI1.Text

        EM = "Deck Top Rebar Spacing Interior is INVALID"
        If Not IsNumeric(tb3PropI2.Text) Or Val(tb3PropI2.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3I2").Value = tb3PropI2.Text

        EM = "Deck Top to Rebar Centers Interior is INVALID"
        If Not IsNumeric(tb3PropI3.Text) Or Val(tb3PropI3.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3I3").Value = tb3PropI3.Text

        EM = "Deck Bottom Avg. Area/Bar Interior is INVALID"
        If Not IsNumeric(tb3PropI4.Text) Or Val(tb3PropI4.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3I4").Value = tb3PropI4.Text

        EM = "Deck Bottom Rebar Spacing Interior is INVALID"
        If Not IsNumeric(tb3PropI5.Text) Or Val(tb3PropI5.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3I5").Value = tb3PropI5.Text

        EM = "Deck Bottom to Rebar Centers Interior is INVALID"
        If Not IsNumeric(tb3PropI6.Text) Or Val(tb3PropI6.Text) < 0 Then
            EMOps = SynchP3Error(EM)
        End If
        ws.Range("P3I6").Value = tb3PropI6.Text

        ws.Range("P3Rebar").Value = tbRebar.Text

        ' A checked box is stored as 1 and an unchecked box as an empty cell.
        If cbEpoxy.Checked Then
            ws.Range("P3Epoxy").Value = 1
        Else
            ws.Range("P3Epoxy").Value = ""
        End If

        ' If neither option is checked, ExpCat keeps whatever value it already had.
        If obCategoryA.Checked = True Then
            wslsn.Range("ExpCat").Value = "A"

        End If
        If obCategoryAA.Checked = True Then
            wslsn.Range("ExpCat").Value = "AA"

        End If
        ws.Protect(Password:="SHEET_PASSWORD")
        wslsn.Protect(Password:="SHEET_PASSWORD")
        ' The button stays enabled after a failure, so the user can correct the inputs and sync
        ' again.
        If EMOps Then
            lbP3Status.Text = SynchErrorMessage
        Else
            EMSuperDL = "Verify Superimposed Dead Load factors on Loads 1"
            EMSuperDL = EMSuperDL & vbCr & "are consistent with the Load Case"
            MsgBox(EMSuperDL, MsgBoxStyle.Exclamation, "BRIDGsteel")
            cmdSyncP3.Enabled = False
            lbP3Status.Text = ""
            ' SelectTab takes a zero-based index, so 5 selects the sixth tab.
            SSTab1.SelectTab(5)
        End If

        SSTab1.Focus()
        Exit Sub

ErrorHandler:

        ' Code 13 is a type mismatch, which is reported with the message of the check that was
        ' running. The code below it is handled as not finding the model spreadsheet.
        Select Case Err.Number

            Case -2147417848
                MsgBox("Model Speadsheet NOT Found")
                Exit Sub

            Case 13
                MsgBox(EM, MsgBoxStyle.Exclamation, "BRIDGsteel")
                Exit Sub

            Case Else
                ' Any other error is reported, and then End terminates the whole application.
                EMSuperDL = "Error Number (cmdSyncP3) " & Err.Number & " " & Err.Description
                EMSuperDL = EMSuperDL & vbCr & "BRIDGsteel will now End"
                MsgBox(EMSuperDL, MsgBoxStyle.Exclamation, "BRIDGsteel")
                End

        End Select

    End Sub


    ''' <summary>
    ''' Works the same way as SynchP2Error; the handler above uses this function for every check.
    ''' </summary>
    Function SynchP3Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "BRIDGsteel")
        SynchErrorMessage = EM
        Return True
    End Function

  End Class
