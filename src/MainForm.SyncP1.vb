' Checks the material property entries on the property tab and copies them into named cells of the
' WS1 sheet in the xlSteel workbook. The click handler unprotects the sheet, then checks each text
' box and writes it to its named range. After that it protects the sheet again and refreshes the
' tab display. Each failed check goes through SynchP1Error, which sets the shared
' SynchErrorMessage field and flags the batch as failed.
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows EM as a warning, keeps it in SynchErrorMessage and returns True so the caller can
    ''' record a failure.
    ''' </summary>
    Function SynchInputError(ByVal EM As String) As Boolean
        MsgBox(EM, vbExclamation, "BRIDGsteel")
        SynchErrorMessage = EM
        Return True
    End Function

    Private Sub cmdSyncP1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSyncP1.Click
        ' Any runtime error jumps to ErrHandler, where EM still holds the message of the property
        ' being handled.
        On Error GoTo ErrHandler
        ws = xlSteel.Worksheets("WS1")
        ws.Unprotect(Password:="SHEET_PASSWORD")
        ' ERP1 starts False and turns True only when some check fails. Nothing resets it during
        ' the click.
        Dim ERP1 As Boolean
        Dim EM As String 'Input Status message
        'Checking and Transferring Property Compiled from property tab to TLSteel WS!
        '1 steel Resistance Factor
        EM = "Steel Resistance Factor is INVALID"
        ' Val reads only the leading number, so "" or "abc" gives 0 and fails, "0.9" passes, and
        ' "12abc" passes as 12. The next line writes the text whether or not the check failed.
        If Val(tbProp1.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("Prop1").Value = tbProp1.Text
        '2 Concrete Resistance Factor
        EM = "Concrete Resistance Factor is INVALID"
        If Val(tbProp2.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("Prop2").Value = tbProp2.Text
        '3 rebar Resistance Factor
        EM = "Rebar Resistance Factor is INVALID"
        If Val(tbProp3.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("Prop3").Value = tbProp3.Text
        '4 Stud Resistance Factor
        EM = "Shear Stud Resistance Factor is INVALID"
        If Val(tbProp4.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("Prop4").Value = tbProp4.Text
        '5 SpanModE, Young's modulus for steel elements
        EM = "Young's Modulus of Steel Girder is INVALID"
        If Val(tbProp5.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("SpanE").Value = tbProp5.Text
        '6 shear modulus
        EM = "Shear Modulus of Steel Girder is INVALID"
        If Val(tbProp6.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("Prop6").Value = tbProp6.Text
        '7 steel yield strength
        EM = "Yield Strength of Steel is INVALID"
        If Val(tbProp7.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("Prop7").Value = tbProp7.Text
        '8 Deck modulus
        EM = "Young's Modulus of Concrete Deck is INVALID"
        If Val(tbProp8.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("YMS").Value = tbProp8.Text
        '9 concrete strength
        EM = "Deck Concrete Strength is INVALID"
        If Val(tbProp9.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("ClassCD").Value = tbProp9.Text
        EM = "Deck Concrete Density is INVALID"
        If Val(tbProp9b.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ' Density goes into the cell directly below ClassCD, not into a range of its own.
        ws.Range("ClassCD").Offset(1, 0).Value = tbProp9b.Text
        '10 rebar yield strength
        EM = "Yield Strength of Deck Rebar is INVALID"
        If Val(tbProp10.Text) <= 0 Then ERP1 = SynchP1Error(EM)
        ws.Range("Prop10").Value = tbProp10.Text

        ws.Protect(Password:="SHEET_PASSWORD")
        ShowHideP1()
        'Update Label 
        If ERP1 Then
            lbP1Status.Text = SynchErrorMessage
        Else
            cmdSyncP1.Enabled = False
            lbP1Status.Text = ""
            ' Index 3 is the fourth tab, opened only when every check passed.
            SSTab1.SelectTab(3)
        End If
        SSTab1.Focus()

        Exit Sub

ErrHandler:
        Select Case Err.Number
            Case 1004
                MsgBox("Model Speadsheet NOT Found")
                Exit Sub
            ' Shows EM, the message for the property in progress, and then leaves the sub.
            Case 13   'type mismatch
                MsgBox(EM, vbExclamation, "BRIDGsteel")
            Case Else
                Dim ErrMsg As String
                ErrMsg = "Error Number (cmdSyncP1) " & Err.Number & " " & Err.Description
                ErrMsg = ErrMsg & vbCr & "BRIDGsteel will now End"
                ' The End statement after this message stops the whole application.
                MsgBox(ErrMsg, vbExclamation, "BRIDGsteel")
                End
        End Select
    End Sub 'cmdSyncP1

    ''' <summary>
    ''' Works like SynchInputError: it warns, stores EM in SynchErrorMessage and returns True.
    ''' </summary>
    Function SynchP1Error(ByVal EM As String) As Boolean
        MsgBox(EM, vbExclamation, "BRIDGsteel")
        SynchErrorMessage = EM
        Return True
    End Function

End Class
