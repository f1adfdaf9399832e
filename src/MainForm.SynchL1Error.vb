' Shows the given text in an exclamation message box titled BRIDGsteel, then stores it in
' SynchErrorMessage and returns True.
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    '##########################################################################
    '##########################################################################
    Public Function SynchL1Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "BRIDGsteel")
        ' MsgBox blocks, so the field is set only after the user closes the box.
        SynchErrorMessage = EM
        Return True
    End Function
    '==========================================================================
End Class
