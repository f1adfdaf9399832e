' Loads a BRIDGframe Excel model into the form and gates loading of a steel model. cmdLoad_Click
' asks for confirmation if a design is already loaded, then calls LoadFile. LoadFile takes the
' model folder from settings and asks for one once if the saved value is the default folder. It
' then opens the chosen .xlsm workbook, sets wd to its DEFINE sheet, shows Excel and calls
' LoadData. Errors are sorted by number in LoadFile's handler. cmdLoadSteel_Click only calls
' LoadSteelFile when FileStatus is "Loaded".
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO
Imports System.Runtime.InteropServices
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdSyncL2 As System.Windows.Forms.Button
    Public WithEvents lbL2Status As System.Windows.Forms.Label
    Public WithEvents lbL3Status As System.Windows.Forms.Label
    Public WithEvents cbPrint35 As System.Windows.Forms.CheckBox
    Public WithEvents cbPrint34 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Any error here jumps to an empty label, so it is dropped without a message.
    ''' </summary>
    Private Sub cmdLoad_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdLoad.Click
        On Error GoTo EventError
        Dim response As Short, msg As String
        If FileStatus = "Loaded" Then
            msg = "CAUTION, Currently Open Design Will Be Replaced"
            msg = msg & vbCr & "Press OK to Continue"
            response = MsgBox(msg, vbOKCancel, "BRIDGsteel")
            If response = vbCancel Then Exit Sub
        End If
        LoadFile()
        Exit Sub
EventError:
    End Sub
    Private Sub LoadFile()
        Dim s, Start, StLen As Short
        Dim CheckWeld As Boolean, errMsg As String

        CheckWeld = False
        On Error GoTo EventError

        FilePath = My.Settings.BRIDGframePath
        ' If the folder dialog is cancelled, FilePath stays at the default and the file dialog
        ' opens there.
        If FilePath = "C:\Users\Default\Documents\" Then
            Dim fbd As FolderBrowserDialog = New FolderBrowserDialog()
            fbd.Description = "Select Folder where BRIDGframe Excel Model Files are Saved"
            Dim result As DialogResult = fbd.ShowDialog()
            If result = DialogResult.OK Then
                FilePath = fbd.SelectedPath
                My.Settings.BRIDGframePath = FilePath
                My.Settings.Save()
                lbPath.Text = FilePath
            End If
        End If

        CommonDialog1Open.Title = "Open BRIDGframe Excel Model"
        CommonDialog1Open.InitialDirectory = FilePath
        CommonDialog1Open.Filter = "Excel Files (*.xlsm)|*.xlsm"
        CommonDialog1Open.FilterIndex = 2

        If Not CommonDialog1Open.ShowDialog() = DialogResult.OK Then
            Exit Sub
        Else
            MyFile = CommonDialog1Open.FileName
        End If

        ' Determine the start of the actual filename.
        Start = 1
        StLen = Len(MyFile)
        ' Leaves Start one past the last path separator. For "C:\a\b.xlsm" (length 11), the separators
        ' are at 3 and 5, so Start is 6.
        Do
            s = InStr(Start, MyFile, IO.Path.DirectorySeparatorChar)
            If s = 0 Then Exit Do
            Start = s + 1
        Loop

        ' Strip out the path and display the filename.
        If Start > 1 Then
            ' Start - 2 drops the trailing separator. For "C:\a\b.xlsm", Start is 6, so Left takes
            ' 4 characters, "C:\a". Right takes 11 - 6 + 1 = 6 characters, "b.xlsm".
            lbPath.Text = Strings.Left(MyFile, Start - 2)
            lbFilename.Text = Strings.Right(MyFile, StLen - Start + 1)

            Dim fileNameTest As String = Path.GetFileName(MyFile)
            Dim processRunning As Boolean = False
            Dim proc As Process

            ' A main window title containing the file name is taken to mean the workbook is
            ' already open.
            For Each proc In Process.GetProcesses
                Dim procname As String = proc.MainWindowTitle
                If procname.Contains(fileNameTest) Then
                    processRunning = True
                    Exit For
                End If
            Next proc

            If processRunning = True Then
                ' An already open workbook is bound with GetObject rather than opened a second
                ' time in a new Excel instance.
                xlBook = GetObject(MyFile)
            Else
                Dim xlApp As New Excel.Application
                xlBook = xlApp.Workbooks.Open(MyFile)
            End If
            ' wd must be set before LoadData runs, because LoadData is reached only after this
            ' line.
            wd = xlBook.Worksheets("DEFINE")
            ' The form is hidden while Excel and the workbook window are made visible, then shown
            ' again.
            Me.Hide()
            xlBook.Application.Visible = True
            xlBook.Windows(1).Visible = True
            Me.Show()

            LoadData()
        End If
        Exit Sub
EventError:
        Cursor.Current = Cursors.Default
        Me.Show()
        ' Errors 429 and any unlisted number end the whole program with End. Error 432 clears the
        ' filename label and FileStatus. Error 9 only shows a message and leaves both as they
        ' were.
        Select Case Err.Number
            Case 429
                'File is Locked (Read Only) - BRIDGsteel stopped
                MsgBox("File is Locked (Read Only) - BRIDGsteel will now end", vbExclamation, "BRIDGsteel")
                lbFilename.Text = ""
                FileStatus = ""
                End
            Case 432
                MsgBox("File Not Found", vbExclamation, "BRIDGsteel")
                lbFilename.Text = ""
                FileStatus = ""
            Case 9
                MsgBox("File Loaded is NOT a BRIDGframe File", vbExclamation, "BRIDGsteel")
            Case Else
                errMsg = "Error Number " & Err.Number & " " & Err.Description
                errMsg = errMsg & vbCr & "BRIDGsteel will now end"
                MsgBox(errMsg, vbExclamation, "BRIDGsteel")
                End
        End Select
    End Sub
    ''' <summary>
    ''' A steel model can only be loaded on top of a loaded BRIDGframe design. An existing steel
    ''' design is replaced only after OK is pressed.
    ''' </summary>
    Private Sub cmdLoadSteel_Click(sender As Object, e As EventArgs) Handles cmdLoadSteel.Click
        On Error GoTo EventError
        Dim response As Short, msg As String
        If FileStatus <> "Loaded" Then
            msg = "BRIDGframe Model Must Be  Loaded"
            msg = msg & vbCr & "Before Loading a BRIDGsteel Model"
            response = MsgBox(msg, vbOKOnly, "BRIDGsteel")
            Exit Sub
        End If
        If SteelStatus = "Loaded" Then
            msg = "CAUTION, Currently Open Steel Design Will Be Replaced"
            msg = msg & vbCr & "Press OK to Continue"
            response = MsgBox(msg, vbOKCancel, "BRIDGsteel")
            If response = vbCancel Then Exit Sub
        End If
        LoadSteelFile()
        Exit Sub
EventError:
    End Sub
End Class
