''' <summary>
''' Drives the main form through start-up and model loading, running each test on the shared UI
''' thread from Ui.Run and answering file and message dialogs from the Answers queue. Each test
''' builds fresh workbooks in a temporary folder with Models, optionally altered by a callback
''' before saving. It then checks what the form's controls show and which messages were raised. A
''' steel model can only follow a frame model, and LoadModels queues the frame path, the steel path,
''' two OKs and a Yes in the order their dialogs appear.
''' </summary>
Public Class StartAndLoadTests

    <Fact>
    Sub Start_ShowsTheLicenceStateAndTheSavedFolders()
        Ui.Run(Sub(u)
                   Assert.Contains("License Status: Not Licensed", u.Form.Label7.Text)
                   Assert.Contains("Computer ID: " & Environment.MachineName, u.Form.Label7.Text)
                   ' Ui.Start stores the temporary folder as both saved paths before the form
                   ' opens, so both labels show it.
                   Assert.Equal(u.Folder, u.Form.lbPath.Text)
                   Assert.Equal(u.Folder, u.Form.lbSteelPath.Text)
                   Assert.Equal(11, u.Form.SSTab1.TabCount)
               End Sub)
    End Sub

    <Fact>
    Sub LoadFrame_FillsTheProjectAndTheSpans()
        Ui.Run(Sub(u)
                   ' The path is queued before the click so that the open dialog finds its answer
                   ' when the Ui timer reaches it.
                   u.Answers.Enqueue(Models.Frame(u.Folder))
                   u.Click(u.Form.cmdLoad)
                   Assert.Equal("Bridge 7", u.Form.tbProject0.Text)
                   Assert.Equal("Frame.xlsm", u.Form.lbFilename.Text)
                   Assert.Equal(u.Folder, u.Form.lbPath.Text)
                   ' The list has two entries because the frame's DEFINE sheet sets NmbrSpans=2.
                   Assert.Equal({"1", "2"}, u.Form.coSpan.Items.Cast(Of String)())
                   Assert.Equal("Haunch", u.Form.lb1LD3.Text)
               End Sub)
    End Sub

    <Fact>
    Sub LoadFrame_WithoutDefine_IsRefused()
        Ui.Run(Sub(u)
                   ' The callback deletes DEFINE before saving, so the loaded workbook lacks that
                   ' sheet.
                   u.Answers.Enqueue(Models.Frame(u.Folder, Sub(wb) wb.Worksheet("DEFINE").Delete()))
                   u.Click(u.Form.cmdLoad)
                   Assert.Equal({"File Loaded is NOT a BRIDGframe File"}, u.Messages)
                   Assert.Equal("", u.Form.tbProject0.Text)
               End Sub)
    End Sub

    <Fact>
    Sub LoadSteel_FillsTheTabsWithTheDemoLocation()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   Assert.Contains("Demo Mode, Design Restricted to 1 Location", u.Messages)
                   ' The steel model holds 0.4, which the box shows to three decimals.
                   Assert.Equal("0.400", u.Form.coLocation.Text)
                   Assert.Equal("0.95", u.Form.tbProp1.Text)
                   ' P2aP6 holds 985000000, and the box shows it divided by a million.
                   Assert.Equal("985", u.Form.tb2aProp6.Text)
                   Assert.Equal("50", u.Form.tb3Prop3.Text)
                   ' This value comes from DSmom's block at offset 0,3.
                   Assert.Equal("1.25", u.Form.tb1LD1a.Text)
                   Assert.Equal("0.9", u.Form.tb2L11.Text)
                   Assert.Equal("C1", u.Form.comboD3.Text)
                   Assert.Equal("19", u.Form.tb2D1.Text)
                   Assert.True(u.Form.cmdSyncInput.Enabled)
                   ' Printing stays off until every tab has been synchronised.
                   Assert.False(u.Form.cmdPrint.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub LoadSteel_AMissingName_IsReportedAndTheFormStaysUsable()
        Ui.Run(Sub(u)
                   u.LoadModels(steel:=Sub(wb) wb.DefinedNames.Delete("VibLF"))
                   ' Only the start of the message, the routine name and error 1004, is checked.
                   Assert.StartsWith("Error Number - LoadSteelData() 1004", u.Messages.Last())
                   Assert.True(u.Form.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub LoadSteel_BeforeTheFrameModel_IsRefused()
        Ui.Run(Sub(u)
                   u.Click(u.Form.cmdLoadSteel)
                   ' The double space is part of the program's message and must match exactly.
                   Assert.Equal({"BRIDGframe Model Must Be  Loaded" & vbCr & "Before Loading a BRIDGsteel Model"}, u.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub ShowHideP1_ShowsTheFrameValueThatDiffers()
        Ui.Run(Sub(u)
                   ' SpanE is set to 210000, which differs from the frame's 200000 for span 1. The
                   ' P1 tab shows the steel value in the box and the frame value in the checked
                   ' cbProp5.
                   u.LoadModels(steel:=Sub(wb) Models.Write(wb.DefinedName("SpanE").Ranges.First().FirstCell(), "210000"))
                   u.Form.SSTab1.SelectedIndex = 2
                   Assert.Equal("210000", u.Form.tbProp5.Text)
                   Assert.True(u.Form.cbProp5.Visible And u.Form.cbProp5.Checked)
                   Assert.Equal("200000", u.Form.cbProp5.Text)
                   Assert.False(u.Form.cbProp8.Visible)
                   Assert.True(u.Form.cmdImport.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub FillFactors_FillsTheWingwallFactor()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   ' The 1.3 comes from DSmom's block at offset 9,3.
                   Assert.Equal("1.3", u.Form.tb1LU5a.Text)
                   Assert.True(u.Form.cbWingwall.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub ShowHideSheets_HidesTheOtherRegionAndItsPrintBox()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   Dim hidden = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVeryHidden
                   Assert.Equal(hidden, u.Form.xlSteel.Worksheets("SLS-N").Visible)
                   Assert.Equal(hidden, u.Form.xlSteel.Worksheets("SLS-P (2)").Visible)
                   Assert.NotEqual(hidden, u.Form.xlSteel.Worksheets("SLS-P").Visible)
                   Assert.False(u.Form.cbPrint15.Enabled)
                   Assert.True(u.Form.cbPrint12.Enabled)
               End Sub)
    End Sub
End Class
