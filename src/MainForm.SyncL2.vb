' Copies the load factors typed into the form, and one row of analysis results per load type, into
' protected sheets of the xlSteel workbook when cmdSyncL2 is clicked. The result rows are read
' from named ranges on xlBook's sheets through the form-level wf variable and written through ws
' or wss. Every read uses the same row offset, WSpLocation, which is worked out once from the span
' and location combo boxes. Each target sheet is unprotected, filled and protected again before
' the next one is opened. Field checks feed ErrAtAll through SynchL2Error, and that flag decides
' whether the button is disabled and the tab switched, or a status message is shown.
Imports Ionic.Zip
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once from top to bottom per click with no loop. A second click repeats every write from
    ''' the start, and each write replaces a cell's value rather than adding to it.
    ''' </summary>
    Private Sub cmdSyncL2_Click(sender As Object, e As EventArgs) Handles cmdSyncL2.Click
        'this writes data from L1 to L2
        Dim ErrDesc As String
        ' Holds the message for the field being checked. ErrHandler shows it for error 13, so it
        ' is set before each check; an error 13 raised before the first assignment shows an empty
        ' message.
        Dim errMsg As String = Nothing
        ' Changed only through SynchL2Error calls inside a failing If. A later field that passes
        ' its check does not reset it.
        Dim ErrAtAll As Boolean = False
        ' Declared Short, so a computed offset too large for 16 bits raises overflow (error 6),
        ' and the handler then ends the program.
        Dim WSpLocation As Short
        Const SheetPassword As String = "SHEET_PASSWORD"
        ' From here on, any error jumps to ErrHandler and skips every later write. Sheets already
        ' written keep their new values.
        On Error GoTo ErrHandler
        ' Row offset of the chosen span and location inside every result table: (span - 1 +
        ' location) blocks of DivSuper rows, plus span - 1. With span 2, location 3 and DivSuper
        ' 10, this is (1 + 3) * 10 + 2 - 1 = 41. Val reads leading digits and gives 0 for empty
        ' text, so span 1 with location 0 gives 0, the first row.
        WSpLocation = ((Val(coSpan.Text) - 1) + Val(coLocation.Text)) * DivSuper + Val(coSpan.Text) - 1
        ws = xlSteel.Worksheets("LIVE")
        ' The same constant unprotects and re-protects every sheet. An error between Unprotect and
        ' Protect leaves that sheet unprotected.
        ws.Unprotect(SheetPassword)
        errMsg = "Live SLS Factor is INVALID"
        ' Only a negative factor is flagged. Text that Val cannot read becomes 0 and passes, and
        ' the raw text is written to the cell whether or not the check fails.
        If Val(tb2L11.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("LiveLFactors").Value = tb2L11.Text
        errMsg = "Live ULS1 Factor is INVALID"
        If Val(tb2L12.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ' The four live factors form one block: the first sits at the named cell, and the other
        ' three sit four columns to the right in rows 0 to 2.
        ws.Range("LiveLFactors").Offset(0, 4).Value = tb2L12.Text
        errMsg = "Live ULS2 Factor is INVALID"
        If Val(tb2L13.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("LiveLFactors").Offset(1, 4).Value = tb2L13.Text
        errMsg = "Live ULS3 Factor is INVALID"
        If Val(tb2L14.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("LiveLFactors").Offset(2, 4).Value = tb2L14.Text
        ' The destination LIVE sheet is on xlSteel, while the values here are read from a sheet of
        ' the same name on xlBook.
        wf = xlBook.Worksheets("LIVE")
        ' Positive design reads result columns 2 and 5, and negative design reads columns 9 and
        ' 12. With neither option checked, the MaxMtruck cells keep their old values.
        If obDesignPos.Checked Then
            ws.Range("MaxMtruck").Value = wf.Range("MaxLSuper").Offset(WSpLocation, 2).Value
            ws.Range("MaxMtruck").Offset(1, 0).Value = wf.Range("MaxLSuper").Offset(WSpLocation, 5).Value
        ElseIf obDesignNeg.Checked Then
            ws.Range("MaxMtruck").Value = wf.Range("MaxLSuper").Offset(WSpLocation, 9).Value
            ws.Range("MaxMtruck").Offset(1, 0).Value = wf.Range("MaxLSuper").Offset(WSpLocation, 12).Value
        End If
        wf = xlBook.Worksheets("LIVE2")
        ' Source columns 2, 5, 9 and 12 go to MaxMtruck2 rows 0, 2, 1 and 3, so the rows are not
        ' filled in the order the columns are read.
        ws.Range("MaxMtruck2").Value = wf.Range("MaxL2Super").Offset(WSpLocation, 2).Value
        ws.Range("MaxMtruck2").Offset(2, 0).Value = wf.Range("MaxL2Super").Offset(WSpLocation, 5).Value
        ws.Range("MaxMtruck2").Offset(1, 0).Value = wf.Range("MaxL2Super").Offset(WSpLocation, 9).Value
        ws.Range("MaxMtruck2").Offset(3, 0).Value = wf.Range("MaxL2Super").Offset(WSpLocation, 12).Value
        ' LIVE is protected again here, so each later block must unprotect its own sheet before
        ' writing.
        ws.Protect(SheetPassword)
        'brakeforce
        wf = xlBook.Worksheets("BRAKE")
        ' Brake results land on WS1 rather than on a sheet of their own. Result columns 2, 3 and 4
        ' go eight rows apart under BPos for positive and under BNeg for negative.
        wss = xlSteel.Worksheets("WS1")
        wss.Unprotect(SheetPassword)
        wss.Range("BPos").Value = wf.Range("BPSuper").Offset(WSpLocation, 2).Value
        wss.Range("BPos").Offset(8, 0).Value = wf.Range("BPSuper").Offset(WSpLocation, 3).Value
        wss.Range("BPos").Offset(16, 0).Value = wf.Range("BPSuper").Offset(WSpLocation, 4).Value
        wss.Range("BNeg").Value = wf.Range("BNSuper").Offset(WSpLocation, 2).Value
        wss.Range("BNeg").Offset(8, 0).Value = wf.Range("BNSuper").Offset(WSpLocation, 3).Value
        wss.Range("BNeg").Offset(16, 0).Value = wf.Range("BNSuper").Offset(WSpLocation, 4).Value
        wss.Protect(SheetPassword)
        'pedestrian
        wf = xlBook.Worksheets("PED")
        ' WS1 is fetched and unprotected again because the brake block protected it at its end.
        wss = xlSteel.Worksheets("WS1")
        wss.Unprotect(SheetPassword)
        wss.Range("PedPM").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 2).Value
        ' Of the two candidate columns, 3 and 4, the value with the larger magnitude is kept along
        ' with its sign. With -30 and 25, 25 is not larger in magnitude than 30, so -30 is
        ' written. A tie keeps column 3.
        Dim PM As Double = wf.Range("MaxPSuper").Offset(WSpLocation, 3).Value
        Dim PMtemp As Double = wf.Range("MaxPSuper").Offset(WSpLocation, 4).Value
        If Math.Abs(PMtemp) > Math.Abs(PM) Then PM = PMtemp
        wss.Range("PedPMcS").Value = PM
        wss.Range("PedPMcA").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 5).Value
        wss.Range("PedNM").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 9).Value
        ' The same magnitude rule applies to the negative pair, columns 10 and 11, reusing PM and
        ' PMtemp.
        PM = wf.Range("MaxPSuper").Offset(WSpLocation, 10).Value
        PMtemp = wf.Range("MaxPSuper").Offset(WSpLocation, 11).Value
        If Math.Abs(PMtemp) > Math.Abs(PM) Then PM = PMtemp
        wss.Range("PedNMcS").Value = PM
        wss.Range("PedNMcA").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 12).Value
        ' Columns 6 to 8 and 13 to 15 are copied straight across, with no magnitude comparison.
        wss.Range("PedPS").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 6).Value
        wss.Range("PedPScM").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 7).Value
        wss.Range("PedPScA").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 8).Value
        wss.Range("PedNS").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 13).Value
        wss.Range("PedNScM").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 14).Value
        wss.Range("PedNScA").Value = wf.Range("MaxPSuper").Offset(WSpLocation, 15).Value
        wss.Protect(SheetPassword)
        ' K
        ws = xlSteel.Worksheets("K")
        ws.Unprotect(SheetPassword)
        ' The first K factor goes to KLFactors itself, and the next three go four columns right in
        ' rows 0 to 2, the same layout as the live factors.
        errMsg = "'K' SLS Factor is INVALID"
        If Val(tb2L21.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("KLFactors").Value = tb2L21.Text
        errMsg = "'K' ULS2 Factor is INVALID"
        If Val(tb2L23.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("KLFactors").Offset(0, 4).Value = tb2L23.Text
        errMsg = "'K' ULS3 Factor is INVALID"
        If Val(tb2L24.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("KLFactors").Offset(1, 4).Value = tb2L24.Text
        errMsg = "'K' ULS4 Factor is INVALID"
        If Val(tb2L25.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("KLFactors").Offset(2, 4).Value = tb2L25.Text
        wf = xlBook.Worksheets("TEMPE&C")
        ' Temperature, thermal gradient, differential temperature and shrinkage results all land
        ' on K, with result columns 2, 3 and 4 placed at rows 0, 10 and 20 under their own named
        ' cell.
        ws.Range("ThExp").Value = wf.Range("TECmaxSuper").Offset(WSpLocation, 2).Value
        ws.Range("ThExp").Offset(10, 0).Value = wf.Range("TECmaxSuper").Offset(WSpLocation, 3).Value
        ws.Range("ThExp").Offset(20, 0).Value = wf.Range("TECmaxSuper").Offset(WSpLocation, 4).Value
        ws.Range("ThCont").Value = wf.Range("TECminSuper").Offset(WSpLocation, 2).Value
        ws.Range("ThCont").Offset(10, 0).Value = wf.Range("TECminSuper").Offset(WSpLocation, 3).Value
        ws.Range("ThCont").Offset(20, 0).Value = wf.Range("TECminSuper").Offset(WSpLocation, 4).Value
        wf = xlBook.Worksheets("THERMAL")
        ws.Range("ThGsummer").Value = wf.Range("THERsumSuper").Offset(WSpLocation, 2).Value
        ws.Range("ThGsummer").Offset(10, 0).Value = wf.Range("THERsumSuper").Offset(WSpLocation, 3).Value
        ws.Range("ThGsummer").Offset(20, 0).Value = wf.Range("THERsumSuper").Offset(WSpLocation, 4).Value
        ws.Range("ThGwinterP").Value = wf.Range("THERwipSuper").Offset(WSpLocation, 2).Value
        ws.Range("ThGwinterP").Offset(10, 0).Value = wf.Range("THERwipSuper").Offset(WSpLocation, 3).Value
        ws.Range("ThGwinterP").Offset(20, 0).Value = wf.Range("THERwipSuper").Offset(WSpLocation, 4).Value
        wf = xlBook.Worksheets("DTEMP")
        ws.Range("DTExp").Value = wf.Range("DTmxSuper").Offset(WSpLocation, 2).Value
        ws.Range("DTExp").Offset(10, 0).Value = wf.Range("DTmxSuper").Offset(WSpLocation, 3).Value
        ws.Range("DTExp").Offset(20, 0).Value = wf.Range("DTmxSuper").Offset(WSpLocation, 4).Value
        ' Differential temperature and shrinkage also carry columns 5 and 6, which go one column
        ' to the right at rows 20 and 29.
        ws.Range("DTExp").Offset(20, 1).Value = wf.Range("DTmxSuper").Offset(WSpLocation, 5).Value
        ws.Range("DTExp").Offset(29, 1).Value = wf.Range("DTmxSuper").Offset(WSpLocation, 6).Value
        ws.Range("DTCont").Value = wf.Range("DTmnSuper").Offset(WSpLocation, 2).Value
        ws.Range("DTCont").Offset(10, 0).Value = wf.Range("DTmnSuper").Offset(WSpLocation, 3).Value
        ws.Range("DTCont").Offset(20, 0).Value = wf.Range("DTmnSuper").Offset(WSpLocation, 4).Value
        ws.Range("DTCont").Offset(20, 1).Value = wf.Range("DTmnSuper").Offset(WSpLocation, 5).Value
        ws.Range("DTCont").Offset(29, 1).Value = wf.Range("DTmnSuper").Offset(WSpLocation, 6).Value
        wf = xlBook.Worksheets("DSHR")
        ws.Range("DShrink").Value = wf.Range("DSSuper").Offset(WSpLocation, 2).Value
        ws.Range("DShrink").Offset(10, 0).Value = wf.Range("DSSuper").Offset(WSpLocation, 3).Value
        ws.Range("DShrink").Offset(20, 0).Value = wf.Range("DSSuper").Offset(WSpLocation, 4).Value
        ws.Range("DShrink").Offset(20, 1).Value = wf.Range("DSSuper").Offset(WSpLocation, 5).Value
        ws.Range("DShrink").Offset(29, 1).Value = wf.Range("DSSuper").Offset(WSpLocation, 6).Value
        ws.Protect(SheetPassword)
        'Wind
        ws = xlSteel.Worksheets("WIND")
        ws.Unprotect(SheetPassword)
        ' The two wind factors sit one row apart in a single column, unlike the four-column factor
        ' layout used above.
        errMsg = "Wind ULS3 Factor is INVALID"
        If Val(tb2L34.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("WLFactors").Value = tb2L34.Text
        errMsg = "Wind ULS4 Factor is INVALID"
        If Val(tb2L35.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("WLFactors").Offset(1, 0).Value = tb2L35.Text
        wf = xlBook.Worksheets("WIND")
        ' Wind down and wind up results fill rows 0, 8 and 16 under their own named cells.
        ws.Range("WindDn").Value = wf.Range("WindSuper").Offset(WSpLocation, 2).Value
        ws.Range("WindDn").Offset(8, 0).Value = wf.Range("WindSuper").Offset(WSpLocation, 3).Value
        ws.Range("WindDn").Offset(16, 0).Value = wf.Range("WindSuper").Offset(WSpLocation, 4).Value
        ws.Range("WindUp").Value = wf.Range("WindUpSuper").Offset(WSpLocation, 2).Value
        ws.Range("WindUp").Offset(8, 0).Value = wf.Range("WindUpSuper").Offset(WSpLocation, 3).Value
        ws.Range("WindUp").Offset(16, 0).Value = wf.Range("WindUpSuper").Offset(WSpLocation, 4).Value
        ws.Protect(SheetPassword)
        'DSettlement
        ws = xlSteel.Worksheets("DSETT")
        ws.Unprotect(SheetPassword)
        errMsg = "Settlement SLS Factor is INVALID"
        ' Only one settlement factor is checked and written for this sheet.
        If Val(tb2L41.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("DSLFactor").Value = tb2L41.Text
        wf = xlBook.Worksheets("DSETT")
        ws.Range("DSettP").Value = wf.Range("DSetPSuper").Offset(WSpLocation, 2).Value
        ws.Range("DSettP").Offset(8, 0).Value = wf.Range("DSetPSuper").Offset(WSpLocation, 3).Value
        ws.Range("DSettP").Offset(16, 0).Value = wf.Range("DSetPSuper").Offset(WSpLocation, 4).Value
        ws.Range("DSettN").Value = wf.Range("DSetNSuper").Offset(WSpLocation, 2).Value
        ws.Range("DSettN").Offset(8, 0).Value = wf.Range("DSetNSuper").Offset(WSpLocation, 3).Value
        ws.Range("DSettN").Offset(16, 0).Value = wf.Range("DSetNSuper").Offset(WSpLocation, 4).Value
        ws.Protect(SheetPassword)
        'Soil
        ws = xlSteel.Worksheets("SOIL")
        ws.Unprotect(SheetPassword)
        errMsg = "Soil Max ULS Factor is INVALID"
        If Val(tb2L52.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ws.Range("SLFactors").Value = tb2L52.Text
        errMsg = "Soil Min ULS Factor is INVALID"
        If Val(tb2L53.Text) < 0 Then ErrAtAll = SynchL2Error(errMsg)
        ' The minimum soil factor goes three rows below the maximum one.
        ws.Range("SLFactors").Offset(3, 0).Value = tb2L53.Text
        wf = xlBook.Worksheets("SOIL")
        ' The three soil tables (maximum, minimum and no-temperature) each fill rows 0, 8 and 16
        ' under their own named cell.
        ws.Range("SoilExp").Value = wf.Range("SOILmaxSuper").Offset(WSpLocation, 2).Value
        ws.Range("SoilExp").Offset(8, 0).Value = wf.Range("SOILmaxSuper").Offset(WSpLocation, 3).Value
        ws.Range("SoilExp").Offset(16, 0).Value = wf.Range("SOILmaxSuper").Offset(WSpLocation, 4).Value
        ws.Range("SoilCont").Value = wf.Range("SOILminSuper").Offset(WSpLocation, 2).Value
        ws.Range("SoilCont").Offset(8, 0).Value = wf.Range("SOILminSuper").Offset(WSpLocation, 3).Value
        ws.Range("SoilCont").Offset(16, 0).Value = wf.Range("SOILminSuper").Offset(WSpLocation, 4).Value
        ws.Range("SoilNoTemp").Value = wf.Range("SOILnotempSuper").Offset(WSpLocation, 2).Value
        ws.Range("SoilNoTemp").Offset(8, 0).Value = wf.Range("SOILnotempSuper").Offset(WSpLocation, 3).Value
        ws.Range("SoilNoTemp").Offset(16, 0).Value = wf.Range("SOILnotempSuper").Offset(WSpLocation, 4).Value
        ws.Protect(SheetPassword)
        'WS1
        ws = xlSteel.Worksheets("WS1")
        ws.Unprotect(SheetPassword)
        ' The flag is written as the text "1" or as an empty string, not as a Boolean.
        If cbL2.Checked Then
            ws.Range("IncludeSoil").Value = "1"
        Else
            ws.Range("IncludeSoil").Value = ""
        End If
        ws.Protect(SheetPassword)
        'DATA for Extra LS-P Locations and Forces
        If ob1Lb.Checked Then
            ' Everything from here through the FLS shear block runs only when ob1Lb is checked.
            ' Otherwise these extra sheets keep whatever values they already held.
            ws = xlSteel.Worksheets("SLS-P (2)")
            ws.Unprotect(SheetPassword)
            errMsg = "SLS Dead Loads Moment (Exterior) is INVALID"
            ' These fields are checked with IsNumeric, so negative numbers pass and non-numeric
            ' text is flagged, which is the reverse of the sign checks on the factors above.
            If Not IsNumeric(tb2L6a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirder").Value = tb2L6a.Text
            errMsg = "SLS SIDL Moment (Exterior) is INVALID"
            If Not IsNumeric(tb2L7a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirder").Offset(1, 0).Value = tb2L7a.Text
            errMsg = "SLS SIDL Axial (Exterior) is INVALID"
            If Not IsNumeric(tb2L8a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirder").Offset(1, 4).Value = tb2L8a.Text
            errMsg = "SLS Remaining Loads Moment (Exterior) is INVALID"
            If Not IsNumeric(tb2L9a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirder").Offset(2, 0).Value = tb2L9a.Text
            errMsg = "SLS Remaining Loads Axial (Exterior) is INVALID"
            If Not IsNumeric(tb2L10a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirder").Offset(2, 4).Value = tb2L10a.Text
            errMsg = "SLS Dead Loads Moment (Interior) is INVALID"
            If Not IsNumeric(tb2L6b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirder").Value = tb2L6b.Text
            errMsg = "SLS SIDL Moment (Interior) is INVALID"
            If Not IsNumeric(tb2L7b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirder").Offset(1, 0).Value = tb2L7b.Text
            errMsg = "SLS SIDL Axial (Interior) is INVALID"
            If Not IsNumeric(tb2L8b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirder").Offset(1, 4).Value = tb2L8b.Text
            errMsg = "SLS Remaining Loads Moment (Interior) is INVALID"
            If Not IsNumeric(tb2L9b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirder").Offset(2, 0).Value = tb2L9b.Text
            errMsg = "SLS Remaining Loads Axial (Interior) is INVALID"
            If Not IsNumeric(tb2L10b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirder").Offset(2, 4).Value = tb2L10b.Text
            ws.Protect(SheetPassword)

            ' SLS-P (2) was protected just above, so it is fetched and unprotected again for the
            ' location cells.
            ws = xlSteel.Worksheets("SLS-P (2)")
            ws.Unprotect(SheetPassword)
            errMsg = "SLS-P (2) Location (Exterior) is INVALID"
            ' A disabled location box skips its check, but its text is still written, so whatever
            ' it holds, even empty text, reaches the cell.
            If tb2L18a.Enabled And Not IsNumeric(tb2L18a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ' The target ranges for the two location cells are named after the text boxes
            ' themselves.
            ws.Range("_tb2L18a").Value = tb2L18a.Text
            errMsg = "SLS-P (2) Location (Interior) is INVALID"
            If tb2L18b.Enabled And Not IsNumeric(tb2L18b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("_tb2L18b").Value = tb2L18b.Text
            ws.Protect(SheetPassword)

            ws = xlSteel.Worksheets("ULS-P 1&2 (2)")
            ws.Unprotect(SheetPassword)
            errMsg = "ULS Dead Loads Moment (Exterior) is INVALID"
            If Not IsNumeric(tb2L11a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ' Exterior values fill offsets 0, 1, 2, 6 and 7 of ULSMandA, and interior values use
            ' the same pattern ten rows lower. For example, the remaining-loads moment goes to
            ' rows 2 and 12, and the live-load axial to rows 6 and 16.
            ws.Range("ULSMandA").Value = tb2L11a.Text
            errMsg = "ULS Remaining Loads Moment (Exterior) is INVALID"
            If Not IsNumeric(tb2L12a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(2, 0).Value = tb2L12a.Text
            errMsg = "ULS Remaining Loads Axial (Exterior) is INVALID"
            If Not IsNumeric(tb2L13a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(7, 0).Value = tb2L13a.Text
            errMsg = "ULS Live Load Moment (Exterior) is INVALID"
            If Not IsNumeric(tb2L14a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(1, 0).Value = tb2L14a.Text
            errMsg = "ULS Live Load Axial (Exterior) is INVALID"
            If Not IsNumeric(tb2L15a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(6, 0).Value = tb2L15a.Text
            errMsg = "ULS Dead Loads Moment (Interior) is INVALID"
            If Not IsNumeric(tb2L11b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(10, 0).Value = tb2L11b.Text
            errMsg = "ULS Remaining Loads Moment (Interior) is INVALID"
            If Not IsNumeric(tb2L12b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(12, 0).Value = tb2L12b.Text
            errMsg = "ULS Remaining Loads Axial (Interior) is INVALID"
            If Not IsNumeric(tb2L13b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(17, 0).Value = tb2L13b.Text
            errMsg = "ULS Live Load Moment (Interior) is INVALID"
            If Not IsNumeric(tb2L14b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(11, 0).Value = tb2L14b.Text
            errMsg = "ULS Live Load Axial (Interior) is INVALID"
            If Not IsNumeric(tb2L15b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ULSMandA").Offset(16, 0).Value = tb2L15b.Text
            ws.Protect(SheetPassword)
            'DATA for Extra V & M Locations and Forces
            ws = xlSteel.Worksheets("Vf Mf (2)")
            ws.Unprotect(SheetPassword)
            errMsg = "Dead Loads Shear (Exterior) is INVALID"
            If Not IsNumeric(tb3L6a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ' Shears and moments for each girder go to fixed offsets under ExtGirderS or
            ' IntGirderS: shears at rows 0 to 2, their corresponding moments at rows 5 to 7,
            ' maximum moments at rows 13 and 14, and their corresponding shears at rows 18 and 19.
            ' Boxes 12 and 13 feed rows 14 and 19, while boxes 14 and 15 feed rows 2 and 7.
            ws.Range("ExtGirderS").Value = tb3L6a.Text
            errMsg = "Corresponding Dead Loads Moment (Exterior) is INVALID"
            If Not IsNumeric(tb3L7a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(5, 0).Value = tb3L7a.Text
            errMsg = "Maximum Live Load Shear (Exterior) is INVALID"
            If Not IsNumeric(tb3L8a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(1, 0).Value = tb3L8a.Text
            errMsg = "Corresponding Live Load Moment (Exterior) is INVALID"
            If Not IsNumeric(tb3L9a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(6, 0).Value = tb3L9a.Text
            errMsg = "Maximum Live Load Moment (Exterior) is INVALID"
            If Not IsNumeric(tb3L10a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(13, 0).Value = tb3L10a.Text
            errMsg = "Corresponding Live Load Shear (Exterior) is INVALID"
            If Not IsNumeric(tb3L11a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(18, 0).Value = tb3L11a.Text
            errMsg = "Maximum Remaining Loads Shear (Exterior) is INVALID"
            If Not IsNumeric(tb3L14a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(2, 0).Value = tb3L14a.Text
            errMsg = "Corresponding Remaining Loads Moment (Exterior) is INVALID"
            If Not IsNumeric(tb3L15a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(7, 0).Value = tb3L15a.Text
            errMsg = "Maximum Remaining Loads Moment (Exterior) is INVALID"
            If Not IsNumeric(tb3L12a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(14, 0).Value = tb3L12a.Text
            errMsg = "Corresponding Remaining Loads Shear (Exterior) is INVALID"
            If Not IsNumeric(tb3L13a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("ExtGirderS").Offset(19, 0).Value = tb3L13a.Text

            errMsg = "Dead Loads Shear (Interior) is INVALID"
            If Not IsNumeric(tb3L6b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Value = tb3L6b.Text
            errMsg = "Corresponding Dead Loads Moment (Interior) is INVALID"
            If Not IsNumeric(tb3L7b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(5, 0).Value = tb3L7b.Text
            errMsg = "Maximum Live Load Shear (Interior) is INVALID"
            If Not IsNumeric(tb3L8b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(1, 0).Value = tb3L8b.Text
            errMsg = "Corresponding Live Load Moment (Interior) is INVALID"
            If Not IsNumeric(tb3L9b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(6, 0).Value = tb3L9b.Text
            errMsg = "Maximum Live Load Moment (Interior) is INVALID"
            If Not IsNumeric(tb3L10b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(13, 0).Value = tb3L10b.Text
            errMsg = "Corresponding Live Load Shear (Interior) is INVALID"
            If Not IsNumeric(tb3L11b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(18, 0).Value = tb3L11b.Text
            errMsg = "Maximum Remaining Loads Shear (Interior) is INVALID"
            If Not IsNumeric(tb3L14b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(2, 0).Value = tb3L14b.Text
            errMsg = "Corresponding Remaining Loads Moment (Interior) is INVALID"
            If Not IsNumeric(tb3L15b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(7, 0).Value = tb3L15b.Text
            errMsg = "Maximum Remaining Loads Moment (Interior) is INVALID"
            If Not IsNumeric(tb3L12b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(14, 0).Value = tb3L12b.Text
            errMsg = "Corresponding Remaining Loads Shear (Interior) is INVALID"
            If Not IsNumeric(tb3L13b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("IntGirderS").Offset(19, 0).Value = tb3L13b.Text
            ws.Protect(SheetPassword)

            ws = xlSteel.Worksheets("SHEAR (2)")
            ws.Unprotect(SheetPassword)
            errMsg = "FLS Live Load Shear (Exterior) is INVALID"
            If Not IsNumeric(tb3L16a.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ' The exterior FLS shear goes on the named cell, and the interior one goes a row below
            ' it.
            ws.Range("FLSShear").Value = tb3L16a.Text
            errMsg = "FLS Live Load Shear (Interior) is INVALID"
            If Not IsNumeric(tb3L16b.Text) Then ErrAtAll = SynchL2Error(errMsg)
            ws.Range("FLSShear").Offset(1, 0).Value = tb3L16b.Text
            ws.Protect(SheetPassword)
        End If 'end test for ob1Lb.Checked
        'end test for errAtAll
        If ErrAtAll Then
            ' On failure the button stays enabled, so the user can correct the boxes and click
            ' again. Every write already made stays in the workbook.
            lbL2Status.Text = SynchErrorMessage
        Else
            ' On success the button is disabled, the status is cleared, and the tab control moves
            ' to tab index 8.
            cmdSyncL2.Enabled = False
            lbL2Status.Text = ""
            SSTab1.SelectTab(8)
        End If
        SSTab1.Focus()
        ' Exit Sub keeps the normal path from falling through into ErrHandler.
        Exit Sub
ErrHandler:
        ' A sheet that was unprotected when the error hit stays unprotected, since no branch here
        ' protects it again.
        Select Case Err.Number
            ' This COM error number gets its own fixed message instead of the generic report.
            Case -2147417848
                MsgBox("Model Speadsheet NOT Found")
            ' Error 13 is the type-mismatch code. The message shown is whichever errMsg was set
            ' most recently before the error.
            Case 13
                MsgBox(errMsg, MsgBoxStyle.Exclamation, "BRIDGsteel")
            Case Else
                ' Any other error is reported with its number and description, and then End stops
                ' the whole program at once, so no further code in this method or elsewhere runs.
                ErrDesc = "Error Number (cmdSyncL2) " & Err.Number & " " & Err.Description
                ErrDesc = ErrDesc & vbCr & "BRIDGsteel will now End"
                MsgBox(ErrDesc, MsgBoxStyle.Exclamation, "BRIDGsteel")
                End 'carefull this is a quit
        End Select
    End Sub
End Class
