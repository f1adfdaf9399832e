''' <summary>
''' Exercises each tab's sync button after both models are loaded, then reads the saved steel
''' workbook back through Ui.Cell to check which named cells were written. A successful sync
''' disables its button, clears its status label and moves to the next tab, which Ui.Synced checks.
''' Invalid input or a worksheet error keeps the button on and the tab shown. Values copied from the
''' frame are numbered table*10000 + row*100 + column, so each read-back value names the table, row
''' and column it came from.
''' </summary>
Public Class SyncTests

    <Fact>
    Sub SyncInput_WritesTheInputCells()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.comboCE.Text = "Exception 2"
                   ' Choosing negative design writes 2 to MomentRegion, while Location keeps the
                   ' model's 0.4.
                   u.Form.obDesignNeg.Checked = True
                   u.Click(u.Form.cmdSyncInput)
                   Assert.Equal("Exception 2", u.Cell("CodeExc"))
                   Assert.Equal(0.4, u.Cell("Location"))
                   Assert.Equal(2.0, u.Cell("MomentRegion"))
                   u.Synced(u.Form.cmdSyncInput, u.Form.lbInputStatus, 2)
               End Sub)
    End Sub

    <Fact>
    Sub SyncP1_WritesTheProperties()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.tbProp1.Text = "0.9"
                   ' tbProp9b goes to the cell under ClassCD, which the model had set to 24.
                   u.Form.tbProp9b.Text = "23"
                   u.Click(u.Form.cmdSyncP1)
                   Assert.Equal(0.9, u.Cell("Prop1"))
                   Assert.Equal(23.0, u.Cell("ClassCD", 1, 0))
                   u.Synced(u.Form.cmdSyncP1, u.Form.lbP1Status, 3)
               End Sub)
    End Sub

    <Fact>
    Sub InvalidEntry_KeepsItsTabUnsynchronised()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   ' An empty resistance factor fails validation. The message is shown, the status
                   ' keeps its text, the button stays on and the P1 tab (index 2) stays selected.
                   u.Form.tbProp1.Text = ""
                   u.Click(u.Form.cmdSyncP1)
                   Assert.Equal("Steel Resistance Factor is INVALID", u.Messages.Last())
                   Assert.NotEqual("", u.Form.lbP1Status.Text)
                   Assert.True(u.Form.cmdSyncP1.Enabled)
                   Assert.Equal(2, u.Form.SSTab1.SelectedIndex)
                   ' A reduction factor of -1 is refused on the D2 tab (index 9). Contains is used
                   ' so that any later messages don't affect the check.
                   u.Form.tb2D6.Text = "-1"
                   u.Click(u.Form.cmdSyncD2)
                   Assert.Contains("Mr Reduction Factor is INVALID", u.Messages)
                   Assert.NotEqual("", u.Form.lbD2Status.Text)
                   Assert.True(u.Form.cmdSyncD2.Enabled)
                   Assert.Equal(9, u.Form.SSTab1.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Sub SyncP2_WritesTheGirderAndTheChosenClass()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   ' The 1000 typed here becomes 1000000000 in P2aP6, the same million factor used
                   ' when 985 is loaded.
                   u.Form.tb2aProp6.Text = "1000"
                   ' The sync opens a Dialog3, and this Action answers it with the plastic option
                   ' and OK.
                   u.Answers.Enqueue(New Action(Of Form)(Sub(f) Ui.Choose(True, f)))
                   u.Click(u.Form.cmdSyncP2)
                   Assert.Equal(1000000000.0, u.Cell("P2aP6"))
                   Assert.Equal("W610x125", u.Cell("SectionName1"))
                   ' The model's SectionClass of 3 is written one cell to its right.
                   Assert.Equal(3.0, u.Cell("SectionClass", 0, 1))
                   u.Synced(u.Form.cmdSyncP2, u.Form.lbP2Status, 4)
               End Sub)
    End Sub

    <Fact>
    Sub SyncP2_Class2_PlasticKeepsTheClass_ElasticWritesClass3()
        Ui.Run(Sub(u)
                   ' With class 2, the plastic answer keeps 2 and leaves the cell below blank. The
                   ' elastic answer writes 3 and puts 1 below it.
                   u.LoadModels(steel:=Sub(wb) Models.Write(wb.DefinedName("SectionClass").Ranges.First().FirstCell(), "2"))
                   u.Answers.Enqueue(New Action(Of Form)(Sub(f) Ui.Choose(True, f)))
                   u.Click(u.Form.cmdSyncP2)
                   Assert.Equal(2.0, u.Cell("SectionClass", 0, 1))
                   Assert.Equal("", u.Cell("SectionClass", 1, 1))
                   ' The first sync disabled the button, and PerformClick does nothing on a
                   ' disabled button.
                   u.Form.cmdSyncP2.Enabled = True
                   u.Answers.Enqueue(New Action(Of Form)(Sub(f) Ui.Choose(False, f)))
                   u.Click(u.Form.cmdSyncP2)
                   Assert.Equal(3.0, u.Cell("SectionClass", 0, 1))
                   Assert.Equal(1.0, u.Cell("SectionClass", 1, 1))
               End Sub)
    End Sub

    <Fact>
    Sub SyncP3_WritesTheDeck()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.tb3Prop1.Text = "2600"
                   ' The AA option is stored as the text "AA" in ExpCat.
                   u.Form.obCategoryAA.Checked = True
                   u.Click(u.Form.cmdSyncP3)
                   Assert.Equal(2600.0, u.Cell("P3P1pos"))
                   Assert.Equal("AA", u.Cell("ExpCat"))
                   u.Synced(u.Form.cmdSyncP3, u.Form.lbP3Status, 5)
               End Sub)
    End Sub

    <Fact>
    Sub SyncL1_CopiesTheFrameResultsOfTheSpanAndLocation()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.coSpan.Text = "2"
                   u.Form.tb1L1.Text = "1.3"
                   u.Click(u.Form.cmdSyncL1)
                   ' Span 2 at 0.4 of 10 divisions is row (1 + 0.4) * 10 + 1 = 15 of the frame's tables.
                   Assert.Equal(1.3, u.Cell("MaxMoment", 2, 2))
                   ' 11502 is a first table's row 15, column 2.
                   Assert.Equal(11502.0, u.Cell("MaxMoment"))
                   ' 31506 is a third table's row 15, column 6.
                   Assert.Equal(31506.0, u.Cell("MaxShear", 1, 0))
                   ' 2.1 is the value of _UDL12 on the frame's DEAD sheet.
                   Assert.Equal(2.1, u.Cell("LperMeter", 0, 1))
                   Assert.Equal(11506.0, u.Cell("DSmom", 1, 0))
                   u.Synced(u.Form.cmdSyncL1, u.Form.lbL1Status, 6)
               End Sub)
    End Sub

    <Fact>
    Sub SyncL2_CopiesTheFrameResultsAndTheLoads3Boxes()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.coSpan.Text = "2"
                   ' Every text box in both load-case groups gets 5, so any 5.0 read back was
                   ' typed here.
                   u.Form.ob1Lb.Checked = True
                   For Each box In u.Form.gbLC.Controls.OfType(Of TextBox).Concat(u.Form.gbLC2.Controls.OfType(Of TextBox))
                       box.Text = "5"
                   Next
                   u.Form.tb2L11.Text = "1.1"
                   u.Click(u.Form.cmdSyncL2)
                   Assert.Equal(1.1, u.Cell("LiveLFactors"))
                   ' Row 15 again: 11502 and 11504 come from first tables at columns 2 and 4, and
                   ' 21503 from a second table at column 3.
                   Assert.Equal(11502.0, u.Cell("MaxMtruck"))
                   Assert.Equal(11504.0, u.Cell("PedPMcS"))
                   Assert.Equal(21503.0, u.Cell("ThCont", 10, 0))
                   Assert.Equal(5.0, u.Cell("ExtGirder", 2, 4))
                   Assert.Equal(5.0, u.Cell("FLSShear", 1, 0))
                   u.Synced(u.Form.cmdSyncL2, u.Form.lbL2Status, 8)
               End Sub)
    End Sub

    <Fact>
    Sub SyncD1_WritesTheDesignChecks()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.tb1D8.Text = "50"
                   u.Click(u.Form.cmdSyncD1)
                   ' years changes from the model's 75 to 50, while Resistance1 keeps 5000.
                   Assert.Equal(50.0, u.Cell("years"))
                   Assert.Equal(5000.0, u.Cell("Resistance1"))
                   ' 20403 is a second table's row 4, column 3, not the row 15 used by the load
                   ' tabs.
                   Assert.Equal(20403.0, u.Cell("TSDef"))
                   u.Synced(u.Form.cmdSyncD1, u.Form.lbD1Status, 9)
               End Sub)
    End Sub

    <Fact>
    Sub SyncD1_StopsAtTheFirstWorksheetThatReportsAnError()
        Ui.Run(Sub(u)
                   u.LoadModels(steel:=Sub(wb)
                                           ' Two worksheets report errors, but the last message
                                           ' names only SLS-P, the first of them.
                                           wb.DefinedName("ErrSLSP").Ranges.First().FirstCell().Value = 1
                                           wb.DefinedName("ErrSLSN").Ranges.First().FirstCell().Value = 1
                                       End Sub)
                   u.Click(u.Form.cmdSyncD1)
                   Assert.Equal("ERROR on SLS-P Worksheet" & vbCr & "Click OK to Fix, Click Cancel to Continue", u.Messages.Last())
                   ' The status asks for a fix and the button stays on, so the tab still counts as
                   ' unsynchronised.
                   Assert.Equal("Fix Error(s) Reported on Worksheet(s)", u.Form.lbD1Status.Text)
                   Assert.True(u.Form.cmdSyncD1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub SyncD2_WritesTheShearConnectors()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.tb2D1.Text = "22"
                   u.Form.tb2D4b.Text = "4"
                   u.Form.tbSpacingS.Text = "500"
                   ' Choosing obTFno clears the 1 that SpacingS+1,2 held.
                   u.Form.obTFno.Checked = True
                   u.Click(u.Form.cmdSyncD2)
                   Assert.Equal(22.0, u.Cell("ShearCon1"))
                   Assert.Equal(4.0, u.Cell("NmbrStudsPos", 1, 0))
                   Assert.Equal(500.0, u.Cell("SpacingS"))
                   Assert.Equal("", u.Cell("SpacingS", 1, 2))
                   u.Synced(u.Form.cmdSyncD2, u.Form.lbD2Status, 10)
               End Sub)
    End Sub

    <Fact>
    Sub SyncAll_SyncsEveryTabThenEnablesPrinting_LeavingATabFlagsItAgain()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   ' This supplies the answer for the Dialog3 that the P2 step opens during sync
                   ' all.
                   u.Answers.Enqueue(New Action(Of Form)(Sub(f) Ui.Choose(True, f)))
                   u.Click(u.Form.cmdSyncAll)
                   ' None of the eight sync buttons may remain enabled.
                   Assert.Equal(0, {u.Form.cmdSyncInput, u.Form.cmdSyncP1, u.Form.cmdSyncP2, u.Form.cmdSyncP3, u.Form.cmdSyncL1,
                                    u.Form.cmdSyncL2, u.Form.cmdSyncD1, u.Form.cmdSyncD2}.Count(Function(b) b.Enabled))
                   Assert.True(u.Form.cmdPrint.Enabled)
                   Assert.Equal("", u.Form.Label185.Text)
                   u.Form.SSTab1.SelectedIndex = 3
                   ' Focusing the tab control first makes the next Focus a real move into
                   ' tb2Prop1, and DoEvents lets the resulting focus events run before the checks.
                   u.Form.SSTab1.Focus()
                   u.Form.tb2Prop1.Focus()
                   Application.DoEvents()
                   ' Entering a P2 box turns the P2 and D2 syncs back on and printing off, while
                   ' P1 stays synchronised.
                   Assert.False(u.Form.cmdSyncP1.Enabled)
                   Assert.True(u.Form.cmdSyncP2.Enabled And u.Form.cmdSyncD2.Enabled)
                   Assert.False(u.Form.cmdPrint.Enabled)
                   Assert.Equal("All Tabs Not Synchronized - Printing Disabled", u.Form.Label185.Text)
               End Sub)
    End Sub
End Class
