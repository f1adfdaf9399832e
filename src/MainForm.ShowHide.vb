Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the model folders saved by cmdPath, cmdSteelPath and the load dialogs.
    ''' </summary>
    Private Sub ReadIni()
        FilePath = My.Settings.BRIDGframePath
        SteelPath = My.Settings.MySteelPath
        lbPath.Text = FilePath
        lbSteelPath.Text = SteelPath
    End Sub

    ''' <summary>
    ''' Compares the Properties 1 values with the BRIDGframe model's for the span. Each value that
    ''' differs shows its checkbox, ticked, with the BRIDGframe value as its text; Import shows
    ''' while any differs.
    ''' </summary>
    Private Sub ShowHideP1()
        Dim Differs As Boolean = False
        If ShowHideP1Value(cbProp5, tbProp5, SpanE) Then Differs = True
        If ShowHideP1Value(cbProp8, tbProp8, YMS) Then Differs = True
        If ShowHideP1Value(cbProp9, tbProp9, ClassCD) Then Differs = True
        If ShowHideP1Value(cbProp9b, tbProp9b, Density) Then Differs = True
        cmdImport.Visible = Differs
        lbP1Import.Visible = Differs
    End Sub

    Private Function ShowHideP1Value(cbProp As CheckBox, tbProp As TextBox, FrameValue As String) As Boolean
        Dim Differs As Boolean = (tbProp.Text <> FrameValue)
        cbProp.Text = FrameValue
        cbProp.Checked = Differs
        cbProp.Visible = Differs
        Return Differs
    End Function

    ''' <summary>
    ''' Fills in the wingwall factor that LoadSteelData leaves out, and ticks cbWingwall when the
    ''' chosen wingwall factor holds a value. Called while WS1 is unprotected, so ws stays on WS1.
    ''' </summary>
    Private Sub FillFactors()
        If ob1LUa.Checked Then
            tb1LU5a.Text = xlSteel.Worksheets("DEAD-SIDL").Range("DSmom").Offset(9, 3).Value
            cbWingwall.Checked = (tb1LU5a.Text <> "")
        Else
            cbWingwall.Checked = (tb1LU5b.Text <> "")
        End If
    End Sub

    ''' <summary>
    ''' Hides the design sheets that are not performed and shows the rest, with their print
    ''' checkboxes. The "(2)" sheets are used only with load combinations (ob1Lb).
    ''' </summary>
    Private Sub ShowHideSheets()
        Dim Positive As Boolean = obDesignPos.Checked
        ShowHideSheet("SLS-P", "12", Positive)
        ShowHideSheet("ULS-P 1&2", "13", Positive)
        ShowHideSheet("ULS-P 3&4", "14", Positive)
        ShowHideSheet("SLS-N", "15", Not Positive)
        ShowHideSheet("ULS-N 1&2", "16", Not Positive)
        ShowHideSheet("SLS-P (2)", "21", ob1Lb.Checked And Positive)
        ShowHideSheet("ULS-P 1&2 (2)", "22", ob1Lb.Checked And Positive)
        ShowHideSheet("SLS-N (2)", "23", ob1Lb.Checked And Not Positive)
        ShowHideSheet("ULS-N 1&2 (2)", "24", ob1Lb.Checked And Not Positive)
        ShowHideSheet("Vf Mf (2)", "25", ob1Lb.Checked)
        ShowHideSheet("SHEAR (2)", "26", ob1Lb.Checked)
        ShowHideSheet("Mr STD", "3", obInputGirder.Checked)
        ShowHideSheet("Mr CUST", "4", obCalcGirder.Checked)
    End Sub

    Private Sub ShowHideSheet(Sheet As String, cbNmbr As String, Shown As Boolean)
        If Shown Then
            ShowSheet(Sheet, cbNmbr)
        Else
            HideSheet(Sheet, cbNmbr)
        End If
    End Sub

    Function SynchD1Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "BRIDGsteel")
        SynchErrorMessage = EM
        Return True
    End Function

End Class
