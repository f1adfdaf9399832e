Imports Ionic.Zip
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Extracts the example archive from SteelPath into SteelPath itself, replacing same-named
    ''' files without asking. For a ModelVersion of "2.1", the archive read is SteelPath &amp;
    ''' "/BRIDGsteel Example v2.1.zip".
    ''' </summary>
    Private Sub cmdUnzip_Click(sender As Object, e As EventArgs) Handles cmdUnzip.Click
        Try
            Using Zip As ZipFile = ZipFile.Read(SteelPath & "/BRIDGsteel Example v" & ModelVersion & ".zip")
                Zip.ExtractAll(SteelPath, ExtractExistingFileAction.OverwriteSilently)
            End Using
        Catch ex As Exception
            ' Any failure to open or extract shows the exception text. It then returns before the
            ' success message, so the button stays visible for another attempt.
            MsgBox("Unable to Unzip BRIDGsteel Example v" & ModelVersion & ".zip" & vbCr & ex.Message, vbExclamation, "BRIDGsteel")
            Exit Sub
        End Try
        MsgBox("BRIDGsteel Example v" & ModelVersion & " Unzipped to" & vbCr & SteelPath, vbInformation, "BRIDGsteel")
        ' The button is hidden only after a successful extraction.
        cmdUnzip.Visible = False
    End Sub

    Private Sub cmdGetLicense_Click(sender As Object, e As EventArgs) Handles cmdGetLicense.Click
        ' The message shows SerialNum as the Computer ID and asks the user to quote it.
        Dim Msg As String = "Computer ID: " & SerialNum
        Msg = Msg & vbCr & "To obtain a License, call Northwind Structural Co. support (555-010-0199)"
        Msg = Msg & vbCr & "and quote the Computer ID above"
        MsgBox(Msg, vbInformation, "BRIDGsteel")
    End Sub

    Private Sub cmdTutorial_Click(sender As Object, e As EventArgs) Handles cmdTutorial.Click
        GetExampleFile()
    End Sub

    ''' <summary>
    ''' The Loads 1 dead load boxes serve the load cases (ob1La); the Loads 2 and 3 boxes, which the
    ''' sync code reads only then, serve the load combinations (ob1Lb).
    ''' </summary>
    Private Sub ob1L_CheckedChanged(sender As Object, e As EventArgs) Handles ob1La.CheckedChanged, ob1Lb.CheckedChanged
        ' Each pair of groups is enabled only while its own option is checked.
        gbDL.Enabled = ob1La.Checked
        gbSIDL.Enabled = ob1La.Checked
        gbLC.Enabled = ob1Lb.Checked
        gbLC2.Enabled = ob1Lb.Checked
        ' During LoadSteelData, SteelStatus is still "Loading" when ob1La or ob1Lb is set. Those
        ' changes only toggle the groups and skip ShowHideSheets.
        If SteelStatus = "Loaded" Then ShowHideSheets()
    End Sub

    ''' <summary>
    ''' Click is handled as well as CheckedChanged. This reapplies the enabled states even when
    ''' clicking an already-checked option raises no change.
    ''' </summary>
    Private Sub obGirder_CheckedChanged(sender As Object, e As EventArgs) Handles obInputGirder.CheckedChanged, obCalcGirder.CheckedChanged, obInputGirder.Click, obCalcGirder.Click
        ' LoadSteelData clears both options before checking one. If the sheet selects neither,
        ' both field sets stay disabled.
        For Each ctl As Control In New Control() {comboSS, tb2aProp1, tb2aProp2, tb2aProp3, tb2aProp4, tb2aProp5, tb2aProp6, tb2aProp7, tb2aProp9, tb2aProp10, tb2cProp1, tb2cProp3}
            ctl.Enabled = obInputGirder.Checked
        Next
        For Each ctl As Control In New Control() {tb2bProp0, tb2bProp1, tb2bProp2, tb2bProp3, tb2bProp4, tb2bProp5, tb2bProp6}
            ctl.Enabled = obCalcGirder.Checked
        Next
    End Sub

    Private Sub cbD1a_CheckedChanged(sender As Object, e As EventArgs) Handles cbD1a.CheckedChanged
        ' These are the six fields that LoadSteelData fills from "ULS-P 3&4" when IncludeCT is
        ' "1".
        For Each ctl As Control In New Control() {tb1D1a, tb1D1b, tb1D2a, tb1D2b, tb1D5, tb1D6}
            ctl.Enabled = cbD1a.Checked
        Next
    End Sub

    ''' <summary>
    ''' Unticked means the default ADTT of 4000.
    ''' </summary>
    Private Sub cbD1b_CheckedChanged(sender As Object, e As EventArgs) Handles cbD1b.CheckedChanged
        tb1D7.Enabled = cbD1b.Checked
        ' After this reset, tb1D7_LostFocus sees 4000 as the default and leaves cbD1b unticked.
        If Not cbD1b.Checked Then tb1D7.Text = "4000"
    End Sub

    Private Sub tb1D7_LostFocus(sender As Object, e As EventArgs) Handles tb1D7.LostFocus
        ' Val reads only a leading number. A blank or "abc" gives 0 and is reported, "3000" ticks
        ' cbD1b, and "4000" changes nothing.
        If Val(tb1D7.Text) <= 0 Then
            SynchD1Error("ADTT is INVALID")
        ElseIf Val(tb1D7.Text) <> 4000 Then
            cbD1b.Checked = True
        End If
    End Sub

    Private Sub tb1D8_LostFocus(sender As Object, e As EventArgs) Handles tb1D8.LostFocus
        ' Zero, negative and non-numeric year counts are all reported through SynchD1Error.
        If Val(tb1D8.Text) <= 0 Then SynchD1Error("y (years) is INVALID")
    End Sub

    Private Sub cbProvideS_CheckedChanged(sender As Object, e As EventArgs) Handles cbProvideS.CheckedChanged
        tbSpacingS.Visible = cbProvideS.Checked
    End Sub

    Private Sub cmdImport_Click(sender As Object, e As EventArgs) Handles cmdImport.Click
        ' Each ticked box copies the value that LoadSteelData read from the DEFINE sheet for the
        ' current span. Unticked boxes keep their text.
        If cbProp5.Checked Then tbProp5.Text = SpanE
        If cbProp8.Checked Then tbProp8.Text = YMS
        If cbProp9.Checked Then tbProp9.Text = ClassCD
        If cbProp9b.Checked Then tbProp9b.Text = Density
        ShowHideP1()
    End Sub

    ''' <summary>
    ''' The interior width is the girder spacing; the exterior width is half of it plus the deck
    ''' overhang. A blank or non-numeric answer changes nothing.
    ''' </summary>
    Private Sub cmdCalcWidth_Click(sender As Object, e As EventArgs) Handles cmdCalcWidth.Click
        Dim Spacing As String = InputBox("Girder Spacing", "BRIDGsteel")
        ' Cancel returns an empty string, which IsNumeric rejects, so nothing is changed.
        If Not IsNumeric(Spacing) Then Exit Sub
        Dim Overhang As String = InputBox("Deck Overhang (beyond the exterior girder)", "BRIDGsteel")
        If Not IsNumeric(Overhang) Then Exit Sub
        tb3Prop1.Text = CDbl(Spacing)
        ' A spacing of 2.4 and an overhang of 1 give 2.4 for the interior width and 2.4 / 2 + 1 =
        ' 2.2 for the exterior width.
        tb3Prop2.Text = CDbl(Spacing) / 2 + CDbl(Overhang)
    End Sub

    ''' <summary>
    ''' Ix is entered in 10^6 units, as cmdSyncP2 scales it.
    ''' </summary>
    Private Sub cmdCopyEI_Click(sender As Object, e As EventArgs) Handles cmdCopyEI.Click
        If Val(tb2aProp6.Text) <= 0 Then
            MsgBox("Ix is INVALID", vbExclamation, "BRIDGsteel")
            Exit Sub
        End If
        ' With tbProp5 at 200000 and Ix at 2.5, EI is 200000 × 2.5 × 1,000,000 = 5E+11. A blank
        ' tbProp5 gives 0.
        Dim EI As Double = Val(tbProp5.Text) * Val(tb2aProp6.Text) * 1000000
        Clipboard.SetText(CStr(EI))
        MsgBox("EI = " & CStr(EI) & " Copied to Clipboard", vbInformation, "BRIDGsteel")
    End Sub

    ''' <summary>
    ''' Prints each ticked sheet in number order: the Titles sheet through PrintTitle, every other
    ''' sheet, named by its checkbox, through PrintTable over its used range.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' The title uses the frame-model span and location, and the sheets come from xlSteel, so
        ' both models are required.
        If FileStatus <> "Loaded" Or SteelStatus <> "Loaded" Then
            MsgBox("BRIDGframe and BRIDGsteel Models Must Be Loaded Before Printing", vbExclamation, "BRIDGsteel")
            Exit Sub
        End If
        ' The controls cbPrint0 to cbPrint26 are looked up by name in gbPrint. Box 0 is the title
        ' page, and every other box's Text must match a worksheet name.
        For Nmbr As Integer = 0 To 26
            Dim cbPrint As CheckBox = gbPrint.Controls("cbPrint" & Nmbr)
            If cbPrint.Checked And Nmbr = 0 Then
                PrintTitle("Span " & coSpan.Text & ", x/L Location " & coLocation.Text, lbSteelFilename.Text, tbProject0.Text)
            ElseIf cbPrint.Checked Then
                Dim Sheet As Excel.Worksheet = xlSteel.Worksheets(cbPrint.Text)
                Sheet.Activate()
                Dim Used As Excel.Range = Sheet.UsedRange
                ' The range starts at A1 and uses the used range's counts. For 8 used columns and
                ' 40 used rows, it passes 8 and 40.
                PrintTable(tbProject0.Text, "A1", Used.Columns.Count, 0, Used.Rows.Count, "", "", cbPrint.Text)
            End If
        Next
    End Sub

    Private Sub cmdSelectAll_Click(sender As Object, e As EventArgs) Handles cmdSelectAll.Click
        For Each ctl As Control In gbPrint.Controls
            ' Disabled boxes are skipped, so their sheets stay out of a Select All print.
            If TypeOf ctl Is CheckBox And ctl.Enabled Then CType(ctl, CheckBox).Checked = True
        Next
    End Sub

    Private Sub cmdSelectNone_Click(sender As Object, e As EventArgs) Handles cmdSelectNone.Click
        For Each ctl As Control In gbPrint.Controls
            ' Every checkbox is cleared, including disabled ones.
            If TypeOf ctl Is CheckBox Then CType(ctl, CheckBox).Checked = False
        Next
    End Sub

End Class
