' Fills the main form's controls from named ranges in the steel workbook, xlSteel, and takes
' span-dependent design values from the DEFINE sheet of the second workbook, xlBook. LoadSteelData
' reads WS1 first for the span, x/L location and moment procedure, because those settings decide
' which later blocks run. It then walks the property, load and design sheets, pointing the shared
' ws reference at each sheet in turn. It calls ShowHideP1, FillFactors and ShowHideSheets, and
' ends by asking whether synchronization is forced. xlSteel, xlBook, DivSuper and Valid must be
' set before it runs; it writes the module fields YMS, ClassCD, SpanE, Density, Side and
' SteelStatus.
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The load runs top to bottom with no early exit. Any failing worksheet lookup, cell
    ''' conversion or control call jumps to PROC_ERR, and the controls filled before the failure
    ''' keep their new values.
    ''' </summary>
    Private Sub LoadSteelData()
        'Load all values from WS sheets to text boxes

        Dim result As String
        ' Holds message text: the location warning first, then the synchronization prompt.
        Dim s As String
        ' Records which moment option button was chosen, so the detail flags below can be set from
        ' it.
        Dim sDesign As String
        ' A span number read from the Span cell. A non-numeric cell fails the conversion to Short
        ' and goes to PROC_ERR.
        Dim Latt As Short
        ' Index returned by coLocation.FindString; -1 means no item matched.
        Dim nFound As Short
        Dim DesignLocation As String
        ' The x/L location rounded to three decimals; it also decides Side.
        Dim LocX As Single
        Dim j As Short
        Dim DesignIncrement As Single
        ' Declared but not read or written by this method.
        Dim bSidewalks As Boolean
        ' The detail flags gate the reads of the FLS and Vr detail-category combos further down.
        Dim bDetail1 As Boolean
        Dim bDetail2 As Boolean
        Dim bDetail3 As Boolean
        Dim bDetail4 As Boolean
        Dim bDetail5 As Boolean

        ' Every error from here on goes to PROC_ERR, which resets the cursor and re-enables the
        ' form.
        On Error GoTo PROC_ERR

        Cursor.Current = Cursors.WaitCursor

        ' The form is disabled so no input arrives while the sheets are being read. It is
        ' enabled again at the end of the load, or in PROC_ERR when an error stops it.
        Enabled = False

        ' Stays "Loading" if an error jumps to PROC_ERR, because only the normal path sets
        ' "Loaded".
        SteelStatus = "Loading"

        ' ws is reused for many sheets below and is pointed back to WS1 before each WS1 block.
        ws = xlSteel.Worksheets("WS1")
        wn1 = xlSteel.Worksheets("Mr STD")
        wn2 = xlSteel.Worksheets("Mr CUST")
        wi = xlSteel.Worksheets("INFO")

        '*** Code Exceptions
        comboCE.Text = ws.Range("CodeExc").Value

        '*** Bridge Span
        Latt = ws.Range("Span").Value

        ' wws comes from xlBook, not xlSteel.
        wws = xlBook.Worksheets("ws")

        ' The span number is compared as text because the combo's items are strings.
        Dim sLatt As String = CStr(Latt)
        If coSpan.Items.Contains(sLatt) Then
            coSpan.Text = Latt
        Else
            ' A span not in the list falls back to the first item. An empty combo makes Item(0)
            ' throw, which goes to PROC_ERR.
            coSpan.Text = coSpan.Items.Item(0)
        End If

        '*** x/L Location
        LocX = Format(ws.Range("Location").Value, "0.000")

        '*** Moment Design Procedure
        If ws.Range("MomentRegion").Value = "2" Then
            ' MomentRegion "2" selects the negative-moment procedure; any other value, including
            ' an empty cell, selects positive.
            obDesignNeg.Checked = True
            sDesign = "obDesignNeg"
        Else
            obDesignPos.Checked = True
            sDesign = "obDesignPos"
        End If

        ' Both procedures set the same four flags and enable both tb2L18 boxes, so the four FLS
        ' detail reads below run in either case.
        If sDesign = "obDesignPos" Then
            bDetail1 = True
            bDetail2 = True
            bDetail3 = True
            bDetail4 = True
            tb2L18a.Enabled = True
            tb2L18b.Enabled = True
        ElseIf sDesign = "obDesignNeg" Then
            bDetail1 = True
            bDetail2 = True
            bDetail3 = True
            bDetail4 = True
            tb2L18a.Enabled = True
            tb2L18b.Enabled = True
        Else

        End If
        ' Detail 5 is set whatever the design procedure, so comboD5 is always filled from the Vr
        ' sheet.
        bDetail5 = True

        '*** Demo Version
        DesignIncrement = 1 / DivSuper

        ' The list is rebuilt on every load so items from an earlier workbook do not remain.
        coLocation.Items.Clear()

        ' Only Valid values "Y" and "R" give the full list of locations; any other value takes the
        ' restricted branch below.
        If (Valid = "Y") Or (Valid = "R") Then ' single value option
            ' The loop runs DivSuper + 1 times. With DivSuper = 10 the items are "0.000", "0.100"
            ' … "1.000".
            For j = 0 To DivSuper
                DesignLocation = Format(DesignIncrement * j, "0.000")
                coLocation.Items.Add(DesignLocation)
            Next j
            ' LocX is formatted again so its text has the same "0.000" shape as the list items.
            DesignLocation = Format(LocX, "0.000")
            ' FindString matches a prefix, not the whole text. Because every item and
            ' DesignLocation use the same "0.000" format, a hit is an exact match. It returns -1
            ' when nothing matches.
            nFound = coLocation.FindString(DesignLocation)
            ' The location stored in the steel workbook is not one of the division points, so the
            ' user is warned and the combo shows "Error" instead of a number.
            If nFound = -1 Then
                s = "WARNING x/L Location in BRIDGsteel model"
                s = s + vbCr + "Does NOT Match BRIDGframe model"
                MsgBox(s, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "BRIDGsteel")
                coLocation.Text = "Error"
            Else
                coLocation.Text = LocX
            End If
            ' The midpoint counts as the left side. For example, 0.500 gives "L" and 0.600 gives
            ' "R". Side is set only in this branch.
            If LocX <= 0.5 Then
                Side = "L"
            ElseIf LocX > 0.5 Then
                Side = "R"
            End If
        Else ' no defined location
            ' The chosen location is just left of midspan. For DivSuper = 9 the odd case gives
            ' (9−1)/2 × 0.1111 = "0.444". For DivSuper = 10 the even case gives 5 × 0.1 − 0.1 =
            ' "0.400".
            If Not (Int(DivSuper / 2) * 2 = DivSuper) Then
                coLocation.Text = Format(DesignIncrement * ((DivSuper - 1) / 2), "0.000")
            Else
                coLocation.Text = Format(DesignIncrement * (DivSuper / 2) - DesignIncrement, "0.000")
            End If
            ' After the Clear above, this single entry is the only choice in the list.
            coLocation.Items.Add(coLocation.Text)
            MsgBox("Demo Mode, Design Restricted to 1 Location", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "BRIDGsteel")
        End If

        ws = xlSteel.Worksheets("WS1")
        tbProp1.Text = ws.Range("Prop1").Value
        tbProp2.Text = ws.Range("Prop2").Value
        tbProp3.Text = ws.Range("Prop3").Value
        tbProp4.Text = ws.Range("Prop4").Value
        ' This box shows the SpanE cell of WS1, while the SpanE field set below comes from
        ' xlBook's DEFINE sheet.
        tbProp5.Text = ws.Range("SpanE").Value
        tbProp6.Text = ws.Range("Prop6").Value
        tbProp7.Text = ws.Range("Prop7").Value
        tbProp8.Text = ws.Range("YMS").Value
        tbProp9.Text = ws.Range("ClassCD").Value
        'For ps portion
        tbProp9b.Text = ws.Range("ClassCD").Offset(1, 0).Value
        tbProp10.Text = ws.Range("Prop10").Value

        wd = xlBook.Worksheets("DEFINE")
        ' The span number picks which DEFINE cells (suffix 1, 2 or 3) supply YMS, ClassCD, SpanE
        ' and Density. Any other span leaves those four fields unchanged.
        If Val(coSpan.Text) = 1 Then
            ' The "#0" format rounds YMS to a whole number before it is stored.
            YMS = Format(wd.Range("YMS1").Value, "#0")
            ClassCD = wd.Range("ClassCD1").Value
            SpanE = wd.Range("Span1E").Value
            Density = wd.Range("CDDen1").Value
        ElseIf Val(coSpan.Text) = 2 Then
            YMS = Format(wd.Range("YMS2").Value, "#0")
            ClassCD = wd.Range("ClassCD2").Value
            SpanE = wd.Range("Span2E").Value
            Density = wd.Range("CDDen2").Value
        ElseIf Val(coSpan.Text) = 3 Then
            YMS = Format(wd.Range("YMS3").Value, "#0")
            ClassCD = wd.Range("ClassCD3").Value
            SpanE = wd.Range("Span3E").Value
            Density = wd.Range("CDDen3").Value
        End If

        'Show or hide cells for composite
        ShowHideP1()

        ' Both girder options are cleared first, so if neither source cell has a value both stay
        ' unchecked.
        obInputGirder.Checked = False
        obCalcGirder.Checked = False
        ' Input girder data in P2aP1 takes priority. The calculated girder branch is tried only
        ' when P2aP1 is empty.
        If ws.Range("P2aP1").Value <> Nothing Then
            obInputGirder.Checked = True
            ' The section name for input girders comes from the Mr STD sheet. Calculated girders
            ' use Mr CUST.
            comboSS.Text = xlSteel.Worksheets("Mr STD").Range("SectionName1").Value
            tb2aProp1.Text = ws.Range("P2aP1").Value
            tb2aProp2.Text = ws.Range("P2aP2").Value
            tb2aProp3.Text = ws.Range("P2aP3").Value
            tb2aProp4.Text = ws.Range("P2aP4").Value
            tb2aProp5.Text = ws.Range("P2aP5").Value
            ' The sheet values are scaled down for display. For example, 2,500,000,000 in P2aP9
            ' shows as 2.5.
            tb2aProp6.Text = ws.Range("P2aP6").Value / 1000000
            tb2aProp7.Text = ws.Range("P2aP7").Value / 1000000
            tb2aProp9.Text = ws.Range("P2aP9").Value / 1000000000
            tb2aProp10.Text = ws.Range("P2aP10").Value / 1000
            tb2cProp1.Text = ws.Range("P2cP1").Value
            tb2cProp3.Text = ws.Range("P2cP3").Value
            tb2Prop2.Text = ws.Range("P2aN1").Value
            tb2Prop3.Text = ws.Range("P2aN2").Value
            tb2Prop4.Text = ws.Range("P2aN3").Value
            ' The fourth N value is read from the cell below P2aN3, not from a named cell.
            tb2Prop5.Text = ws.Range("P2aN3").Offset(1, 0).Value
        ElseIf ws.Range("P2bP1").Value <> Nothing Then
            obCalcGirder.Checked = True

            tb2bProp0.Text = xlSteel.Worksheets("Mr CUST").Range("SectionName2").Value
            tb2bProp1.Text = ws.Range("P2bP1").Value
            tb2bProp2.Text = ws.Range("P2bP2").Value
            tb2bProp3.Text = ws.Range("P2bP3").Value
            tb2bProp4.Text = ws.Range("P2bP4").Value
            tb2bProp5.Text = ws.Range("P2bP5").Value
            tb2bProp6.Text = ws.Range("P2bP6").Value

            tb2Prop2.Text = ws.Range("P2bN1").Value
            tb2Prop3.Text = ws.Range("P2bN2").Value
            tb2Prop4.Text = ws.Range("P2bN3").Value
            tb2Prop5.Text = ws.Range("P2bN3").Offset(1, 0).Value
        Else
            'Message
            MsgBox("WARNING - Girder Properties option NOT selected on Properties2", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "BRIDGsteel")
        End If
        ' P2P1 is read whichever girder option applied, including when neither did.
        tb2Prop1.Text = ws.Range("P2P1").Value

        tb3Prop1.Text = ws.Range("P3P1pos").Value
        tb3Prop2.Text = ws.Range("P3P2pos").Value
        ' The sheet value is multiplied by ten for display, so 2.5 shows as 25.
        tb3Prop3.Text = ws.Range("P2cP2").Value * 10
        tb3PropE1.Text = ws.Range("P3E1").Value
        tb3PropE2.Text = ws.Range("P3E2").Value
        tb3PropE3.Text = ws.Range("P3E3").Value
        tb3PropE4.Text = ws.Range("P3E4").Value
        tb3PropE5.Text = ws.Range("P3E5").Value
        tb3PropE6.Text = ws.Range("P3E6").Value
        tb3PropI1.Text = ws.Range("P3I1").Value
        tb3PropI2.Text = ws.Range("P3I2").Value
        tb3PropI3.Text = ws.Range("P3I3").Value
        tb3PropI4.Text = ws.Range("P3I4").Value
        tb3PropI5.Text = ws.Range("P3I5").Value
        tb3PropI6.Text = ws.Range("P3I6").Value
        tbRebar.Text = ws.Range("P3Rebar").Value
        ' Only a value of 1 ticks the epoxy box; any other value clears it.
        If ws.Range("P3Epoxy").Value = 1 Then
            cbEpoxy.Checked = True
        Else
            cbEpoxy.Checked = False
        End If

        ''*** SLS
        wslsn = xlSteel.Worksheets("SLS-N")
        ' Only "A" and "AA" set an option button. Any other category leaves both buttons as they
        ' were.
        If wslsn.Range("ExpCat").Value = "A" Then
            obCategoryA.Checked = True
        End If
        If wslsn.Range("ExpCat").Value = "AA" Then
            obCategoryAA.Checked = True
        End If

        wg = xlSteel.Worksheets("CONSTR")
        ' The construction values sit two columns right of MaxMoment, on rows 0 to 2 below it, and
        ' the third row feeds tb1L1.
        tb1L1.Text = wg.Range("MaxMoment").Offset(2, 2).Value
        tb1L2.Text = wg.Range("UseLLF").Value
        tb1L3.Text = wg.Range("MaxMoment").Offset(0, 2).Value
        tb1L4.Text = wg.Range("MaxMoment").Offset(1, 2).Value

        ' wss keeps a WS1 reference because ws is pointed at DEAD-SIDL inside this block, while
        ' the MaxDL and MaxSIDL switches are still read from WS1.
        wss = xlSteel.Worksheets("WS1")
        If ws.Range("UseCorC").Value = "1" Then
            ob1La.Checked = True
            ws = xlSteel.Worksheets("DEAD-SIDL")
            ' MaxDL "1" fills the "a" boxes from column offset 3 and blanks the "b" boxes.
            ' Otherwise the "b" boxes come from rows 17 to 19 at column offset 2. Only one set
            ' holds values at a time.
            If wss.Range("MaxDL").Value = "1" Then
                ob1LDa.Checked = True
                tb1LD1a.Text = ws.Range("DSmom").Offset(0, 3).Value
                tb1LD2a.Text = ws.Range("DSmom").Offset(1, 3).Value
                tb1LD3a.Text = ws.Range("DSmom").Offset(2, 3).Value
                tb1LD1b.Text = ""
                tb1LD2b.Text = ""
                tb1LD3b.Text = ""
            Else
                ob1LDb.Checked = True
                tb1LD1a.Text = ""
                tb1LD2a.Text = ""
                tb1LD3a.Text = ""
                tb1LD1b.Text = ws.Range("DSmom").Offset(17, 2).Value
                tb1LD2b.Text = ws.Range("DSmom").Offset(18, 2).Value
                tb1LD3b.Text = ws.Range("DSmom").Offset(19, 2).Value
            End If
            ' The same pattern applies to superimposed dead load: rows 5 to 8 for the "a" set, and
            ' rows 22 to 26 for the "b" set.
            If wss.Range("MaxSIDL").Value = "1" Then
                ob1LUa.Checked = True
                tb1LU1a.Text = ws.Range("DSmom").Offset(5, 3).Value
                tb1LU2a.Text = ws.Range("DSmom").Offset(6, 3).Value
                tb1LU3a.Text = ws.Range("DSmom").Offset(7, 3).Value
                tb1LU4a.Text = ws.Range("DSmom").Offset(8, 3).Value
                tb1LU1b.Text = ""
                tb1LU2b.Text = ""
                tb1LU3b.Text = ""
                tb1LU4b.Text = ""
                tb1LU5b.Text = ""
            Else
                ob1LUb.Checked = True
                tb1LU1a.Text = ""
                tb1LU2a.Text = ""
                tb1LU3a.Text = ""
                tb1LU4a.Text = ""
                tb1LU5a.Text = ""
                tb1LU1b.Text = ws.Range("DSmom").Offset(22, 2).Value
                tb1LU2b.Text = ws.Range("DSmom").Offset(23, 2).Value
                tb1LU3b.Text = ws.Range("DSmom").Offset(24, 2).Value
                tb1LU4b.Text = ws.Range("DSmom").Offset(25, 2).Value
                tb1LU5b.Text = ws.Range("DSmom").Offset(26, 2).Value
            End If
        Else
            ' Choosing ob1Lb here is what lets the SLS/ULS/shear block further down run.
            ob1Lb.Checked = True
        End If

        ws = xlSteel.Worksheets("LIVE")
        ' Range.Text returns the cell's displayed, formatted string, so these factors appear
        ' exactly as the sheet shows them.
        tb2L11.Text = ws.Range("LiveLFactors").Text
        tb2L12.Text = ws.Range("LiveLFactors").Offset(0, 4).Text
        tb2L13.Text = ws.Range("LiveLFactors").Offset(1, 4).Text
        tb2L14.Text = ws.Range("LiveLFactors").Offset(2, 4).Text

        ws = xlSteel.Worksheets("K")
        tb2L21.Text = ws.Range("KLFactors").Text
        tb2L23.Text = ws.Range("KLFactors").Offset(0, 4).Text
        tb2L24.Text = ws.Range("KLFactors").Offset(1, 4).Text
        tb2L25.Text = ws.Range("KLFactors").Offset(2, 4).Text

        ws = xlSteel.Worksheets("WIND")
        tb2L34.Text = ws.Range("WLFactors").Text
        tb2L35.Text = ws.Range("WLFactors").Offset(1, 0).Text

        ws = xlSteel.Worksheets("DSETT")
        tb2L41.Text = ws.Range("DSLFactor").Text

        ws = xlSteel.Worksheets("SOIL")
        tb2L52.Text = ws.Range("SLFactors").Text
        tb2L53.Text = ws.Range("SLFactors").Offset(3, 0).Text

        ws = xlSteel.Worksheets("WS1")
        ' Only "1" ticks the soil option; any other value clears it.
        If ws.Range("IncludeSoil").Value = "1" Then
            cbL2.Checked = True
        Else
            cbL2.Checked = False
        End If

        ' This block runs only when UseCorC was not "1", so its boxes are filled in the case where
        ' the DEAD-SIDL boxes were skipped.
        If ob1Lb.Checked Then
            ws = xlSteel.Worksheets("SLS-P (2)")
            tb2L6a.Text = ws.Range("ExtGirder").Value
            tb2L7a.Text = ws.Range("ExtGirder").Offset(1, 0).Value
            ' Each extra value is one row below the anchor and four columns to its right.
            tb2L8a.Text = ws.Range("ExtGirder").Offset(1, 4).Value
            tb2L9a.Text = ws.Range("ExtGirder").Offset(2, 0).Value
            tb2L10a.Text = ws.Range("ExtGirder").Offset(2, 4).Value
            tb2L6b.Text = ws.Range("IntGirder").Value
            tb2L7b.Text = ws.Range("IntGirder").Offset(1, 0).Value
            tb2L8b.Text = ws.Range("IntGirder").Offset(1, 4).Value
            tb2L9b.Text = ws.Range("IntGirder").Offset(2, 0).Value
            tb2L10b.Text = ws.Range("IntGirder").Offset(2, 4).Value
            ws = xlSteel.Worksheets("SLS-P (2)")
            tb2L18a.Text = ws.Range("_tb2L18a").Value
            tb2L18b.Text = ws.Range("_tb2L18b").Value

            ws = xlSteel.Worksheets("ULS-P 1&2 (2)")
            ' The interior-girder values sit exactly ten rows below the matching exterior values
            ' (0/10, 1/11, 2/12, 6/16, 7/17).
            tb2L11a.Text = ws.Range("ULSMandA").Value
            tb2L12a.Text = ws.Range("ULSMandA").Offset(2, 0).Value
            tb2L13a.Text = ws.Range("ULSMandA").Offset(7, 0).Value
            tb2L11b.Text = ws.Range("ULSMandA").Offset(10, 0).Value
            tb2L12b.Text = ws.Range("ULSMandA").Offset(12, 0).Value
            tb2L13b.Text = ws.Range("ULSMandA").Offset(17, 0).Value
            tb2L14a.Text = ws.Range("ULSMandA").Offset(1, 0).Value
            tb2L15a.Text = ws.Range("ULSMandA").Offset(6, 0).Value
            tb2L14b.Text = ws.Range("ULSMandA").Offset(11, 0).Value
            tb2L15b.Text = ws.Range("ULSMandA").Offset(16, 0).Value

            ws = xlSteel.Worksheets("Vf Mf (2)")
            ' Both girder blocks read rows 0, 1, 2, 5, 6, 7, 13, 14, 18 and 19 below their anchor,
            ' so the two sheet layouts match.
            tb3L6a.Text = ws.Range("ExtGirderS").Value
            tb3L7a.Text = ws.Range("ExtGirderS").Offset(5, 0).Value
            tb3L8a.Text = ws.Range("ExtGirderS").Offset(1, 0).Value
            tb3L9a.Text = ws.Range("ExtGirderS").Offset(6, 0).Value
            tb3L10a.Text = ws.Range("ExtGirderS").Offset(13, 0).Value
            tb3L11a.Text = ws.Range("ExtGirderS").Offset(18, 0).Value
            tb3L14a.Text = ws.Range("ExtGirderS").Offset(2, 0).Value
            tb3L15a.Text = ws.Range("ExtGirderS").Offset(7, 0).Value
            tb3L12a.Text = ws.Range("ExtGirderS").Offset(14, 0).Value
            tb3L13a.Text = ws.Range("ExtGirderS").Offset(19, 0).Value
            tb3L6b.Text = ws.Range("IntGirderS").Value
            tb3L7b.Text = ws.Range("IntGirderS").Offset(5, 0).Value
            tb3L8b.Text = ws.Range("IntGirderS").Offset(1, 0).Value
            tb3L9b.Text = ws.Range("IntGirderS").Offset(6, 0).Value
            tb3L10b.Text = ws.Range("IntGirderS").Offset(13, 0).Value
            tb3L11b.Text = ws.Range("IntGirderS").Offset(18, 0).Value
            tb3L14b.Text = ws.Range("IntGirderS").Offset(2, 0).Value
            tb3L15b.Text = ws.Range("IntGirderS").Offset(7, 0).Value
            tb3L12b.Text = ws.Range("IntGirderS").Offset(14, 0).Value
            tb3L13b.Text = ws.Range("IntGirderS").Offset(19, 0).Value

            ws = xlSteel.Worksheets("SHEAR (2)")
            tb3L16a.Text = ws.Range("FLSShear").Value
            tb3L16b.Text = ws.Range("FLSShear").Offset(1, 0).Value
        End If

        ws = xlSteel.Worksheets("WS1")
        ' Only the values 1, 2 and 3 select a sidewalk option. Any other value leaves the buttons
        ' unchanged.
        If ws.Range("Sidewalks").Value = "1" Then
            ob1Da.Checked = True
        ElseIf ws.Range("Sidewalks").Value = "2" Then
            ob1Db.Checked = True
        ElseIf ws.Range("Sidewalks").Value = "3" Then
            ob1Dc.Checked = True
        End If


        ' When IncludeCT is not "1" the resistance boxes are left holding whatever they had
        ' before.
        If ws.Range("IncludeCT").Value = "1" Then
            cbD1a.Checked = True
            ws = xlSteel.Worksheets("ULS-P 3&4")
            tb1D1a.Text = ws.Range("Resistance1").Value
            tb1D1b.Text = ws.Range("Resistance2").Value
            tb1D2a.Text = ws.Range("Resistance3").Value
            tb1D2b.Text = ws.Range("Resistance4").Value
            tb1D5.Text = ws.Range("ULen").Value
            tb1D6.Text = ws.Range("doubleU1").Value
        Else
            cbD1a.Checked = False
        End If

        ws = xlSteel.Worksheets("FLS")
        If bDetail3 = True Then
            comboD3.Text = ws.Range("DetailCategory3").Text
        End If
        If bDetail4 = True Then
            comboD4.Text = ws.Range("DetailCategory4").Text
        End If
        If bDetail1 = True Then
            comboD1.Text = ws.Range("DetailCategory").Text
        End If
        If bDetail2 = True Then
            comboD2.Text = ws.Range("DetailCategory2").Text
        End If
        ' A value of 4000 clears cbD1b and any other value ticks it. The ADTT box below is filled
        ' either way.
        If ws.Range("ADTT").Value = "4000" Then
            cbD1b.Checked = False
        Else
            cbD1b.Checked = True
        End If

        tb1D7.Text = ws.Range("ADTT").Value
        tb1D8.Text = ws.Range("years").Value
        tb1D9.Text = ws.Range("CsubL").Value

        ws = xlSteel.Worksheets("Vr")
        If bDetail5 = True Then
            comboD5.Text = ws.Range("DetailCategory5").Text
        End If

        'VIBR sheet
        ws = xlSteel.Worksheets("VIBR")
        tb1D10.Text = ws.Range("VibLF").Value

        ws = xlSteel.Worksheets("SHEAR")
        tb2D1.Text = ws.Range("ShearCon1").Value
        tb2D2.Text = ws.Range("ShearCon1").Offset(1, 0).Value
        tb2D3.Text = ws.Range("ShearCon2").Value
        tb2D4a.Text = ws.Range("NmbrStudsPos").Value
        tb2D4b.Text = ws.Range("NmbrStudsPos").Offset(1, 0).Value
        ' wn2, set from Mr CUST at the start, supplies this factor.
        tb2D6.Text = wn2.Range("MRRfactor").Value

        ws = xlSteel.Worksheets("WS1")
        ' WS1 stays unprotected until the Protect call below, so FillFactors and the SpacingS
        ' reads run inside that window.
        ws.Unprotect("SHEET_PASSWORD")

        'Show/hide LFD/LRFD columns and fill in LFD/LRFD factors
        FillFactors()

        ' A numeric spacing ticks the option and shows the box with the cell's displayed text. A
        ' blank or text cell hides the box.
        If IsNumeric(ws.Range("SpacingS").Value) Then
            cbProvideS.Checked = True
            tbSpacingS.Visible = True
            tbSpacingS.Text = ws.Range("SpacingS").Text
        Else
            cbProvideS.Checked = False
            tbSpacingS.Visible = False
        End If

        ' The top-flange switch sits one row below and two columns right of SpacingS, and only 1
        ' selects "yes".
        If ws.Range("SpacingS").Offset(1, 2).Value = 1 Then
            obTFyes.Checked = True
        Else
            obTFno.Checked = True
        End If

        ws.Protect("SHEET_PASSWORD")

        ' Set only after every control has been filled and before ShowHideSheets runs.
        SteelStatus = "Loaded"

        Call ShowHideSheets()

        s = "Click Yes to Force Synchronization (recommended)" + vbCr
        s = s + "Click No to Disable Forced Synchronization (advanced)"
        ' Yes forces synchronization. No and Cancel both take the Else branch, which turns forced
        ' synchronization off.
        result = MsgBox(s, MsgBoxStyle.YesNoCancel + MsgBoxStyle.OkOnly, "BRIDGsteel")

        ' Every tab's sync button is enabled and printing is blocked until the tabs are
        ' synchronized.
        If result = vbYes Then
            lbInputStatus.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncInput.Enabled = True
            lbP1Status.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncP1.Enabled = True
            lbP2Status.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncP2.Enabled = True
            lbP3Status.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncP3.Enabled = True
            lbL1Status.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncL1.Enabled = True
            lbL2Status.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncL2.Enabled = True
            lbD1Status.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncD1.Enabled = True
            lbD2Status.Text = "Click Synchronize Button to Update " + lbSteelFilename.Text
            cmdSyncD2.Enabled = True
            Label185.Text = "All Tabs Not Synchronized - Printing Disabled"
            cmdSyncAll.Enabled = True
            cmdPrint.Enabled = False
        Else
            ' Without forced synchronization the status labels are blanked, every sync button is
            ' disabled and printing is allowed straight away.
            lbInputStatus.Text = ""
            cmdSyncInput.Enabled = False
            lbP1Status.Text = ""
            cmdSyncP1.Enabled = False
            lbP2Status.Text = ""
            cmdSyncP2.Enabled = False
            lbP3Status.Text = ""
            cmdSyncP3.Enabled = False
            lbL1Status.Text = ""
            cmdSyncL1.Enabled = False
            lbL2Status.Text = ""
            cmdSyncL2.Enabled = False
            lbD1Status.Text = ""
            cmdSyncD1.Enabled = False
            lbD2Status.Text = ""
            cmdSyncD2.Enabled = False
            Label185.Text = ""
            cmdSyncAll.Enabled = False
            cmdPrint.Enabled = True
        End If

        ws = xlSteel.Worksheets("INFO")
        ' The INFO sheet is made the active sheet in the steel workbook once loading is done.
        ws.Activate()

        SSTab1.Focus()

        Enabled = True

        Cursor.Current = Cursors.Default

        Exit Sub
' Only the cursor, visibility and enabled state are restored here. SteelStatus stays "Loading",
' and any control filled before the error keeps its value.
PROC_ERR:
        Cursor.Current = Cursors.Default
        Show()
        Enabled = True
        MsgBox("Error Number - LoadSteelData() " + CStr(Err.Number) + " " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "BRIDGsteel")
    End Sub

End Class
