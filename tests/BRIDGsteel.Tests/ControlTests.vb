Imports System.Net
Imports System.Threading

Public Class ControlTests

    <Fact>
    Sub SetDefaultPath_KeepsTheFolderForTheNextStart()
        ' A fresh random folder, so the value read back on the second start cannot be left over
        ' from an earlier run.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        StartProgram(folder)
        ' The second start passes Nothing and only reads the labels; each start has its own
        ' AppDomain, so the folder can only reach lbPath through what the first start stored.
        Assert.Equal({folder, "C:\Users\Default\Documents\"}, StartProgram(Nothing))
    End Sub

    ''' <summary>
    ''' Starts BRIDGsteel.exe as its start command does, with its own configuration, in a domain of its
    ''' own; returns the File tab's two folders, then sets the BRIDGframe folder if one is given.
    ''' </summary>
    Private Shared Function StartProgram(folder As String) As String()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BRIDGsteel.exe")
        ' ApplicationBase lets the new domain load this test assembly, which holds Program, and
        ' ConfigurationFile makes My.Settings there read the program's own .config rather than the
        ' test runner's.
        Dim domain = AppDomain.CreateDomain("BRIDGsteel", Nothing, New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = exe & ".config"})
        ' Program derives from MarshalByRefObject, so it is created inside the new domain and
        ' started is a proxy; Run executes there.
        Dim started = CType(domain.CreateInstanceAndUnwrap(GetType(Program).Assembly.FullName, GetType(Program).FullName), Program)
        Return started.Run(exe, folder)
    End Function

    Private Class Program
        Inherits MarshalByRefObject
        Private folder As String
        Private shown As String()
        ''' <summary>
        ''' Set when Started ends, whether it succeeds or throws, so Run need not wait out its
        ''' timeout.
        ''' </summary>
        Private ReadOnly done As New ManualResetEventSlim()

        Function Run(exe As String, folder As String) As String()
            Me.folder = folder
            ' Application.Idle is raised per thread, so the handler is added on the thread that
            ' will run the program's message loop; ExecuteAssembly does not return while the
            ' program is open.
            Dim main As New Thread(Sub()
                                       AddHandler Application.Idle, AddressOf Started
                                       AppDomain.CurrentDomain.ExecuteAssembly(exe)
                                   End Sub) With {.IsBackground = True}
            ' Windows Forms needs a single-threaded apartment, and it must be set before Start.
            main.SetApartmentState(ApartmentState.STA)
            main.Start()
            ' On timeout, shown is still Nothing, so the test fails instead of hanging; the
            ' background thread does not keep the process alive.
            done.Wait(TimeSpan.FromSeconds(60))
            Return shown
        End Function

        ''' <summary>The program's first idle moment, on its own thread, with MainForm shown.</summary>
        Private Sub Started(sender As Object, e As EventArgs)
            ' Idle fires each time the loop empties, so the handler removes itself to run once per
            ' start.
            RemoveHandler Application.Idle, AddressOf Started
            Try
                Ui.Attach(Application.OpenForms.OfType(Of Global.BRIDGsteel.MainForm)().First(),
                          Sub(u)
                              shown = {u.Form.lbPath.Text, u.Form.lbSteelPath.Text}
                              If folder Is Nothing Then Exit Sub
                              u.Form.lbPath.Text = folder
                              ' The second start's check expects this click to have stored
                              ' lbPath's text for the next run.
                              u.Click(u.Form.cmdPath)
                          End Sub)
            Finally
                done.Set()
            End Try
        End Sub
    End Class

    <Fact>
    Sub Tutorial_DownloadsTheExample_UnzipExtractsIt_ABrokenDownloadIsNotComplete()
        Dim zip = New MemoryStream()
        Using archive As New Ionic.Zip.ZipFile()
            archive.AddEntry("Example.xlsx", "example")
            archive.Save(zip)
        End Using
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:18765/")
        listener.Start()
        Dim server As New Thread(Sub()
                                     Dim context = listener.GetContext()
                                     ' Both responses announce the full length, so the second,
                                     ' which sends half and then aborts, leaves the client short
                                     ' of the announced size.
                                     context.Response.ContentLength64 = zip.Length
                                     context.Response.OutputStream.Write(zip.ToArray(), 0, CInt(zip.Length))
                                     context.Response.Close()
                                     ' The second download breaks off halfway.
                                     context = listener.GetContext()
                                     context.Response.ContentLength64 = zip.Length
                                     context.Response.OutputStream.Write(zip.ToArray(), 0, CInt(zip.Length) \ 2)
                                     context.Response.Abort()
                                 End Sub)
        server.Start()
        Ui.Run(Sub(u)
                   Global.BRIDGsteel.My.MySettings.Default("DownloadLocation") = "http://127.0.0.1:18765/"
                   u.Click(u.Form.cmdTutorial)
                   WaitForMessages(u, 1)
                   Assert.Equal("Download Complete" & vbCr & "Click the Unzip Button", u.Messages.Single())
                   Assert.True(File.Exists(Path.Combine(u.Folder, "BRIDGsteel Example v.zip")))
                   Assert.True(u.Form.cmdUnzip.Visible)
                   u.Click(u.Form.cmdUnzip)
                   Assert.Equal("example", File.ReadAllText(Path.Combine(u.Folder, "Example.xlsx")))
                   Assert.False(u.Form.cmdUnzip.Visible)
                   u.Answers.Enqueue(DialogResult.OK)
                   u.Click(u.Form.cmdTutorial)
                   ' u.Messages still holds the first download's message, so a count of 4 waits
                   ' for three more after the second click.
                   WaitForMessages(u, 4)
                   Assert.StartsWith("File NOT Downloaded", u.Messages.Last())
                   Assert.False(u.Form.cmdUnzip.Visible)
               End Sub)
        listener.Stop()
    End Sub

    ''' <summary>
    ''' Pumps the calling thread's messages every 20 ms until u.Messages reaches count or 20 seconds
    ''' pass; it never fails on its own and leaves that to the caller's assertions.
    ''' </summary>
    Private Shared Sub WaitForMessages(u As Ui, count As Integer)
        Dim waited = Stopwatch.StartNew()
        While u.Messages.Count < count And waited.Elapsed.TotalSeconds < 20
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Sub GetLicense_ShowsTheComputerId()
        Ui.Run(Sub(u)
                   u.Click(u.Form.cmdGetLicense)
                   ' The machine name must be followed directly by vbCr, so nothing else may share
                   ' the message's first line.
                   Assert.StartsWith("Computer ID: " & Environment.MachineName & vbCr, u.Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Sub DesignRegion_RebuildsTheDemoLocationAndShowsItsSheets()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.obDesignNeg.Checked = True
                   Assert.Equal({"0.400"}, u.Form.coLocation.Items.Cast(Of String)())
                   Assert.Equal("0.400", u.Form.coLocation.Text)
                   Dim hidden = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVeryHidden
                   Assert.Equal(hidden, u.Form.xlSteel.Worksheets("SLS-P").Visible)
                   Assert.NotEqual(hidden, u.Form.xlSteel.Worksheets("SLS-N").Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Choices_EnableOrShowTheBoxesTheyGovern()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Form.ob1Lb.Checked = True
                   Assert.True(u.Form.gbLC.Enabled And u.Form.gbLC2.Enabled)
                   Assert.False(u.Form.gbDL.Enabled Or u.Form.gbSIDL.Enabled)
                   Assert.NotEqual(Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVeryHidden, u.Form.xlSteel.Worksheets("SLS-P (2)").Visible)
                   u.Form.obCalcGirder.Checked = True
                   Assert.True(u.Form.tb2bProp1.Enabled)
                   Assert.False(u.Form.tb2aProp6.Enabled Or u.Form.comboSS.Enabled)
                   u.Form.cbD1a.Checked = False
                   Assert.False(u.Form.tb1D1a.Enabled Or u.Form.tb1D6.Enabled)
                   u.Form.cbD1b.Checked = True
                   u.Form.tb1D7.Text = "2000"
                   u.Form.cbD1b.Checked = False
                   Assert.Equal("4000", u.Form.tb1D7.Text)
                   Assert.False(u.Form.tb1D7.Enabled)
                   u.Form.cbProvideS.Checked = False
                   ' Control.Visible reports false for anything on an unshown tab page, so tab 9
                   ' is selected first to make a false result mean the box itself is hidden.
                   u.Form.SSTab1.SelectedIndex = 9
                   Assert.False(u.Form.tbSpacingS.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub LeavingTheAdttBox_ChecksItAsSyncD1Does()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   ' Tab 8 is shown so that tb1D7 and tb1D8 can take focus; moving focus to tb1D8
                   ' runs tb1D7's leave handling, and DoEvents lets the queued events finish
                   ' before the check.
                   u.Form.SSTab1.SelectedIndex = 8
                   u.Form.cbD1b.Checked = True
                   u.Form.tb1D7.Focus()
                   u.Form.tb1D7.Text = "0"
                   u.Form.tb1D8.Focus()
                   Application.DoEvents()
                   Assert.Equal("ADTT is INVALID", u.Messages.Last())
                   u.Form.cbD1b.Checked = False
                   ' Unticking cbD1b disables tb1D7, as the previous test shows, and a disabled
                   ' box cannot take focus.
                   u.Form.tb1D7.Enabled = True
                   u.Form.tb1D7.Focus()
                   u.Form.tb1D7.Text = "2500"
                   u.Form.tb1D8.Focus()
                   Application.DoEvents()
                   Assert.True(u.Form.cbD1b.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub Import_CopiesTheDifferingFrameValue()
        Ui.Run(Sub(u)
                   ' The steel model's YMS is set to 25000 so that it differs from the 26000 that
                   ' Import is expected to bring into tbProp8.
                   u.LoadModels(steel:=Sub(wb) Models.Write(wb.DefinedName("YMS").Ranges.First().FirstCell(), "25000"))
                   u.Click(u.Form.cmdImport)
                   Assert.Equal("26000", u.Form.tbProp8.Text)
                   Assert.False(u.Form.cbProp8.Visible Or u.Form.cmdImport.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub CalculateWidth_FillsBothWidths_ABlankAnswerChangesNothing()
        Ui.Run(Sub(u)
                   u.Answers.Enqueue("3000")
                   u.Answers.Enqueue("1000")
                   u.Click(u.Form.cmdCalcWidth)
                   Assert.Equal("3000", u.Form.tb3Prop1.Text)
                   Assert.Equal("2500", u.Form.tb3Prop2.Text)
                   u.Answers.Enqueue("")
                   u.Click(u.Form.cmdCalcWidth)
                   Assert.Equal("3000", u.Form.tb3Prop1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub CopyEI_PutsTheProductOnTheClipboard_AnInvalidIxIsRefused()
        Ui.Run(Sub(u)
                   u.LoadModels()
                   u.Click(u.Form.cmdCopyEI)
                   ' Compared as Doubles, so only the parsed value of the clipboard text counts,
                   ' not its formatting; CDbl parses in the current culture.
                   Assert.Equal(200000.0 * 985000000.0, CDbl(Clipboard.GetText()))
                   u.Form.tb2aProp6.Text = "x"
                   u.Click(u.Form.cmdCopyEI)
                   Assert.Equal("Ix is INVALID", u.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Sub Print_WritesTheTickedSheets_SelectAllSkipsHiddenOnes()
        Ui.Run(Sub(u)
                   u.Click(u.Form.cmdPrint)
                   Assert.Equal("BRIDGframe and BRIDGsteel Models Must Be Loaded Before Printing", u.Messages.Single())
                   u.LoadModels(forceSync:=DialogResult.No)
                   u.Click(u.Form.cmdSelectAll)
                   Assert.True(u.Form.cbPrint12.Checked)
                   Assert.False(u.Form.cbPrint15.Checked)
                   u.Click(u.Form.cmdSelectNone)
                   Assert.False(u.Form.cbPrint12.Checked)
                   u.Form.cbPrint0.Checked = True
                   u.Form.cbPrint20.Checked = True
                   u.Click(u.Form.cmdPrint)
                   ' The stub's PrintOut appends to the workbook's file name with ".prn" added, so
                   ' the print of Steel.xlsx lands here.
                   Dim printed = File.ReadAllText(Path.Combine(u.Folder, "Steel.xlsx.prn"))
                   Assert.Contains("Unlicensed Copy", printed)
                   Assert.Contains("Span 1, x/L Location 0.400", printed)
                   ' The stub writes header texts unchanged, so an Excel header code such as &10
                   ' appears verbatim.
                   Assert.Contains("&10SHEAR", printed)
                   Assert.Contains("450", printed)
               End Sub)
    End Sub
End Class
