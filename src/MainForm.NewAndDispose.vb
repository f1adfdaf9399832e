' Sets up construction and teardown for the main window and declares the tab pages, buttons,
' status labels and form-level state that the rest of this partial class shares. The constructor
' has InitializeComponent build the controls before any other code can use them. Dispose frees the
' designer's component container and then hands off to the base form.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit dispose, not when called from
		' finalization.
		If Disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer

	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents cmdLoad As System.Windows.Forms.Button
	Public WithEvents cmdPath As System.Windows.Forms.Button
	Public WithEvents TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents lbP1Status As System.Windows.Forms.Label
	Public WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents cmdSyncP2 As System.Windows.Forms.Button
	Public WithEvents lbP2Status As System.Windows.Forms.Label
	Public WithEvents TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents lbP3Status As System.Windows.Forms.Label
	Public WithEvents cmdSyncP3 As System.Windows.Forms.Button
	Public WithEvents TabPage4 As System.Windows.Forms.TabPage
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl

	''' <summary>
	''' Visual Basic upper bounds are inclusive, so this grid is 426 rows by 13 columns (indices
	''' 0–425 and 0–12).
	''' </summary>
	Public StdSections(425, 12) As String
	Private nonNumberEntered As Boolean = False

	Public SBSini1 As Short = 0
	Public SBSini2 As Short = 0
	Public MyBytes As Long = 0

	''' <summary>
	''' One Excel Global instance is created along with the form, giving its code access to Excel's
	''' application-level members.
	''' </summary>
	Friend ExcelGlobal_definst As New Excel.Global

End Class
