''' <summary>
''' Builds the two workbooks the program moves data between. Each "Name=Value" gets a block of
''' cells of its own, so a name's neighbours (Name+row,col=Value) never meet another name's. Each
''' table name gets numbers that tell its row and column apart: table*10000 + row*100 + column.
''' </summary>
Friend Module Models
    ''' <summary>
    ''' Every steel-model sheet except Titles is protected with this password just before the
    ''' workbook is saved.
    ''' </summary>
    Public Const Password As String = "SHEET_PASSWORD"

    ''' <summary>
    ''' Saves the frame model as Frame.xlsm in the folder and returns its full path. The optional
    ''' callback runs after every sheet is built and before saving, so a test can delete a sheet or
    ''' overwrite a value.
    ''' </summary>
    Function Frame(folder As String, Optional change As Action(Of XLWorkbook) = Nothing) As String
        Using wb As New XLWorkbook()
            ' NmbrSpans=2 gives the form's span list its two entries, and DivSuper=10 is the
            ' division count the sync tests use to find a span and location's table row.
            Sheet(wb, "DEFINE", "PName=Bridge 7|PNumber=P-100|PClient=County|PFirm=Firm|PDesigner=JS|PDate=Dec 2026|DivSuper=10|NmbrSpans=2|" &
                  "YMS1=26000|ClassCD1=35|Span1E=200000|CDDen1=24|YMS2=28000|ClassCD2=40|Span1E2=200000|CDDen2=23.5|Span2E=205000")
            wb.Worksheet("DEFINE").Cell("K9").Value = "    Version"
            Sheet(wb, "ws", "")
            wb.Worksheet("ws").Cell("D3").Value = 2
            wb.Worksheet("ws").Cell("D4").Value = 2
            ' Each _UDL value repeats its name's two digits in reverse (_UDL21 holds 1.2), so a
            ' copied value shows which entry it came from.
            Sheet(wb, "DEAD", "DeadD1=Girders|DeadD2=Deck|DeadD3=Haunch|_UDL11=1.1|_UDL21=1.2|_UDL31=1.3|_UDL12=2.1|_UDL22=2.2|_UDL32=2.3", "DeadSuper")
            Sheet(wb, "SIDL", "SIDL1=Barrier|SIDL2=Asphalt|SIDL3=Curb|SIDL4=Railing|USIDL11=3.1|USIDL21=3.2|USIDL31=3.3|USIDL41=3.4|" &
                  "USIDL12=4.1|USIDL22=4.2|USIDL32=4.3|USIDL42=4.4", "SIDSuper")
            Sheet(wb, "SIDL2", "", "SID2Super")
            ' The four space-separated tables get leading digits 1 to 4, so ConstrSuper2's row 15,
            ' column 6 holds 31506.
            Sheet(wb, "CONSTR", "", "ConstrSuper ConstrSuper1 ConstrSuper2 ConstrSuper3")
            Sheet(wb, "LIVE", "", "MaxLSuper MaxLDef")
            Sheet(wb, "LIVE2", "", "MaxL2Super MaxL2Def")
            Sheet(wb, "BRAKE", "", "BPSuper BNSuper")
            Sheet(wb, "PED", "", "MaxPSuper")
            Sheet(wb, "TEMPE&C", "", "TECmaxSuper TECminSuper")
            Sheet(wb, "THERMAL", "", "THERsumSuper THERwipSuper")
            Sheet(wb, "DTEMP", "", "DTmxSuper DTmnSuper")
            Sheet(wb, "DSHR", "", "DSSuper")
            Sheet(wb, "WIND", "", "WindSuper WindUpSuper")
            Sheet(wb, "DSETT", "", "DSetPSuper DSetNSuper")
            Sheet(wb, "SOIL", "", "SOILmaxSuper SOILminSuper SOILnotempSuper")
            change?.Invoke(wb)
            Dim file = Path.Combine(folder, "Frame.xlsm")
            wb.SaveAs(file)
            Return file
        End Using
    End Function

    ''' <summary>
    ''' Builds the steel model the same way, saves it as Steel.xlsx and returns its path. The
    ''' callback runs before protection, so its edits go in while every sheet is still unprotected.
    ''' </summary>
    Function Steel(folder As String, Optional change As Action(Of XLWorkbook) = Nothing) As String
        Using wb As New XLWorkbook()
            Sheet(wb, "INFO", "")
            ' An entry without "=" only defines the name and leaves its cell blank.
            ' "Name+row,col=Value" writes inside that name's block, so ClassCD+1,0 puts 24 one row
            ' under ClassCD.
            Sheet(wb, "WS1", "BRIDGsteelVersion=2.1.3|CodeExc=None|Span=1|Location=0.4|MomentRegion=1|Prop1=0.95|Prop2=0.75|Prop3=0.9|" &
                  "Prop4=0.8|SpanE=200000|Prop6=77000|Prop7=350|YMS=26000|ClassCD=35|ClassCD+1,0=24|Prop10=400|P2aP1=612|P2aP2=229|" &
                  "P2aP3=19.6|P2aP4=11.9|P2aP5=15900|P2aP6=985000000|P2aP7=39300000|P2aP9=3450000000|P2aP10=1040|P2cP1=3220000|" &
                  "P2cP3=3680000|P2aN1=1500|P2aN2=800|P2aN3=1200|P2aN3+1,0=900|P2bP1|P2bP2|P2bP3|P2bP4|P2bP5|P2bP6|P2bN1|P2bN2|P2bN3|" &
                  "P2P1=6000|P3P1pos=2500|P3P2pos=1450|P2cP2=5|P3E1=200|P3E2=150|P3E3=60|P3E4=200|P3E5=150|P3E6=40|P3I1=200|P3I2=150|" &
                  "P3I3=60|P3I4=200|P3I5=150|P3I6=40|P3Rebar=15M|P3Epoxy=1|UseCorC=1|MaxDL=1|MaxSIDL=1|IncludeSoil=1|Sidewalks=1|" &
                  "IncludeCT=1|SpacingS=600|SpacingS+1,2=1|SectionClass=3|BPos|BNeg|PedPM|PedPMcS|PedPMcA|PedNM|PedNMcS|PedNMcA|PedPS|" &
                  "PedPScM|PedPScA|PedNS|PedNScM|PedNScA|ErrVIBR=0|ErrSLSP=0|ErrULSP12=0|ErrSLSN=0|ErrULSN12=0|ErrFLSN=0|ErrSLSP2=0|" &
                  "ErrULSP122=0|ErrSLSN2=0|ErrULSN122=0")
            Sheet(wb, "Titles", "")
            Sheet(wb, "Mr STD", "SectionName1=W610x125|SectionClass1=2")
            Sheet(wb, "Mr CUST", "SectionName2|MRRfactor=1")
            Sheet(wb, "CONSTR", "MaxMoment|MaxMoment+0,2=1.1|MaxMoment+1,2=1.2|MaxMoment+2,2=1.25|UseLLF=1.5|MaxShear|MaxMoment2|MaxShear2")
            Sheet(wb, "DEAD-SIDL", "DSmom|DSmom+0,3=1.25|DSmom+1,3=1.25|DSmom+2,3=1.25|DSmom+5,3=1.5|DSmom+6,3=1.5|DSmom+7,3=1.5|" &
                  "DSmom+8,3=1.5|DSmom+9,3=1.3|LperMeter|DSshear|DSaxial")
            Sheet(wb, "LIVE", "LiveLFactors=0.9|LiveLFactors+0,4=1.7|LiveLFactors+1,4=1.6|LiveLFactors+2,4=1.4|MaxMtruck|MaxMtruck2")
            Sheet(wb, "K", "KLFactors=0.8|KLFactors+0,4=1.15|KLFactors+1,4=1|KLFactors+2,4=1.25|ThExp|ThCont|ThGsummer|ThGwinterP|DTExp|DTCont|DShrink")
            Sheet(wb, "WIND", "WLFactors=1.4|WLFactors+1,0=0.5|WindDn|WindUp")
            Sheet(wb, "DSETT", "DSLFactor=1|DSettP|DSettN")
            Sheet(wb, "SOIL", "SLFactors=1.25|SLFactors+3,0=0.8|SoilExp|SoilCont|SoilNoTemp")
            Sheet(wb, "SLS-P", "")
            Sheet(wb, "ULS-P 1&2", "")
            Sheet(wb, "ULS-P 3&4", "Resistance1=5000|Resistance2=5200|Resistance3=4000|Resistance4=4100|ULen=6000|doubleU1=1")
            Sheet(wb, "SLS-N", "ExpCat=A")
            Sheet(wb, "ULS-N 1&2", "")
            Sheet(wb, "FLS", "DetailCategory=C|DetailCategory2=B|DetailCategory3=C1|DetailCategory4=D|ADTT=4000|years=75|CsubL=0.8")
            Sheet(wb, "Vr", "DetailCategory5=E")
            Sheet(wb, "VIBR", "VibLF=1|TSDef")
            Sheet(wb, "SHEAR", "ShearCon1=19|ShearCon1+1,0=150|ShearCon2=450|NmbrStudsPos=3|NmbrStudsPos+1,0=2")
            Sheet(wb, "SLS-P (2)", "ExtGirder|IntGirder|_tb2L18a|_tb2L18b")
            Sheet(wb, "ULS-P 1&2 (2)", "ULSMandA")
            Sheet(wb, "SLS-N (2)", "")
            Sheet(wb, "ULS-N 1&2 (2)", "")
            Sheet(wb, "Vf Mf (2)", "ExtGirderS|IntGirderS")
            Sheet(wb, "SHEAR (2)", "FLSShear")
            change?.Invoke(wb)
            ' PrintTitle writes the Titles sheet without unprotecting it.
            For Each ws In wb.Worksheets.Where(Function(w) w.Name <> "Titles")
                ws.Protect(Password)
            Next
            Dim file = Path.Combine(folder, "Steel.xlsx")
            wb.SaveAs(file)
            Return file
        End Using
    End Function

    ''' <summary>Adds a sheet with its names (and their values) and its tables.</summary>
    Sub Sheet(wb As XLWorkbook, name As String, cells As String, Optional tables As String = "")
        Dim ws = wb.AddWorksheet(name)
        ' Counts only the names this call creates, so each sheet's grid starts again at A1.
        Dim i = 0
        ' Empty pieces are dropped, so an empty string adds a sheet with no names.
        For Each entry In cells.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts = entry.Split({"="c}, 2)
            Dim key = parts(0).Split("+"c)
            ' The lookup spans the whole workbook. An offset entry after its base name, or a name
            ' already defined on an earlier sheet, writes into that existing block instead of
            ' opening a new one.
            Dim cell = Block(wb, key(0))
            If cell Is Nothing Then
                ' Blocks are 32 rows by 6 columns, eight to a band: i=8 starts at row 33, column
                ' 1, and i=9 at row 33, column 7. Offsets must stay inside these bounds.
                cell = ws.Cell(1 + 32 * (i \ 8), 1 + 6 * (i Mod 8))
                wb.DefinedNames.Add(key(0), cell.AsRange())
                i += 1
            End If
            ' "1,0" gives a row offset of 1 and a column offset of 0, counted from the block's
            ' top-left cell rather than from the previous entry.
            If key.Length > 1 Then cell = cell.CellBelow(CInt(key(1).Split(","c)(0))).CellRight(CInt(key(1).Split(","c)(1)))
            If parts.Length > 1 Then Write(cell, parts(1))
        Next
        Dim k = 0
        ' Tables start at row 1001, which stays below every name block while a sheet has fewer
        ' than 248 names.
        For Each table In tables.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim anchor = ws.Cell(1001, 1 + 22 * k)
            wb.DefinedNames.Add(table, anchor.AsRange())
            For r = 0 To 25
                For c = 0 To 20
                    ' With r at most 25 and c at most 20, no digit carries over, so 11502 reads
                    ' uniquely as table 1, row 15, column 2.
                    anchor.CellBelow(r).CellRight(c).Value = (k + 1) * 10000 + r * 100 + c
                Next
            Next
            k += 1
        Next
    End Sub

    Private Function Block(wb As XLWorkbook, name As String) As IXLCell
        ' Returns Nothing for an undefined name, which Sheet treats as the cue to open a new
        ' block. Otherwise it returns the first range's top-left cell.
        Return wb.DefinedName(name)?.Ranges.First().FirstCell()
    End Function

    Sub Write(cell As IXLCell, value As String)
        Dim number As Double
        ' TryParse follows the current culture. Text such as "15M" or "W610x125" is stored as a
        ' string.
        If Double.TryParse(value, number) Then cell.Value = number Else cell.Value = value
    End Sub

    ''' <summary>Reads back a name's cell (or one beside it) from the saved workbook.</summary>
    Function Cell(file As String, name As String, Optional rowOffset As Integer = 0, Optional columnOffset As Integer = 0) As Object
        Using wb As New XLWorkbook(file)
            Dim found = Block(wb, name).CellBelow(rowOffset).CellRight(columnOffset)
            ' Numbers come back as Double, so tests compare against 2.0 rather than 2. Anything
            ' else, including a blank cell, comes back as text.
            Return If(found.Value.IsNumber, CObj(found.Value.GetNumber()), found.Value.ToString())
        End Using
    End Function
End Module
