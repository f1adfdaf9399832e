' Shows the error text in a warning box, keeps it in SynchErrorMessage, and returns True.
Imports System.Math
Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Synchronization"
#Region "Synchronization Error"
    Public Function SynchL2Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "BRIDGsteel")
        SynchErrorMessage = EM
        ' The result is True for every message.
        Return True
    End Function
#End Region
#End Region
End Class
