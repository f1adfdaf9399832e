' Prints Excel sheets for the form, manages the default-path buttons, checks for the model
' workbook, and handles form load and close. PrintTitle fills and prints a hidden title sheet with
' a fixed print area. PrintTable builds a print area around a start cell from title and body
' sizes, then prints it one page wide. Both routines pick a header from the shared Valid and
' ExpDate fields, follow the preview checkbox, and clear the print area afterwards. CountRows and
' IsExcel read the model workbook xlBook through the shared ws and wd fields, and the load handler
' wires text-box events before it calls ReadIni.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts consecutive non-blank cells downward from Start on MySheet and returns the count
    ''' through MyRows; for example, with B5 to B7 filled and B8 blank, Start "B5" gives 3.
    ''' </summary>
    Private Sub CountRows(ByRef MySheet As String, ByRef Start As String, ByRef MyRows As Integer)

        ws = xlBook.Worksheets.Item(MySheet)
        ws.Range(Start).Select()
        MyRows = 0
        ' A blank first cell leaves MyRows at 0 without entering the loop.
        If ws.Range(Start).Offset(0, 0).Value Is Nothing Then Exit Sub

        While (True)
            Dim MyData As String = ws.Range(Start).Offset(MyRows, 0).Value
            ' VB string comparison treats a Nothing cell value as equal to "", so the first empty
            ' cell ends the count; the loop has no other exit, so it needs a blank cell below the
            ' data.
            If MyData = "" Then Exit Sub
            MyRows = MyRows + 1
        End While


    End Sub

    ''' <summary>
    ''' Puts the two title lines into A10 and A11 of the Titles sheet in xlSteel and prints A1:J45
    ''' with a project header.
    ''' </summary>
    Private Sub PrintTitle(ByRef MyTitle1 As String, ByRef MyTitle2 As String, ByRef MyProject As String)

        ws = xlSteel.Worksheets.Item("Titles")
        ' The sheet is made visible and active so that ActiveSheet.PageSetup and SelectedSheets
        ' below refer to it; it is hidden again at the end.
        ws.Visible = Excel.XlSheetVisibility.xlSheetVisible
        ws.Activate()
        ws.Range("A10").Value = MyTitle1
        ws.Range("A11").Value = MyTitle2

        ' &12 and &10 are Excel header font-size codes, vbLf breaks the line, and &D prints the
        ' date.
        Dim LHeader As String = "&12Northwind Structural Co." + "&10" + vbLf + MyProject + vbLf
        ' Only a Valid of "Y" or "R" counts as licensed, and only then is the expiry date shown.
        If Valid = "Y" Or Valid = "R" Then
            LHeader = LHeader + "Printed on &D     Licensed (" & ExpDate & ")"
        Else
            LHeader = LHeader + "Printed on &D     Unlicensed Copy"
        End If

        With xlSteel.ActiveSheet.PageSetup
            .PrintArea = "A1:J45"
            .CenterHeader = LHeader
            .LeftFooter = "&F" + vbCr + lbPath.Text
            .RightFooter = ""
            .RightMargin = ExcelGlobal_definst.Application.InchesToPoints(0.5)
            .TopMargin = ExcelGlobal_definst.Application.InchesToPoints(1.25)
            .BottomMargin = ExcelGlobal_definst.Application.InchesToPoints(0.75)
            .HeaderMargin = ExcelGlobal_definst.Application.InchesToPoints(0.5)
            .FooterMargin = ExcelGlobal_definst.Application.InchesToPoints(0.5)
            .LeftMargin = ExcelGlobal_definst.Application.InchesToPoints(0.75)
            .Orientation = Excel.XlPageOrientation.xlPortrait
            .Zoom = 100
            .FitToPagesWide = False
            .FitToPagesTall = False
        End With

        If cbPrintPreview.Checked Then
            ' PrintOut's positional arguments here are Copies 1, Preview True and Collate True;
            ' the branch below differs only by leaving Preview unset.
            xlSteel.Windows(1).SelectedSheets.PrintOut(, , 1, True, , , True)
        Else
            xlSteel.Windows(1).SelectedSheets.PrintOut(, , 1, , , , True)
        End If

        ' Clearing the print area keeps the fixed A1:J45 range from staying set on the sheet after
        ' printing.
        ws.PageSetup.PrintArea = ""
        ws.Range("A1").Select()
        ws.Visible = Excel.XlSheetVisibility.xlSheetHidden

    End Sub

    ''' <summary>
    ''' Prints rows from TitleHeight above Start down through BodyHeight rows, across TitleWidth
    ''' columns; for example, Start "C10" with TitleHeight 3, BodyHeight 20 and TitleWidth 5 gives
    ''' C7:G29.
    ''' </summary>
    Private Sub PrintTable(ByRef MyProject As String, ByRef Start As String, ByRef TitleWidth As Short, ByRef TitleHeight As Short, ByRef BodyHeight As Short, ByRef TitleRows As String, ByRef TitleCols As String, ByRef Sheet As String)

        On Error GoTo ErrHandler

        ws = xlSteel.ActiveSheet
        Dim StartRow As Short = ws.Range(Start).Row
        Dim StartCol As Short = ws.Range(Start).Column

        Dim HArea2, HArea3 As Excel.Range
        ' If TitleHeight is larger than the rows above Start, Cells raises an error, and control
        ' goes to ErrHandler.
        HArea2 = ws.Cells(StartRow - TitleHeight, StartCol)
        HArea3 = ws.Cells(StartRow + BodyHeight - 1, StartCol + TitleWidth - 1)

        Dim HArea As Excel.Range
        HArea = ws.Range(HArea2, HArea3)
        HArea.Select()

        Dim HWidth As Double
        ' Range width is in points, so dividing by 72 gives inches.
        HWidth = (HArea.Width / 72)

        Dim LHeader As String
        Dim WWW As String

        Dim MyWidth As Double
        Dim MyHeight As Double

        Dim PS As New Printing.PageSettings
        Dim PSize As Printing.PaperSize = PS.PaperSize

        ' PaperSize dimensions are in hundredths of an inch, so dividing by 100 gives inches.
        MyWidth = (PSize.Width / 100)
        MyHeight = (PSize.Height / 100)

        Dim T0, T1, T2, T3, T4 As String

        T0 = tbProject0.Text
        T1 = tbProject1.Text
        T2 = tbProject2.Text
        T3 = tbProject3.Text
        T4 = tbProject4.Text

        LHeader = "&12Northwind Structural Co." & "&10" & vbLf & MyProject + vbLf
        If Valid = "Y" Or Valid = "R" Then
            WWW = "Licensed (" & ExpDate & ")"
        Else
            WWW = "NOT Licensed"
        End If

        ' With the default arguments, Address returns an absolute reference such as "$C$7:$G$29",
        ' which PageSetup.PrintArea accepts.
        Dim MyPrintArea As String = HArea.Address(, , Excel.XlReferenceStyle.xlA1, ,)

        With ws.PageSetup
            .PrintArea = MyPrintArea
            .LeftHeader = T2 + vbLf + T4 + vbLf + T3
            .CenterHeader = vbLf + T0 + vbLf + T1
            .RightHeader = "Northwind Structural Co." + vbLf + "555-010-0199" + vbLf + WWW
            .LeftFooter = "&08 &F"
            .CenterFooter = "&10" + Sheet
            .RightFooter = "&10Page &P of &N"
            .RightMargin = ExcelGlobal_definst.Application.InchesToPoints(0.5)
            .TopMargin = ExcelGlobal_definst.Application.InchesToPoints(1.15)
            .BottomMargin = ExcelGlobal_definst.Application.InchesToPoints(0.75)
            .HeaderMargin = ExcelGlobal_definst.Application.InchesToPoints(0.4)
            .FooterMargin = ExcelGlobal_definst.Application.InchesToPoints(0.4)
            .LeftMargin = ExcelGlobal_definst.Application.InchesToPoints(0.5)
            .Orientation = Excel.XlPageOrientation.xlPortrait
            ' Zoom False lets FitToPagesWide 1 with FitToPagesTall False scale the output to one
            ' page wide and as many pages tall as the data needs.
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = False
            .BlackAndWhite = True
        End With

        If cbPrintPreview.Checked Then
            xlSteel.Windows(1).SelectedSheets.PrintOut(, , 1, True, , , True)
        Else
            xlSteel.Windows(1).SelectedSheets.PrintOut(, , 1, , , , True)
        End If


        ' Print area and centre header are cleared so they don't carry over to the next print of
        ' this sheet.
        ws.PageSetup.PrintArea = ""
        ws.PageSetup.CenterHeader = ""
        ws.DisplayPageBreaks = False
        ws.Range("A1").Select()

        Exit Sub

ErrHandler:
        ' Error numbers 440 and 1004 show cancel messages, and any other error shows its number
        ' and description; every case leaves the sub without printing.
        Select Case Err.Number
            Case 440
                MsgBox("User Cancelled Anaysis Macro", vbExclamation, "BRIDGsteel")
            Case 1004
                MsgBox("User Cancelled Output Macro", vbExclamation, "BRIDGsteel")
            Case Else
                MsgBox("Error Number " & Err.Number & " " & Err.Description, vbExclamation, "BRIDGsteel")
        End Select
        Exit Sub

    End Sub

    ''' <summary>
    ''' The box shows OK and Cancel, and only OK saves the path to settings.
    ''' </summary>
    Private Sub cmdPath_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdPath.Click
        Dim msgtext As String = "Press OK to Change Default Path to:"
        msgtext = msgtext & vbCr & lbPath.Text
        Dim Reply As Short = MsgBox(msgtext, vbOKCancel, "BRIDGsteel")
        If Reply = vbOK Then
            FilePath = lbPath.Text
            My.Settings.BRIDGframePath = FilePath
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' Same confirm-then-save pattern as cmdPath_Click, but it stores the steel path in
    ''' MySteelPath.
    ''' </summary>
    Private Sub cmdSteelPath_Click(sender As Object, e As EventArgs) Handles cmdSteelPath.Click
        Dim msgtext As String = "Press OK to Change Default Path to:"
        msgtext = msgtext & vbCr & lbSteelPath.Text
        Dim Reply As Short = MsgBox(msgtext, vbOKCancel, "BRIDGsteel")
        If Reply = vbOK Then
            SteelPath = lbSteelPath.Text
            My.Settings.MySteelPath = SteelPath
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the displayed text of K9 on the DEFINE sheet is exactly "
    ''' Version", including the four leading spaces; any other text shows a not-found message and
    ''' returns False.
    ''' </summary>
    Private Function IsExcel() As Boolean

        On Error GoTo ErrHandler

        wd = xlBook.Worksheets.Item("DEFINE")
        If wd.Range("K9").Text = "    Version" Then
            Return True
        Else
            IsExcel = False
            MsgBox("Model Speadsheet NOT Found", vbExclamation, "BRIDGsteel")
            Exit Function
        End If

        Exit Function

ErrHandler:

        Select Case Err.Number
            ' This error number has an empty case, so control falls past the Select to the
            ' not-found message below, and the function returns False.
            Case -2147417848
            Case Else
                MsgBox("Error Number (cmdSyncI) " & Err.Number & " " & Err.Description, vbExclamation, "BRIDGsteel")
                IsExcel = False
                Exit Function
        End Select


        MsgBox("Model Speadsheet NOT Found", vbExclamation, "BRIDGsteel")
        IsExcel = False
        Exit Function

    End Function

    ''' <summary>
    ''' Shows the license details, resets the form state, closes the splash screen, attaches
    ''' auto-select handlers to text boxes, and then loads settings.
    ''' </summary>
    Private Sub MainForm_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        Dim TextOut As String

        TextOut = "Northwind Structural Co." & vbCr
        TextOut = TextOut & "Computer ID: " & SerialNum & vbCr
        TextOut = TextOut & "Expiry Date: " & ExpDate & vbCr
        TextOut = TextOut & "License Status: " & RegStatus

        Label7.Text = TextOut


        FileStatus = ""

        AcceptButton = cmdLoad

        MainLocation = DesktopLocation

        SSTab1.SelectedIndex = 0

        ProgressBar1.Visible = False
        lbProgress.Visible = False

        ' The splash screen closes and the form is shown before the handler wiring and ReadIni
        ' run.
        SplashScreen.Close()
        Show()

        ' Only two levels are searched: text boxes placed directly on a tab page or inside a group
        ' box on one, so text boxes nested deeper get no auto-select handlers.
        For Each tp As Control In SSTab1.Controls
            If TypeOf tp Is TabPage Then
                For Each ctl2 As Control In tp.Controls
                    If TypeOf ctl2 Is TextBox Then
                        AddHandler ctl2.Enter, AddressOf AutoSelectEnter
                        AddHandler ctl2.Click, AddressOf AutoSelectClick
                    End If
                    If TypeOf ctl2 Is GroupBox Then
                        For Each ctl3 As Control In ctl2.Controls
                            If TypeOf ctl3 Is TextBox Then
                                AddHandler ctl3.Enter, AddressOf AutoSelectEnter
                                AddHandler ctl3.Click, AddressOf AutoSelectClick
                            End If
                        Next ctl3
                    End If
                Next ctl2
            End If
        Next tp

        ReadIni()

    End Sub
    Private Sub MainForm_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        Loading = True

        Try

            ' Setting UserControl to False lets each Excel instance close once the program drops
            ' its references; the empty Catch ignores failures, such as a workbook that was never
            ' opened.
            xlBook.Application.UserControl = False
            xlSteel.Application.UserControl = False

        Catch ex As Exception
        End Try

        ' End stops the process at once, after the form has been disposed.
        Me.Dispose()
        End
    End Sub

End Class
