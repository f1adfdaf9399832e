Imports Microsoft.Office.Interop.Excel
Imports System.IO
Imports System.Net

Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick a BRIDGsteel workbook and opens it in Excel, reusing a copy that is
    ''' already open. It checks the workbook's version against ModelVersion, and only when both
    ''' checks pass does it show the workbook and call LoadSteelData. An error anywhere in the
    ''' method jumps to the handler at the end.
    ''' </summary>
    Private Sub LoadSteelFile()
        Dim ML As Short, mlast As Short, mleng As Short
        Dim SteelVer As String = Nothing
        Dim Myresp As String, MyMsg As String
        Dim fileIsOpen As Boolean = False
        On Error GoTo LoadSteelFile_ErrorHandler
        ' The Unzip button is shown again only after a later download of the example completes.
        cmdUnzip.Visible = False
        SteelPath = My.Settings.MySteelPath
        ' A saved path still equal to the Default profile folder is treated as never set, so the
        ' user picks a folder first. Cancelling that dialog still leads on to the file dialog.
        If SteelPath = "C:\Users\Default\Documents\" Then
            Dim FolderBrowser As New FolderBrowserDialog
            ' Show the FolderBrowserDialog.

            FolderBrowser.Description =
                "Select Folder where BRIDGsteel Excel Model Files are Saved"

            Dim DialogResult As DialogResult = FolderBrowser.ShowDialog()
            If DialogResult = Windows.Forms.DialogResult.OK Then
                SteelPath = FolderBrowser.SelectedPath
                My.Settings.MySteelPath = SteelPath
                My.Settings.Save()
                lbSteelPath.Text = SteelPath

                ' Accepting the download offer ends this load, and GetExampleFile fetches the
                ' example in the background.
                Myresp = MsgBox("Click OK to Download Example Workbook (BRIDGsteel Example v" & ModelVersion & ".zip)", vbOKCancel, "BRIDGsteel")
                If Myresp = vbOK Then
                    GetExampleFile()
                    Exit Sub
                End If
            End If
        End If
        ' Reset clears any title, filter or file name left over from an earlier use of the shared
        ' dialog.
        CommonDialog1Open.Reset()

        CommonDialog1Open.Title = "Open BRIDGsteel Excel Model"
        CommonDialog1Open.InitialDirectory = SteelPath
        CommonDialog1Open.Filter = "Excel Files (*.xlsx)|*.xlsx"
        CommonDialog1Open.FilterIndex = 2

        If CommonDialog1Open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            MySteelFile = CommonDialog1Open.FileName
        Else
            Exit Sub
        End If

        ' After the loop, mlast is one past the last directory separator. For "C:\Models\a.xlsx"
        ' the separators are at 3 and 10, so mlast is 11. SteelPath becomes "C:\Models", its first
        ' 9 characters without the trailing separator. The filename label gets the last 16 - 11 +
        ' 1 = 6 characters, "a.xlsx".
        mlast = 1
        mleng = Len(MySteelFile)
        Do
            ML = InStr(mlast, MySteelFile, IO.Path.DirectorySeparatorChar)
            If ML = 0 Then Exit Do
            mlast = ML + 1
        Loop
        If mlast > 1 Then
            SteelPath = Strings.Left(MySteelFile, mlast - 2)
            lbSteelPath.Text = SteelPath
            lbSteelFilename.Text = Strings.Right(MySteelFile, mleng - mlast + 1)
        End If

        ' A workbook already open in Excel is recognised by its file name appearing in some
        ' process's main window title. Any title that merely contains the name also counts.
        Dim myProcess As Process
        Dim MyTitle As String
        fileIsOpen = False
        Dim FileToCheck As String = Path.GetFileName(MySteelFile)
        For Each myProcess In Process.GetProcesses()
            MyTitle = myProcess.MainWindowTitle
            If MyTitle.Contains(FileToCheck) Then
                fileIsOpen = True
                Exit For
            End If
        Next
        If fileIsOpen Then
            ' GetObject with a path returns the workbook from the running instance instead of
            ' opening a second copy.
            xlSteel = GetObject(MySteelFile)
        Else
            Dim Xlapp As New Application
            xlSteel = Xlapp.Workbooks.Open(MySteelFile)
        End If

        ' A workbook without a WS1 sheet raises error 9 here, which the handler reports as not a
        ' BRIDGsteel file.
        ws = xlSteel.Worksheets("WS1")
        SteelVer = ws.Range("BRIDGsteelVersion").Text
        ' The file is rejected only when neither its second nor its fourth character is a dot.
        If Mid(SteelVer, 2, 1) <> "." And Mid(SteelVer, 4, 1) <> "." Then
            MsgBox("File Requested is Not a BRIDGsteel Model", MsgBoxStyle.Information, "BRIDGsteel")
            xlSteel.Application.UserControl = False
            Exit Sub
        End If

        ' With no ModelVersion, the program ends at once unless Valid is "N", which carries on
        ' without any version check. "OK" shows a notice and continues. Any other value must match
        ' SteelVer exactly, or the load stops.
        If ModelVersion = Nothing Then
            If Valid <> "N" Then End
        Else
            If ModelVersion = "OK" Then
                MyMsg = "Hey - Model Version: " & SteelVer
                MyMsg = MyMsg & vbCr & "has NOT been confirmed to be current"
                MsgBox(MyMsg, vbInformation, "BRIDGsteel")
            Else
                If SteelVer <> ModelVersion Then
                    MyMsg = "Model is Obsolete - Version " & ModelVersion & " Is Required"
                    MyMsg = MyMsg & vbCr & "Click OK to Download"
                    Myresp = MsgBox(MyMsg, vbOKCancel, "BRIDGsteel")
                    If Myresp = vbOK Then
                        GetExampleFile()
                    End If
                    ' The label is reset so the rejected file is not shown as loaded.
                    lbSteelFilename.Text = "Not Loaded"
                    Exit Sub
                End If
            End If
        End If

        ' The form is hidden while the Excel window and WS1 are brought up, then shown again
        ' before LoadSteelData runs.
        Me.Hide
        xlSteel.Application.Visible = True
        xlSteel.Windows(1).Visible = True
        ws.Activate()

        Me.Show()
        LoadSteelData()

        Exit Sub
LoadSteelFile_ErrorHandler:
        ' The cursor and the form are restored first, because the error may come after the form
        ' was hidden.
        Cursor.Current = Cursors.Default
        Me.Show()
        Select Case Err.Number
            Case 429
                MsgBox("File is Locked (Read Only)", vbExclamation, "BRIDGsteel")
            Case 432
                MsgBox("File Not Found", vbExclamation, "BRIDGsteel")
                ' A missing file also clears the filename label and SteelStatus.
                Me.lbSteelFilename.Text = ""
                SteelStatus = ""

            Case 9
                MsgBox("File Loaded is NOT a BRIDGsteel File", vbExclamation, "BRIDGsteel")

            Case Else
                MsgBox("Error Number " & Err.Number & " " & Err.Description, vbExclamation, "BRIDGsteel")
        End Select

    End Sub

    ''' <summary>
    ''' Downloads the example zip for ModelVersion into SteelPath in the background. Progress and
    ''' the result arrive through client_ProgressChanged and client_DownloadCompleted, and the
    ''' result decides whether the Unzip button appears.
    ''' </summary>
    Private Sub GetExampleFile()
        Dim Myresp As String
        Dim theClient As WebClient = New WebClient()
        ' The target is SteelPath joined with "/" and the zip name. Declining the delete still
        ' goes on to download to the same path.
        If File.Exists(SteelPath & "/BRIDGsteel Example v" & ModelVersion & ".zip") Then
            Myresp = MsgBox("Click OK to Delete Existing Copy of BRIDGsteel Example v" & ModelVersion & ".zip", vbOKCancel, "BRIDGsteel")
            If Myresp = vbOK Then
                Try
                    File.Delete(SteelPath & "/BRIDGsteel Example v" & ModelVersion & ".zip")
                Catch ex As IOException
                    MsgBox("Unable to Delete", vbExclamation, "BRIDGsteel")
                    Exit Sub
                Catch ex As Exception
                    MsgBox(ex.Message, vbExclamation, "BRIDGsteel")
                    Exit Sub
                End Try
            End If
        End If

        ' Each call makes its own WebClient, so these handlers are attached once per download.
        AddHandler theClient.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler theClient.DownloadFileCompleted, AddressOf client_DownloadCompleted
        ' MyBytes is reset so that the completion handler sees only this download's byte count.
        MyBytes = 0
        ProgressBar1.Visible = True
        lbProgress.Visible = True
        Try
            ' DownloadFileAsync returns at once, so this Catch sees only errors in starting the
            ' request. Failures during the transfer reach client_DownloadCompleted through
            ' e.Error. The zip name is appended directly to the DownloadLocation setting.
            theClient.DownloadFileAsync(
                New Uri(My.Settings.DownloadLocation & "BRIDGsteel Example v" & ModelVersion & ".zip"),
                SteelPath & "/BRIDGsteel Example v" & ModelVersion & ".zip")
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            ProgressBar1.Visible = False
            lbProgress.Visible = False
            Dim Msg As String = "Unable to Download BRIDGframe Example v" & ModelVersion & ".zip, Please try again later"
            Msg = Msg & vbCr & ex.Message
            MsgBox(Msg, vbExclamation, "BRIDGsteel")
        End Try
    End Sub

    Private Sub client_ProgressChanged(ByVal sender As Object,
                                       ByVal e As DownloadProgressChangedEventArgs)
        Dim recdbyte, totbyte, pct As Double
        Dim pctCurrent As Integer
        recdbyte = e.BytesReceived
        totbyte = e.TotalBytesToReceive
        pct = recdbyte / totbyte * 100
        ' Only a download with all its bytes (or with no length to compare) counts as received.
        If totbyte <= 0 Or recdbyte = totbyte Then MyBytes = e.BytesReceived
        Cursor.Current = Cursors.WaitCursor

        ' A server that sends no length gives a total of -1, and so no percentage to show.
        If totbyte <= 0 Then Exit Sub
        ' Truncation keeps the bar from rounding up early. For example, 1536 of 4096 bytes is 37.5
        ' percent, shown as 37.
        pctCurrent = Math.Truncate(pct)
        ProgressBar1.Value = pctCurrent

    End Sub

    ''' <summary>
    ''' Success needs both a full byte count, recorded by client_ProgressChanged, and no error. A
    ''' transfer whose final progress report never arrives leaves MyBytes at 0, and the Unzip button
    ''' stays hidden.
    ''' </summary>
    Private Sub client_DownloadCompleted(ByVal sender As Object,
                                       ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Cursor.Current = Cursors.Default
        ProgressBar1.Visible = False
        lbProgress.Visible = False
        Dim Msg As String
        If MyBytes > 0 And e.Error Is Nothing Then
            cmdUnzip.Visible = True
            Msg = "Download Complete"
            Msg = Msg & vbCr & "Click the Unzip Button"
        Else
            cmdUnzip.Visible = False
            Msg = "File NOT Downloaded"
            Msg = Msg & vbCr & "check internet connection or call support (555-010-0199)"

        End If
        MsgBox(Msg, vbInformation, "BRIDGsteel")
    End Sub

    ''' <summary>
    ''' Reads the project summary from named ranges on wd, and fills the span list and load labels
    ''' from sheets of xlBook. Any failure goes to the handler, which reports it under the LoadData
    ''' name.
    ''' </summary>
    Private Sub LoadData()
        Dim Msg As String
        On Error GoTo LoadData_ErrorHandler

        'load values into controls each time data sheet selected
        Cursor.Current = Cursors.WaitCursor
        FileStatus = "Loaded"

        'Workbook Summary
        tbProject0.Text = wd.Range("PName").Value
        tbProject1.Text = wd.Range("PNumber").Value
        tbProject2.Text = wd.Range("PClient").Value
        tbProject3.Text = wd.Range("PFirm").Value
        tbProject4.Text = wd.Range("PDesigner").Value
        tbProject5.Text = wd.Range("PDate").Value

        DivSuper = wd.Range("DivSuper").Value
        ' NoSpans limits which span cells are checked: D3 for span 1 always, D4 only with two or
        ' more spans, and D5 only with exactly three. A span is listed when its cell holds "2". So
        ' with NoSpans 2, D3 "2" and D4 "1", only "1" is offered.
        Dim NoSpans As Short = wd.Range("NmbrSpans").Value

        ws = xlBook.Worksheets("ws")
        Me.coSpan.Items.Clear()
        If ws.Range("D3").Value = "2" Then
            coSpan.Items.Add("1")
        End If
        If NoSpans > 1 Then
            If ws.Range("D4").Value = "2" Then
                coSpan.Items.Add("2")
            End If
        End If

        If NoSpans = 3 Then
            If ws.Range("D5").Value = "2" Then
                coSpan.Items.Add("3")
            End If
        End If

        ' With no listed span there is nothing to design, and End closes the whole program.
        If coSpan.Items.Count = 0 Then
            Msg = "At least 1 Span must be Concrete Deck on Steel Girders"
            Msg = Msg & vbCr & "Design Not Possible - BRIDGsteel will now End"
            MsgBox(Msg, vbInformation, "BRIDGsteel")
            End
        End If

        ' wf is reused for each load sheet in turn.
        wf = xlBook.Worksheets("DEAD")
        lb1LD1.Text = wf.Range("DeadD1").Value
        lb1LD2.Text = wf.Range("DeadD2").Value
        lb1LD3.Text = wf.Range("DeadD3").Value

        wf = xlBook.Worksheets("SIDL")
        lb1LU1.Text = wf.Range("SIDL1").Value
        lb1LU2.Text = wf.Range("SIDL2").Value
        lb1LU3.Text = wf.Range("SIDL3").Value
        lb1LU4.Text = wf.Range("SIDL4").Value

        wf = Nothing

        SSTab1.Focus()

        Cursor.Current = Cursors.Default
        Exit Sub
LoadData_ErrorHandler:
        Cursor.Current = Cursors.Default
        Me.Show()
        MsgBox("Error Number - LoadData() " & Err.Number & " " & Err.Description, _
                  vbExclamation, "BRIDGsteel")

    End Sub

End Class
