' Keeps the tabs, print controls and Excel workbook of the partial MainForm in step with user
' actions. When the tab control loses focus, the current tab and every later tab are flagged as
' needing synchronization, and printing is turned off while any sync button is enabled. Text boxes
' select all their text on entry, and again on a click that arrives shortly afterwards. The design
' option buttons refill the location combo box and then call ShowHideSheets. HideSheet and
' ShowSheet switch a worksheet's visibility in xlSteel and the matching print check box.
' Form-level fields such as Loading, FileStatus, SteelStatus, EnterTime, DivSuper and Valid are
' shared state.
Option Strict Off
Option Explicit On

Imports Excel = Microsoft.Office.Interop.Excel

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    '*****************LostFocus - ALL Tabs that require updating****************************
    Private Sub SSTab1_LostFocus(sender As Object, e As EventArgs) Handles SSTab1.LostFocus

        ' Starts False and is set True below if any of the eight sync buttons is enabled after the
        ' tab branch has run.
        Dim Resync As Boolean = False
        If Not Loading Then
            ' SelectedIndex becomes a string here and Val turns it back into a number, so every
            ' branch compares it numerically.
            Dim TabSelection = SSTab1.SelectedIndex.ToString
            ' The control that now has focus is the one that took it from the tabs. When it is a
            ' load button, the handler leaves straight away so a load does not flag tabs as stale,
            ' but lbD2Status has already been cleared by then.
            Dim Focus As String = Me.ActiveControl.Name 'what button was clicked to cause the LostFocus event
            lbD2Status.Text = ""
            If Focus = "cmdLoadSteel" Or Focus = "cmdLoad" Then Exit Sub
            ' The branches cascade, and each one flags the selected tab and every tab after it.
            ' For example, index 3 flags P2 through D2 and leaves Input and P1 as they were.
            ' Nothing is enabled unless both FileStatus and SteelStatus are "Loaded", and no
            ' branch ever disables a button.
            If (Val(TabSelection) = 0 Or Val(TabSelection) = 1) And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbInputStatus.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncInput.Enabled = True
                lbP1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP1.Enabled = True
                lbP2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP2.Enabled = True
                lbP3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP3.Enabled = True
                lbL1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL1.Enabled = True
                ' L2 and L3 share cmdSyncL2, so the L2 label sends the user to the button on the
                ' Loads 3 tab.
                lbL2Status.Text = "Click Synchronize Button on Loads 3 to Update " & lbSteelFilename.Text
                lbL3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL2.Enabled = True
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 2 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbP1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP1.Enabled = True
                lbP2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP2.Enabled = True
                lbP3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP3.Enabled = True
                lbL1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL1.Enabled = True
                lbL2Status.Text = "Click Synchronize Button on Loads 3 to Update " & lbSteelFilename.Text
                lbL3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL2.Enabled = True
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 3 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbP2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP2.Enabled = True
                lbP3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP3.Enabled = True
                lbL1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL1.Enabled = True
                lbL2Status.Text = "Click Synchronize Button on Loads 3 to Update " & lbSteelFilename.Text
                lbL3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL2.Enabled = True
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 4 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbP3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncP3.Enabled = True
                lbL1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL1.Enabled = True
                lbL2Status.Text = "Click Synchronize Button on Loads 3 to Update " & lbSteelFilename.Text
                lbL3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL2.Enabled = True
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 5 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbL1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL1.Enabled = True
                lbL2Status.Text = "Click Synchronize Button on Loads 3 to Update " & lbSteelFilename.Text
                lbL3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL2.Enabled = True
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 6 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbL2Status.Text = "Click Synchronize Button on Loads 3 to Update " & lbSteelFilename.Text
                lbL3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL2.Enabled = True
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 7 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbL3Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncL2.Enabled = True
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 8 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbD1Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD1.Enabled = True
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            ElseIf Val(TabSelection) = 9 And FileStatus = "Loaded" And SteelStatus = "Loaded" Then
                lbD2Status.Text = "Click Synchronize Button to Update " & lbSteelFilename.Text
                cmdSyncD2.Enabled = True
            End If
            ' All eight buttons are checked, including ones enabled by an earlier focus loss, so
            ' printing stays off until every button has been disabled by other code.
            If cmdSyncInput.Enabled Then
                Resync = True
            End If
            If cmdSyncP1.Enabled Then
                Resync = True
            End If
            If cmdSyncP2.Enabled Then
                Resync = True
            End If
            If cmdSyncP3.Enabled Then
                Resync = True
            End If
            If cmdSyncL1.Enabled Then
                Resync = True
            End If
            If cmdSyncL2.Enabled Then
                Resync = True
            End If
            If cmdSyncD1.Enabled Then
                Resync = True
            End If
            If cmdSyncD2.Enabled Then
                Resync = True
            End If
            ' Any tab that is out of sync disables printing and offers Synchronize All instead.
            If Resync Then
                Me.Label185.Text = "All Tabs Not Synchronized - Printing Disabled"
                Me.cmdSyncAll.Enabled = True
                Me.cmdPrint.Enabled = False
            Else
                Me.Label185.Text = ""
                Me.cmdSyncAll.Enabled = False
                Me.cmdPrint.Enabled = True
            End If
        End If
    End Sub

    '*****************All Textboxes - AutoSelect ****************************
    Private Sub AutoSelectEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Records when the box was entered so AutoSelectClick can tell the click that gave focus
        ' from a later click. DateAndTime.Timer counts seconds since midnight.
        EnterTime = DateAndTime.Timer
        ' Selecting from 0 for the full length highlights the whole text, so typing replaces it.
        With CType(sender, TextBox)
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    ''' <summary>
    ''' Clicking into a text box raises Enter and then Click, and the mouse click moves the caret,
    ''' which would undo the selection made on Enter. A click within 0.25 s of entry therefore
    ''' reselects the text. For example, entry at 100.10 and a click at 100.30 gives 0.20, so the
    ''' text is reselected. A click at 101.00 gives 0.90, and the caret stays where the user
    ''' clicked. Across midnight the difference is negative and also counts as a continuation.
    ''' </summary>
    Private Sub AutoSelectClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ClickTime As Double
        Dim Clicked As Double

        ClickTime = DateAndTime.Timer
        Clicked = ClickTime - EnterTime
        If Clicked < 0.25 Then
            'continuation from enter
            With CType(sender, TextBox)
                .SelectionStart = 0
                .SelectionLength = Len(.Text)
            End With
        End If
    End Sub
    '*****************CmdHelp - P1 Tab - Show Section Selection Dialog****************************
    Private Sub cmdHelpP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The help text is built line by line, with vbCr as the line break, and shown in a single
        ' information box.
        Dim HelpMsg As String

        HelpMsg = "Click a Member Name/Length Box to select it and Show the Actions Dialog:" & vbCr
        HelpMsg = HelpMsg & "    -the Load button loads the Section Properties of the selected Member" & vbCr
        HelpMsg = HelpMsg & "    -the Synchronize button loads these Properties and Synchronizes the Section" & vbCr
        HelpMsg = HelpMsg & "    -the Modify button shows the Modify Properties Dialog (see below)" & vbCr
        HelpMsg = HelpMsg & "    -the Cancel button does what all Cancel buttons do" & vbCr & vbCr

        HelpMsg = HelpMsg & "The Modify Properties Dialog is used to Change the following:" & vbCr
        HelpMsg = HelpMsg & "   - Section Number of Member selected may be changed to: " & vbCr
        HelpMsg = HelpMsg & "        - New: the first available unused Section Number" & vbCr
        HelpMsg = HelpMsg & "        - Current: the number of the Current Section (the one now displayed)" & vbCr
        HelpMsg = HelpMsg & "        - Other: any existing Section Number (subject to Grouping rules)" & vbCr
        HelpMsg = HelpMsg & "   - Length of selected Member" & vbCr
        HelpMsg = HelpMsg & "   - Profile of the Span of the Member selected" & vbCr
        HelpMsg = HelpMsg & "   - Number of Members in this Span" & vbCr & vbCr

        HelpMsg = HelpMsg & "   Only 1 change at a time is allowed" & vbCr & vbCr

        HelpMsg = HelpMsg & "All Members using the Current Section properties are displayed with a Black border" & vbCr
        HelpMsg = HelpMsg & "Synchronized Sections are shown in Black Type" & vbCr
        HelpMsg = HelpMsg & "Sections Not Synchronized are shown in Crimson Type" & vbCr
        HelpMsg = HelpMsg & "All Sections must be Synchronized to Continue"

        MsgBox(HelpMsg, vbInformation, "BRIDGsteel")


    End Sub

    ''' <summary>
    ''' Keeps MainLocation current whenever the form is moved.
    ''' </summary>
    Private Sub MainForm_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        MainLocation = DesktopLocation
    End Sub

    '******************obDesignPos and obDesignNeg CheckedChanged - Design Moment Location and Force and the Load combobox****************
    Private Sub obDesign_CheckedChanged(sender As Object, e As EventArgs) Handles obDesignNeg.CheckedChanged, obDesignPos.CheckedChanged
        Dim cbLocation As Short
        Dim DesignIncrement As Single
        Dim DesignLocation As String
        Dim obName As String

        ' Any run-time error jumps to the debug label, which reports the error number and
        ' description.
        On Error GoTo debug
        'Exit if FileStatus not set - occurs durraing FormLoad
        If FileStatus = Nothing Then Exit Sub

        'Have to have a Workbook
        If SteelStatus <> "Loaded" And SteelStatus <> "Loading" Then
            ' "Loading" is also accepted so the handler can run while a workbook load is still in
            ' progress.
            MsgBox("Steel Design XL Workbook NOT Loaded", vbCritical, "BRIDGsteel")
            Exit Sub
        End If

        ' Option Strict Off lets sender be used late-bound here and in the Checked test below.
        obName = sender.Name

        'obDesign.CheckedChanged Event seems to be fired twice - most likely when Design button is clicked this/these button(s) are unchecked?
        'Unless the box is checked - our interest in taking any actio
        'this routine gets executed once when button is checked, once when it is unchecked (we want to do something once because it was checked)
        If sender.Checked = False Then Exit Sub

        ' The list is cleared first so repeated checks do not pile up duplicate locations.
        coLocation.Items.Clear()

        ' Each design point is a fraction of the span. For example, DivSuper = 10 gives 0.1, and
        ' the loop adds 11 entries from 0.000 to 1.000.
        DesignIncrement = 1 / DivSuper  'Number of Design Points - Driven by Super/Sub Divisions
        ' In validated or validation mode every point is offered and the text is left blank for
        ' the user to choose. In any other mode a single fixed point is used.
        If Valid = "Y" Or Valid = "R" Then  'Run Validated or in Validation mode only
            For cbLocation = 0 To DivSuper
                DesignLocation = Format(DesignIncrement * cbLocation, "0.000")
                coLocation.Items.Add(DesignLocation)
            Next
            coLocation.Text = ""
        Else
            'No location was specified in the Run File
            If Int(DivSuper / 2) * 2 = DivSuper Then  'Even  - pick one division below midspan
                coLocation.Text = Format(DesignIncrement * (DivSuper / 2 - 1), "0.000")
            Else
                coLocation.Text = Format(DesignIncrement * ((DivSuper - 1) / 2), "0.000")
            End If
            ' Adding only this value means the drop-down offers nothing else.
            coLocation.Items.Add(coLocation.Text)
            MsgBox("Demo Mode, Design Restricted to 1 Location", vbInformation, "BRIDGsteel")
        End If


        ' Both handled buttons enable the two boxes. Case Else disables and clears them for any
        ' other sender.
        Select Case obName

            Case "obDesignPos"
                tb2L18a.Enabled = True
                tb2L18b.Enabled = True

            Case "obDesignNeg"
                tb2L18a.Enabled = True
                tb2L18b.Enabled = True

            Case Else
                tb2L18a.Enabled = False
                tb2L18b.Enabled = False
                tb2L18a.Text = ""
                tb2L18b.Text = ""

        End Select

        'Hide any Designs not being performed
        ShowHideSheets()
        ' Keeps the normal path out of the error handler below it.
        Exit Sub

debug:
        Dim Probmsg As String
        Probmsg = "Error Number (obDesign_CheckedChanged) " & Err.Number & " " & Err.Description
        MsgBox(Probmsg, vbExclamation, "BRIDGsteel")
    End Sub
    ''' <summary>
    ''' Sets the named sheet to xlSheetVeryHidden, which Excel's own Unhide command cannot reverse,
    ''' so only code can show it again. The print check box "cbPrint" &amp; cbNmbr in gbPrint (for
    ''' example "cbPrint3") is disabled and unchecked so the hidden sheet cannot stay selected for
    ''' printing. That control is assumed to be a CheckBox.
    ''' </summary>
    Private Sub HideSheet(Sheet As String, cbNmbr As String)

        On Error GoTo debug
        ' wv is shared and is overwritten on every call. A sheet name that does not exist raises
        ' an error, which goes to the handler.
        wv = xlSteel.Worksheets(Sheet)
        wv.Visible = Excel.XlSheetVisibility.xlSheetVeryHidden

        For Each ctl As Control In gbPrint.Controls
            If ctl.Name = "cbPrint" & cbNmbr Then
                ctl.Enabled = False
                CType(ctl, CheckBox).Checked = False
            End If
        Next

        Exit Sub
debug:
        Dim Probmsg As String
        Probmsg = "Error Number (HideSheet) " & Err.Number & " " & Err.Description
        MsgBox(Probmsg, vbExclamation, "BRIDGsteel")


    End Sub
    ''' <summary>
    ''' Makes the sheet visible again and re-enables its print check box. The box is not rechecked,
    ''' so the user has to select it for printing again.
    ''' </summary>
    Private Sub ShowSheet(Sheet As String, cbNmbr As String)
        On Error GoTo debug
        wv = xlSteel.Worksheets(Sheet)
        wv.Visible = Excel.XlSheetVisibility.xlSheetVisible
        For Each ctl As Control In gbPrint.Controls
            ' The name is matched the same way as in HideSheet, so the same cbNmbr pairs the sheet
            ' with its check box.
            If ctl.Name = "cbPrint" & cbNmbr Then ctl.Enabled = True
        Next

        Exit Sub
' The message names the routine so a failure here can be told apart from one in HideSheet.
debug:
        Dim Probmsg As String
        Probmsg = "Error Number (ShowSheet) " & Err.Number & " " & Err.Description
        MsgBox(Probmsg, vbExclamation, "BRIDGsteel")

    End Sub
End Class
