' Declares MainForm's controls and the form-wide state: text boxes, labels, two radio buttons and
' a combo box for input, plus public fields for Excel workbooks and worksheets, file names, status
' text and numeric settings. Because the class is Partial, every part of MainForm compiles into
' one class and shares these fields directly. Being public, the fields can also be read or
' replaced from outside the form.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports Ionic.Zip
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any part of the class bind handlers to these controls with Handles clauses,
    ''' and rebinds them whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents tb3L13b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L13a As System.Windows.Forms.TextBox
    Friend WithEvents tb3L12b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L12a As System.Windows.Forms.TextBox
    Friend WithEvents lb3L11 As System.Windows.Forms.Label
    Friend WithEvents tb3L11b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L11a As System.Windows.Forms.TextBox
    Friend WithEvents lb3L10 As System.Windows.Forms.Label
    Friend WithEvents tb3L10b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L10a As System.Windows.Forms.TextBox
    Friend WithEvents lb3L9 As System.Windows.Forms.Label
    Friend WithEvents tb3L9b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L9a As System.Windows.Forms.TextBox
    Friend WithEvents lb3L8 As System.Windows.Forms.Label
    Friend WithEvents tb3L8b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L8a As System.Windows.Forms.TextBox
    Friend WithEvents lb3L7 As System.Windows.Forms.Label
    Friend WithEvents tb3L7b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L7a As System.Windows.Forms.TextBox
    Friend WithEvents Label221 As System.Windows.Forms.Label
    Friend WithEvents lb3L6 As System.Windows.Forms.Label
    Friend WithEvents tb3L6b As System.Windows.Forms.TextBox
    Friend WithEvents tb3L6a As System.Windows.Forms.TextBox
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label224 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents obCategoryAA As System.Windows.Forms.RadioButton
    Friend WithEvents obCategoryA As System.Windows.Forms.RadioButton
    Friend WithEvents tb3Prop3 As System.Windows.Forms.TextBox
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comboCE As System.Windows.Forms.ComboBox
    Friend WithEvents tbRebar As System.Windows.Forms.TextBox

    Public FileStatus As String
    Public SteelStatus As String
    ''' <summary>
    ''' The message of the last entry that a Synchronize check refused (set by the SynchXxError
    ''' functions), which the tab's status label shows after the sync.
    ''' </summary>
    Public SynchErrorMessage As String
    Public Loading As Boolean
    Public MainLocation As Drawing.Point
    ''' <summary>
    ''' These are COM interop references, so the Excel process they belong to stays alive until they
    ''' are released and collected.
    ''' </summary>
    Public xlBook As Excel.Workbook
    Public xlSteel As Excel.Workbook
    ''' <summary>
    ''' A single As clause types every name in the list, so all fourteen variables here are
    ''' Excel.Worksheet references.
    ''' </summary>
    Public wd, wi, ws, wws, wss, wf2, ws2, wf, wg, wl, wl2, wn1, wn2, wv As Excel.Worksheet
    Public wslsn As Excel.Worksheet
    ''' <summary>
    ''' By the same rule, both MyFile and MySteelFile are strings.
    ''' </summary>
    Public MyFile, MySteelFile As String
    ''' <summary>
    ''' Int16 holds only -32768 to 32767, so larger values overflow when assigned.
    ''' </summary>
    Public DivSuper As Int16
    Public EnterTime As Double
    Public Side As String
    Public YMS As String ' Name correction for old yellow book
    Public ClassCD As String
    Public SpanE As String
    Public Density As String
    Public GClass As Int16
    ''' <summary>
    ''' Without WithEvents, no Handles clause can name this worker, so its events can only be wired
    ''' with AddHandler.
    ''' </summary>
    Private _backgroundworker1 As System.ComponentModel.BackgroundWorker
End Class
