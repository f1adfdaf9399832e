Imports System.Xml.XPath
Imports System.Drawing.Drawing2D
Imports System.Math
Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Синхронизация"
#Region "Ошибка синхронизации"
    ''' <summary>
    ''' Blocks on the modal warning, then always returns True once dismissed.
    ''' </summary>
    Public Function SynchL2Error(ByVal EM As String) As Boolean
        MsgBox(EM, MsgBoxStyle.Exclamation, "BRIDGsteel")
        SynchErrorMessage = EM
        Return True
    End Function
#End Region
#End Region
End Class
