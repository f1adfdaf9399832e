' Stand-in for Microsoft Excel's interop assembly. Excel is a host program that cannot run here, so
' these classes keep only the members BRIDGsteel calls and do the file work through ClosedXML.
' Like Excel, a missing sheet raises error 9, and a missing name, a refused password or a write to
' a protected sheet raises error 1004. With no Excel window to save from, a workbook is saved to its
' file each time one of its sheets is protected again. With no printer, PrintOut appends the page
' headers and the text of the print area to the workbook's file name with ".prn" added.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Imitates the Excel interop objects over ClosedXML. Workbooks.Open loads one XLWorkbook, and
    ''' Sheets and Range look sheets and cells up in it. Each Worksheet is cached in
    ''' Workbook.Opened, so the same object and its PageSetup come back on every lookup. Unlike
    ''' Excel, ActiveSheet starts at the first worksheet rather than the tab saved in the file,
    ''' until Activate sets it, and SelectedSheets and PrintOut both go by that choice.
    ''' </summary>
    Public Enum XlSheetVisibility
        xlSheetHidden = 0
        xlSheetVeryHidden = 2
        xlSheetVisible = -1
    End Enum

    Public Enum XlPageOrientation
        xlPortrait = 1
        xlLandscape = 2
    End Enum

    Public Enum XlReferenceStyle
        xlA1 = 1
        xlR1C1 = -4150
    End Enum

    Public Class Application
        Public Property Visible As Boolean
        Public Property UserControl As Boolean

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return New Workbooks(Me)
            End Get
        End Property

        Public Function InchesToPoints(Inches As Double) As Double
            Return Inches * 72
        End Function
    End Class

    Public Class [Global]
        Public ReadOnly Property Application As New Application
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        Public Function Open(Filename As String) As Workbook
            Return New Workbook(app, Filename)
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Book As XLWorkbook
        Friend ReadOnly FileName As String
        Friend ReadOnly Opened As New Dictionary(Of IXLWorksheet, Worksheet)
        Friend Active As Worksheet
        Private ReadOnly window As New Window(Me)

        Public ReadOnly Property Application As Application

        Friend Sub New(app As Application, fileName As String)
            Application = app
            Me.FileName = fileName
            Book = New XLWorkbook(fileName)
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Me, Nothing)
            End Get
        End Property

        ''' <summary>
        ''' The index is ignored and the one window is always returned, unlike Excel, which indexes
        ''' its Windows collection.
        ''' </summary>
        Public ReadOnly Property Windows(Index As Integer) As Window
            Get
                Return window
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                If Active Is Nothing Then Active = Sheet(Book.Worksheets.First())
                Return Active
            End Get
        End Property

        Friend Function Sheet(found As IXLWorksheet) As Worksheet
            If Not Opened.ContainsKey(found) Then Opened(found) = New Worksheet(Me, found)
            Return Opened(found)
        End Function
    End Class

    Public Class Sheets
        Private ReadOnly owner As Workbook
        Private ReadOnly selected As Worksheet

        Friend Sub New(owner As Workbook, selected As Worksheet)
            Me.owner = owner
            Me.selected = selected
        End Sub

        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Dim found As IXLWorksheet = Nothing
                If TypeOf Index Is String Then
                    owner.Book.Worksheets.TryGetWorksheet(CStr(Index), found)
                ElseIf CInt(Index) >= 1 AndAlso CInt(Index) <= owner.Book.Worksheets.Count Then
                    found = owner.Book.Worksheet(CInt(Index))
                End If
                If found Is Nothing Then Throw New IndexOutOfRangeException("Subscript out of range")
                Return owner.Sheet(found)
            End Get
        End Property

        ''' <summary>
        ''' From, To, Copies and the other arguments are all ignored here, whereas Excel honours
        ''' them.
        ''' </summary>
        Public Sub PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing,
                            Optional Copies As Object = Nothing, Optional Preview As Object = Nothing,
                            Optional ActivePrinter As Object = Nothing, Optional PrintToFile As Object = Nothing,
                            Optional Collate As Object = Nothing)
            Dim ws = If(selected, CType(owner.ActiveSheet, Worksheet))
            Dim setup = ws.PageSetup
            Dim area = If(String.IsNullOrEmpty(setup.PrintArea), ws.UsedRange.Area, ws.Sheet.Range(setup.PrintArea.Replace("$", "")))
            Dim page As New List(Of String) From {
                String.Join(" | ", setup.LeftHeader, setup.CenterHeader, setup.RightHeader)}
            For Each row In area.Rows()
                page.Add(String.Join(vbTab, row.Cells().Select(Function(c) c.GetFormattedString())))
            Next
            page.Add(String.Join(" | ", setup.LeftFooter, setup.CenterFooter, setup.RightFooter))
            page.Add(vbFormFeed)
            File.AppendAllLines(owner.FileName & ".prn", page)
        End Sub
    End Class

    Public Class Window
        Private ReadOnly owner As Workbook

        Friend Sub New(owner As Workbook)
            Me.owner = owner
        End Sub

        Public Property Visible As Boolean

        Public ReadOnly Property SelectedSheets As Sheets
            Get
                Return New Sheets(owner, CType(owner.ActiveSheet, Worksheet))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Sheet As IXLWorksheet
        Private Shared ReadOnly CellAddress As New Regex("^\$?([A-Z]{1,3})\$?[0-9]+(:\$?([A-Z]{1,3})\$?[0-9]+)?$", RegexOptions.IgnoreCase)

        Friend Sub New(book As Workbook, sheet As IXLWorksheet)
            Me.Book = book
            Me.Sheet = sheet
        End Sub

        ''' <summary>
        ''' Starts blank for every sheet and is never loaded from or saved to the file, unlike
        ''' Excel's PageSetup, which reflects the page settings stored in the workbook.
        ''' </summary>
        Public ReadOnly Property PageSetup As New PageSetup
        Public Property DisplayPageBreaks As Boolean

        Public Property Visible As XlSheetVisibility
            Get
                Select Case Sheet.Visibility
                    Case XLWorksheetVisibility.Hidden : Return XlSheetVisibility.xlSheetHidden
                    Case XLWorksheetVisibility.VeryHidden : Return XlSheetVisibility.xlSheetVeryHidden
                    Case Else : Return XlSheetVisibility.xlSheetVisible
                End Select
            End Get
            Set(value As XlSheetVisibility)
                Select Case value
                    Case XlSheetVisibility.xlSheetHidden : Sheet.Visibility = XLWorksheetVisibility.Hidden
                    Case XlSheetVisibility.xlSheetVeryHidden : Sheet.Visibility = XLWorksheetVisibility.VeryHidden
                    Case Else : Sheet.Visibility = XLWorksheetVisibility.Visible
                End Select
            End Set
        End Property

        Public Sub Activate()
            Book.Active = Me
        End Sub

        ''' <summary>An A1 address, a defined name of this sheet or of the workbook, or two corner ranges.</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                ' Cell2 and Cell1 must both be Range objects here, while Excel also accepts an
                ' address string for either corner.
                If Cell2 IsNot Nothing Then
                    Return New Range(Me, Sheet.Range(CType(Cell1, Range).Area.FirstCell(), CType(Cell2, Range).Area.LastCell()))
                End If
                Dim name = CStr(Cell1)
                Dim address = CellAddress.Match(name)
                If address.Success AndAlso (address.Groups(1).Length < 3 OrElse String.Compare(address.Groups(1).Value.ToUpper(), "XFD") <= 0) Then
                    Return New Range(Me, Sheet.Range(name.Replace("$", "")))
                End If
                Dim defined = If(Named(Sheet.DefinedNames, name), Named(Book.Book.DefinedNames, name))
                Dim target = defined?.Ranges.FirstOrDefault()
                If target Is Nothing OrElse target.Worksheet IsNot Sheet Then
                    Throw New COMException("Method 'Range' of object '_Worksheet' failed", &H800A03EC)
                End If
                Return New Range(Me, target)
            End Get
        End Property

        Private Shared Function Named(names As IXLDefinedNames, name As String) As IXLDefinedName
            Return names.FirstOrDefault(Function(d) String.Equals(d.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public ReadOnly Property Cells(RowIndex As Object, ColumnIndex As Object) As Range
            Get
                ' Both indexes go through CInt, so a column letter, which Excel accepts, fails
                ' here.
                Return New Range(Me, Sheet.Cell(CInt(RowIndex), CInt(ColumnIndex)).AsRange())
            End Get
        End Property

        Public ReadOnly Property UsedRange As Range
            Get
                Return New Range(Me, If(Sheet.RangeUsed(), Sheet.Range("A1")))
            End Get
        End Property

        Public Sub Protect(Optional Password As Object = Nothing)
            Unprotect(Password)
            Sheet.Protect(CStr(Password))
            Book.Book.SaveAs(Book.FileName)
        End Sub

        Public Sub Unprotect(Optional Password As Object = Nothing)
            If Not Sheet.Protection.IsProtected Then Return
            Try
                Sheet.Unprotect(CStr(Password))
            Catch ex As ArgumentException
                Throw New COMException("The password you supplied is not correct.", &H800A03EC)
            End Try
        End Sub
    End Class

    Public Class Range
        Private ReadOnly owner As Worksheet
        Friend ReadOnly Area As IXLRange
        Private ReadOnly countBy As String

        Friend Sub New(owner As Worksheet, area As IXLRange, Optional countBy As String = Nothing)
            Me.owner = owner
            Me.Area = area
            Me.countBy = countBy
        End Sub

        ''' <summary>Excel's values: Nothing for a blank cell, a Double for a number.</summary>
        Public Property Value As Object
            Get
                ' Reads only the first cell, whereas Excel returns a two-dimensional array for a
                ' range of several cells.
                Dim v = Area.FirstCell().Value
                Select Case v.Type
                    Case XLDataType.Blank : Return Nothing
                    Case XLDataType.Number : Return v.GetNumber()
                    Case XLDataType.Boolean : Return v.GetBoolean()
                    Case XLDataType.Text : Return v.GetText()
                    Case XLDataType.DateTime : Return v.GetDateTime()
                    Case Else : Return v.ToString()
                End Select
            End Get
            Set(value As Object)
                If owner.Sheet.Protection.IsProtected AndAlso Area.Cells().Any(Function(c) c.Style.Protection.Locked) Then
                    Throw New COMException("The cell or chart you're trying to change is on a protected sheet.", &H800A03EC)
                End If
                Dim number As Double
                Dim stored As XLCellValue
                If value Is Nothing OrElse TypeOf value Is String AndAlso CStr(value) = "" Then
                    stored = Blank.Value
                ElseIf TypeOf value Is Boolean Then
                    stored = CBool(value)
                ElseIf TypeOf value Is Date Then
                    stored = CDate(value)
                ElseIf Not TypeOf value Is String AndAlso IsNumeric(value) OrElse
                       Double.TryParse(CStr(value), NumberStyles.Float, CultureInfo.CurrentCulture, number) Then
                    stored = If(TypeOf value Is String, number, CDbl(value))
                Else
                    stored = CStr(value)
                End If
                For Each c In Area.Cells()
                    c.Value = stored
                Next
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Area.FirstCell().GetFormattedString()
            End Get
        End Property

        Public ReadOnly Property Offset(Optional RowOffset As Object = 0, Optional ColumnOffset As Object = 0) As Range
            Get
                Dim a = Area.RangeAddress
                Return New Range(owner, owner.Sheet.Range(a.FirstAddress.RowNumber + CInt(RowOffset), a.FirstAddress.ColumnNumber + CInt(ColumnOffset),
                                                          a.LastAddress.RowNumber + CInt(RowOffset), a.LastAddress.ColumnNumber + CInt(ColumnOffset)))
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return Area.RangeAddress.FirstAddress.RowNumber
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return Area.RangeAddress.FirstAddress.ColumnNumber
            End Get
        End Property

        ''' <summary>In points, from the column widths in characters (7 pixels each plus 5 of padding).</summary>
        Public ReadOnly Property Width As Double
            Get
                Return Area.Columns().Sum(Function(c) (owner.Sheet.Column(c.ColumnNumber()).Width * 7 + 5) * 0.75)
            End Get
        End Property

        Public ReadOnly Property Address(Optional RowAbsolute As Object = True, Optional ColumnAbsolute As Object = True,
                                         Optional ReferenceStyle As XlReferenceStyle = XlReferenceStyle.xlA1,
                                         Optional External As Object = False, Optional RelativeTo As Object = Nothing) As String
            Get
                ' All arguments are ignored and the result is always absolute A1 style, whereas
                ' Excel honours RowAbsolute, ColumnAbsolute, ReferenceStyle and External.
                Dim a = Area.RangeAddress
                Dim first = a.FirstAddress.ToStringFixed()
                Return If(Area.Cells().Count() = 1, first, first & ":" & a.LastAddress.ToStringFixed())
            End Get
        End Property

        ''' <summary>
        ''' Empty body: nothing is selected, unlike Excel.
        ''' </summary>
        Public Sub [Select]()
        End Sub

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(owner, Area, "Rows")
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(owner, Area, "Columns")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                If countBy = "Rows" Then Return Area.RowCount()
                If countBy = "Columns" Then Return Area.ColumnCount()
                Return Area.Cells().Count()
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Only PrintArea and the six header and footer texts have any effect, through PrintOut;
    ''' margins, orientation, zoom and fitting are stored and ignored, where Excel applies them to
    ''' the page.
    ''' </summary>
    Public Class PageSetup
        Public Property PrintArea As String = ""
        Public Property LeftHeader As String = ""
        Public Property CenterHeader As String = ""
        Public Property RightHeader As String = ""
        Public Property LeftFooter As String = ""
        Public Property CenterFooter As String = ""
        Public Property RightFooter As String = ""
        Public Property LeftMargin As Double
        Public Property RightMargin As Double
        Public Property TopMargin As Double
        Public Property BottomMargin As Double
        Public Property HeaderMargin As Double
        Public Property FooterMargin As Double
        Public Property Orientation As XlPageOrientation
        Public Property Zoom As Object
        Public Property FitToPagesWide As Object
        Public Property FitToPagesTall As Object
        Public Property BlackAndWhite As Boolean
    End Class

End Namespace
