' Stand-in for Microsoft.Office.Interop.Excel (Excel is not to be had here, and there is no COM).
' Only the types and members the program calls. The workbooks are real .xlsx files, read and
' written by ClosedXML. "Excel.Application" is the ProgId, so CreateObject("Excel.Application")
' gives this Application; the late-bound calls made on it (SheetsInNewWorkbook, Workbooks.Add,
' Worksheets(1).Select, Cells(r, c).Value, ActiveCell.Worksheet.SaveAs ...) land on the members below.
Imports System.IO
Imports System.Runtime.InteropServices
Imports CX = ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlRangeValueDataType
        xlRangeValueDefault = 10
        xlRangeValueXMLSpreadsheet = 11
        xlRangeValueMSPersistXML = 12
    End Enum

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly _workbooks As Workbooks

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        ''' <summary>Number of sheets a new workbook starts with (Excel's default is 3).</summary>
        Public Property SheetsInNewWorkbook As Integer = 3
        ''' <summary>
        ''' Only stored: setting Visible shows no window here, unlike Excel, and DisplayAlerts,
        ''' ScreenUpdating and UserControl change nothing either.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property UserControl As Boolean

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Friend Property ActiveWorkbookInternal As Workbook

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return ActiveWorkbookInternal
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                If ActiveWorkbookInternal Is Nothing Then Return Nothing
                Return ActiveWorkbookInternal.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return ActiveWorkbookInternal.Worksheets
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return ActiveWorkbookInternal.Sheets
            End Get
        End Property

        ''' <summary>The cells of the active sheet.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return CType(ActiveSheet, Worksheet).Cells
            End Get
        End Property

        ''' <summary>The selected cell of the active sheet (A1 until a Range is selected).</summary>
        Public ReadOnly Property ActiveCell As Range
            Get
                Dim ws As Worksheet = CType(ActiveSheet, Worksheet)
                Return ws.Cells(ws.ActiveRow, ws.ActiveColumn)
            End Get
        End Property

        Public Sub Quit()
            ' Every open workbook is closed without saving and without a prompt. Excel, with
            ' DisplayAlerts on, would ask about unsaved changes.
            For Each wb As Workbook In _workbooks.List.ToArray()
                wb.Close(False)
            Next
        End Sub
    End Class

    <ComVisible(True)>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Implements IEnumerable
        Friend ReadOnly List As New List(Of Workbook)
        Private ReadOnly _app As Application

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                If TypeOf Index Is String Then
                    ' A name that matches no workbook makes First throw InvalidOperationException
                    ' here. Excel raises a COM "subscript out of range" error instead.
                    Return List.First(Function(w) String.Equals(w.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                End If
                Return List(CInt(Index) - 1)
            End Get
        End Property

        ''' <summary>A new workbook with SheetsInNewWorkbook sheets named Sheet1, Sheet2 ...</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            ' Template is ignored, so the new workbook is always blank with SheetsInNewWorkbook
            ' sheets. Excel builds it from the template or sheet type given.
            Dim xl As New CX.XLWorkbook()
            For i As Integer = 1 To Math.Max(1, _app.SheetsInNewWorkbook)
                xl.Worksheets.Add("Sheet" & i)
            Next
            Return Activate(New Workbook(_app, xl, Nothing))
        End Function

        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing,
                             Optional IgnoreReadOnlyRecommended As Object = Nothing, Optional Origin As Object = Nothing, Optional Delimiter As Object = Nothing,
                             Optional Editable As Object = Nothing, Optional Notify As Object = Nothing, Optional Converter As Object = Nothing,
                             Optional AddToMru As Object = Nothing, Optional Local As Object = Nothing, Optional CorruptLoad As Object = Nothing) As Workbook
            ' Every optional argument (ReadOnly, Password, Format and the rest) is ignored. Only
            ' files ClosedXML can read (.xlsx and similar) open here, whereas Excel also opens
            ' .xls, .csv and other formats.
            Dim path As String = Workbook.LocalPath(Filename)
            ' Read from a copy in memory that stays open: ClosedXML goes back to the stream it loaded
            ' from when it saves, and the file itself is left free.
            Dim xl As New CX.XLWorkbook(New MemoryStream(File.ReadAllBytes(path)))
            Return Activate(New Workbook(_app, xl, path))
        End Function

        Private Function Activate(wb As Workbook) As Workbook
            List.Add(wb)
            _app.ActiveWorkbookInternal = wb
            Return wb
        End Function

        Friend Sub Remove(wb As Workbook)
            List.Remove(wb)
            If _app.ActiveWorkbookInternal Is wb Then
                _app.ActiveWorkbookInternal = If(List.Count > 0, List(List.Count - 1), Nothing)
            End If
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _app As Application
        Friend ReadOnly Xl As CX.XLWorkbook
        Private _path As String
        Private ReadOnly _sheets As Sheets
        Private ReadOnly _styles As Styles
        Friend ActiveIndex As Integer = 1

        Friend Sub New(app As Application, xl As CX.XLWorkbook, path As String)
            _app = app
            Me.Xl = xl
            _path = path
            _sheets = New Sheets(Me)
            _styles = New Styles(Me)
        End Sub

        ''' <summary>Windows paths as the program writes them ("C:\x\y.xlsx", AppPath &amp; "\Export\...") on this machine.</summary>
        Friend Shared Function LocalPath(fileName As String) As String
            If Path.DirectorySeparatorChar = "\"c Then Return fileName
            Return fileName.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Public ReadOnly Property Application As Application
            Get
                Return _app
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                If _path Is Nothing Then Return "Book" & (_app.Workbooks.List.IndexOf(Me) + 1)
                Return Path.GetFileName(_path)
            End Get
        End Property

        Public ReadOnly Property FullName As String
            Get
                Return If(_path, Name)
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Styles As Styles
            Get
                Return _styles
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return _sheets.Item(Math.Min(ActiveIndex, _sheets.Count))
            End Get
        End Property

        Public Sub Save()
            If _path Is Nothing Then Throw New COMException("The workbook has never been saved: use SaveAs.")
            Xl.SaveAs(_path)
        End Sub

        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing,
                          Optional AccessMode As Object = Nothing, Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing,
                          Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            ' FileFormat and the other options are ignored. The file is always written as .xlsx by
            ' ClosedXML, and a name without an extension gets ".xlsx", whereas Excel writes the
            ' format FileFormat names.
            Dim target As String = LocalPath(CStr(Filename))
            If Not Path.HasExtension(target) Then target &= ".xlsx"
            Xl.SaveAs(target)
            _path = target
        End Sub

        ''' <summary>Closes without saving unless SaveChanges is True (no one is here to answer Excel's question).</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso TypeOf SaveChanges Is Boolean AndAlso CBool(SaveChanges) Then
                If Filename IsNot Nothing AndAlso TypeOf Filename Is String Then SaveAs(Filename) Else Save()
            End If
            _app.Workbooks.Remove(Me)
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable
        Private ReadOnly _wb As Workbook
        Private ReadOnly _cache As New Dictionary(Of CX.IXLWorksheet, Worksheet)

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        Friend Function Wrap(ws As CX.IXLWorksheet) As Worksheet
            Dim w As Worksheet = Nothing
            If Not _cache.TryGetValue(ws, w) Then
                w = New Worksheet(_wb, ws)
                _cache(ws) = w
            End If
            Return w
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _wb.Xl.Worksheets.Count
            End Get
        End Property

        ''' <summary>By position (1-based) or by name, as Excel does (names match without regard to case).</summary>
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim ws As CX.IXLWorksheet = Nothing
                    If Not _wb.Xl.Worksheets.TryGetWorksheet(CStr(Index), ws) Then
                        Throw New COMException("Invalid index. (Exception from HRESULT: 0x8002000B (DISP_E_BADINDEX))")
                    End If
                    Return Wrap(ws)
                End If
                ' A position past the end fails with ClosedXML's own exception. It is not the
                ' DISP_E_BADINDEX COMException that the name lookup above imitates.
                Return Wrap(_wb.Xl.Worksheet(CInt(Index)))
            End Get
        End Property

        ''' <summary>A new sheet before Before (or after After; else before the active sheet), named SheetN.</summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing, Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object
            ' Count and Type are ignored, so exactly one plain worksheet is added. Excel adds
            ' Count sheets of the given type.
            Dim pos As Integer
            If TypeOf Before Is Worksheet Then
                pos = CType(Before, Worksheet).Xl.Position
            ElseIf TypeOf After Is Worksheet Then
                pos = CType(After, Worksheet).Xl.Position + 1
            Else
                pos = Math.Min(_wb.ActiveIndex, Me.Count)
            End If
            Dim n As Integer = 1
            Dim name As String
            Do
                name = "Sheet" & n
                n += 1
            Loop While _wb.Xl.Worksheets.Contains(name)
            Dim added As Worksheet = Wrap(_wb.Xl.Worksheets.Add(name, pos))
            _wb.ActiveIndex = added.Xl.Position
            Return added
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _wb.Xl.Worksheets.Select(Function(ws) Wrap(ws)).ToList().GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly _wb As Workbook
        Friend ReadOnly Xl As CX.IXLWorksheet
        Private ReadOnly _tab As Tab
        Friend ActiveRow As Integer = 1
        Friend ActiveColumn As Integer = 1

        Friend Sub New(wb As Workbook, xl As CX.IXLWorksheet)
            _wb = wb
            Me.Xl = xl
            _tab = New Tab(Me)
        End Sub

        Friend ReadOnly Property Book As Workbook
            Get
                Return _wb
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return _wb.Application
            End Get
        End Property

        Public ReadOnly Property Parent As Workbook
            Get
                Return _wb
            End Get
        End Property

        Public Property Name As String
            Get
                Return Xl.Name
            End Get
            Set(value As String)
                Xl.Name = value
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Xl.Position
            End Get
        End Property

        Public ReadOnly Property Tab As Tab
            Get
                Return _tab
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, CX.XLHelper.MaxRowNumber, CX.XLHelper.MaxColumnNumber, RangeKind.Cells)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, 1, 1, CX.XLHelper.MaxRowNumber, CX.XLHelper.MaxColumnNumber, RangeKind.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, CX.XLHelper.MaxRowNumber, CX.XLHelper.MaxColumnNumber, RangeKind.Columns)
            End Get
        End Property

        ''' <summary>The rectangle from the first to the last cell that holds a value or a format; A1 when the sheet is empty.</summary>
        Public ReadOnly Property UsedRange As Range
            Get
                Dim used As CX.IXLRange = Xl.RangeUsed(CX.XLCellsUsedOptions.AllContents)
                If used Is Nothing Then Return New Range(Me, 1, 1, 1, 1, RangeKind.Cells)
                Return New Range(Me, used.RangeAddress.FirstAddress.RowNumber, used.RangeAddress.FirstAddress.ColumnNumber,
                                 used.RangeAddress.LastAddress.RowNumber, used.RangeAddress.LastAddress.ColumnNumber, RangeKind.Cells)
            End Get
        End Property

        ''' <summary>Range("A1") or Range("A1:C4") or Range(cell1, cell2).</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = If(TypeOf Cell1 Is Range, CType(Cell1, Range), RangeFromAddress(CStr(Cell1)))
                If Cell2 Is Nothing Then Return a
                Dim b As Range = If(TypeOf Cell2 Is Range, CType(Cell2, Range), RangeFromAddress(CStr(Cell2)))
                Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2), RangeKind.Cells)
            End Get
        End Property

        Private Function RangeFromAddress(address As String) As Range
            Dim ra As CX.IXLRange = Xl.Range(address.Replace("$", ""))
            Return New Range(Me, ra.RangeAddress.FirstAddress.RowNumber, ra.RangeAddress.FirstAddress.ColumnNumber,
                             ra.RangeAddress.LastAddress.RowNumber, ra.RangeAddress.LastAddress.ColumnNumber, RangeKind.Cells)
        End Function

        Public Sub [Select](Optional Replace As Object = Nothing)
            _wb.ActiveIndex = Xl.Position
        End Sub

        Public Sub Activate()
            _wb.ActiveIndex = Xl.Position
        End Sub

        ''' <summary>As in Excel, saves the whole workbook under the name given.</summary>
        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing,
                          Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing,
                          Optional Local As Object = Nothing)
            _wb.SaveAs(Filename)
        End Sub

        ''' <summary>Puts the clipboard's text into the selected cell.</summary>
        Public Sub Paste(Optional Destination As Object = Nothing, Optional Link As Object = Nothing)
            ' The whole clipboard text goes into one cell as a single value. Excel spreads tab-
            ' and line-separated text across cells and keeps pasted formats.
            Dim target As Range = If(TypeOf Destination Is Range, CType(Destination, Range), Cells(ActiveRow, ActiveColumn))
            target.Value() = Clipboard.GetText()
        End Sub
    End Class

    Public Class Tab
        Private ReadOnly _ws As Worksheet

        Friend Sub New(ws As Worksheet)
            _ws = ws
        End Sub

        ''' <summary>An OLE colour (ColorTranslator.ToOle).</summary>
        Public Property Color As Object
            Get
                Return Drawing.ColorTranslator.ToOle(_ws.Xl.TabColor.Color)
            End Get
            Set(value As Object)
                _ws.Xl.TabColor = CX.XLColor.FromColor(Drawing.ColorTranslator.FromOle(CInt(value)))
            End Set
        End Property
    End Class

    Friend Enum RangeKind
        Cells
        Rows
        Columns
    End Enum

    ''' <summary>A rectangle of cells R1..R2 x C1..C2 of one sheet, seen as cells, rows or columns.</summary>
    Public Class Range
        Implements IEnumerable
        Private ReadOnly _ws As Worksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer
        Private ReadOnly _kind As RangeKind

        Friend Sub New(ws As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, kind As RangeKind)
            _ws = ws
            Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
            _kind = kind
        End Sub

        Private ReadOnly Property XlRange As CX.IXLRange
            Get
                Return _ws.Xl.Range(R1, C1, R2, C2)
            End Get
        End Property

        ''' <summary>The style of the rectangle: whole columns and whole rows are styled as such.</summary>
        Private ReadOnly Property XlStyle As CX.IXLStyle
            Get
                If R1 = 1 AndAlso R2 = CX.XLHelper.MaxRowNumber Then Return _ws.Xl.Columns(C1, C2).Style
                If C1 = 1 AndAlso C2 = CX.XLHelper.MaxColumnNumber Then Return _ws.Xl.Rows(R1, R2).Style
                If R1 = R2 AndAlso C1 = C2 Then Return FirstCell.Style
                Return XlRange.Style
            End Get
        End Property

        Private ReadOnly Property FirstCell As CX.IXLCell
            Get
                Return _ws.Xl.Cell(R1, C1)
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return _ws.Application
            End Get
        End Property

        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return _ws
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return R1
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return C1
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(_ws, R1, C1, R2, C2, RangeKind.Cells)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(_ws, R1, C1, R2, C2, RangeKind.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(_ws, R1, C1, R2, C2, RangeKind.Columns)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(_ws, R1, 1, R2, CX.XLHelper.MaxColumnNumber, RangeKind.Rows)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(_ws, 1, C1, CX.XLHelper.MaxRowNumber, C2, RangeKind.Columns)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case _kind
                    Case RangeKind.Rows : Return R2 - R1 + 1
                    Case RangeKind.Columns : Return C2 - C1 + 1
                    Case Else : Return CInt(Math.Min(CLng(R2 - R1 + 1) * (C2 - C1 + 1), Integer.MaxValue))
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Range(row, column) is the cell at that offset (1-based) from the top left. Range(i) alone is
        ''' the i-th row of a Rows range, the i-th column of a Columns range, else the i-th cell row by row.
        ''' Setting it sets the cell's value (xlSht.Cells(r, c) = value).
        ''' </summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return ItemRange(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                ItemRange(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        Private Function ItemRange(RowIndex As Object, ColumnIndex As Object) As Range
            If ColumnIndex IsNot Nothing AndAlso Not TypeOf ColumnIndex Is System.Reflection.Missing Then
                Dim r As Integer = R1 + CInt(RowIndex) - 1
                Dim c As Integer = C1 + CInt(ColumnIndex) - 1
                Return New Range(_ws, r, c, r, c, RangeKind.Cells)
            End If
            Dim i As Integer = CInt(RowIndex)
            Select Case _kind
                Case RangeKind.Rows
                    Return New Range(_ws, R1 + i - 1, C1, R1 + i - 1, C2, RangeKind.Rows)
                Case RangeKind.Columns
                    Return New Range(_ws, R1, C1 + i - 1, R2, C1 + i - 1, RangeKind.Columns)
                Case Else
                    Dim width As Integer = C2 - C1 + 1
                    Dim r As Integer = R1 + (i - 1) \ width
                    Dim c As Integer = C1 + (i - 1) Mod width
                    Return New Range(_ws, r, c, r, c, RangeKind.Cells)
            End Select
        End Function

        ''' <summary>
        ''' One cell: its value (Double, String, Boolean, Date, or Nothing when empty). Several cells: a
        ''' 1-based two-dimensional array of them, as Excel gives. Setting it writes every cell; a
        ''' string that reads as a number is stored as that number, as Excel does with typed input.
        ''' </summary>
        Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object
            Get
                If R1 = R2 AndAlso C1 = C2 Then Return CellValue(FirstCell)
                Dim rows As Integer = R2 - R1 + 1, cols As Integer = C2 - C1 + 1
                Dim arr As Array = Array.CreateInstance(GetType(Object), New Integer() {rows, cols}, New Integer() {1, 1})
                For r As Integer = 1 To rows
                    For c As Integer = 1 To cols
                        arr.SetValue(CellValue(_ws.Xl.Cell(R1 + r - 1, C1 + c - 1)), r, c)
                    Next
                Next
                Return arr
            End Get
            Set(value As Object)
                If TypeOf value Is Array AndAlso CType(value, Array).Rank = 2 Then
                    Dim arr As Array = CType(value, Array)
                    Dim lr As Integer = arr.GetLowerBound(0), lc As Integer = arr.GetLowerBound(1)
                    For r As Integer = R1 To R2
                        For c As Integer = C1 To C2
                            SetCell(_ws.Xl.Cell(r, c), arr.GetValue(lr + r - R1, lc + c - C1))
                        Next
                    Next
                Else
                    For r As Integer = R1 To R2
                        For c As Integer = C1 To C2
                            SetCell(_ws.Xl.Cell(r, c), value)
                        Next
                    Next
                End If
            End Set
        End Property

        Public Property Value2 As Object
            Get
                ' This returns the same as Value, so dates come back as Date. Excel's Value2 gives
                ' dates as Double serial numbers.
                Return Value()
            End Get
            Set(value As Object)
                Me.Value() = value
            End Set
        End Property

        ''' <summary>The text the cell shows.</summary>
        Public ReadOnly Property Text As Object
            Get
                Return FirstCell.GetFormattedString()
            End Get
        End Property

        Public Property Formula As Object
            Get
                Dim f As String = FirstCell.FormulaA1
                ' For a constant this gives the formatted text. Excel's Formula gives the raw
                ' constant, for example "1234.5" rather than "$1,234.50".
                If String.IsNullOrEmpty(f) Then Return FirstCell.GetFormattedString()
                Return "=" & f
            End Get
            Set(value As Object)
                Dim s As String = CStr(value)
                If s.StartsWith("=") Then XlRange.FormulaA1 = s.Substring(1) Else Me.Value() = value
            End Set
        End Property

        Public Property ColumnWidth As Object
            Get
                Return _ws.Xl.Column(C1).Width
            End Get
            Set(value As Object)
                For c As Integer = C1 To C2
                    _ws.Xl.Column(c).Width = CDbl(value)
                Next
            End Set
        End Property

        Public Property WrapText As Object
            Get
                Return FirstCell.Style.Alignment.WrapText
            End Get
            Set(value As Object)
                XlStyle.Alignment.WrapText = CBool(value)
            End Set
        End Property

        Public Property NumberFormat As Object
            Get
                Return FirstCell.Style.NumberFormat.Format
            End Get
            Set(value As Object)
                XlStyle.NumberFormat.Format = CStr(value)
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Function() XlStyle.Font)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Function() XlStyle.Fill)
            End Get
        End Property

        ''' <summary>Setting a style name (Styles.Add) gives the cells that style's font and fill.</summary>
        Public Property Style As Object
            Get
                ' This always gives Nothing. Excel returns the cells' Style object.
                Return Nothing
            End Get
            Set(value As Object)
                Dim st As Style = If(TypeOf value Is Style, CType(value, Style), _ws.Book.Styles.Item(CStr(value)))
                st.ApplyTo(XlStyle)
            End Set
        End Property

        Public Function AutoFit() As Object
            ' Only column widths are fitted, and at most 256 columns, whatever the range's kind.
            ' Excel's AutoFit on a Rows range fits row heights instead.
            For c As Integer = C1 To Math.Min(C2, C1 + 255)
                _ws.Xl.Column(c).AdjustToContents()
            Next
            Return True
        End Function

        Public Function [Select]() As Object
            _ws.Select()
            _ws.ActiveRow = R1
            _ws.ActiveColumn = C1
            Return True
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim items As New List(Of Range)
            For i As Integer = 1 To Count
                items.Add(ItemRange(i, Nothing))
            Next
            Return items.GetEnumerator()
        End Function

        Friend Shared Function CellValue(cell As CX.IXLCell) As Object
            Dim v As CX.XLCellValue = cell.Value
            Select Case v.Type
                Case CX.XLDataType.Blank : Return Nothing
                Case CX.XLDataType.Boolean : Return v.GetBoolean()
                Case CX.XLDataType.Number : Return v.GetNumber()
                Case CX.XLDataType.DateTime : Return v.GetDateTime()
                Case CX.XLDataType.TimeSpan : Return v.GetTimeSpan().TotalDays
                ' The integer is ClosedXML's error enumeration value. It is not the CVErr code
                ' Excel gives for #DIV/0!, #N/A and the like.
                Case CX.XLDataType.Error : Return CInt(v.GetError())
                Case Else : Return v.GetText()
            End Select
        End Function

        Friend Shared Sub SetCell(cell As CX.IXLCell, value As Object)
            Dim d As Double
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse TypeOf value Is System.Reflection.Missing Then
                cell.Value = CX.Blank.Value
            ElseIf TypeOf value Is String Then
                Dim s As String = CStr(value)
                If s = "" Then
                    cell.Value = CX.Blank.Value
                ElseIf s.StartsWith("'") Then
                    cell.Value = s.Substring(1)
                ElseIf s.StartsWith("=") Then
                    cell.FormulaA1 = s.Substring(1)
                ElseIf Not s.Contains(",") AndAlso Double.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, d) Then
                    cell.Value = d
                Else
                    cell.Value = s
                End If
            ElseIf TypeOf value Is Boolean Then
                cell.Value = CBool(value)
            ElseIf TypeOf value Is Date Then
                cell.Value = CDate(value)
            ElseIf TypeOf value Is TimeSpan Then
                cell.Value = CType(value, TimeSpan)
            ElseIf TypeOf value Is Byte OrElse TypeOf value Is Short OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse
                   TypeOf value Is Single OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal Then
                cell.Value = CDbl(value)
            Else
                cell.Value = value.ToString()
            End If
        End Sub
    End Class

    Public Class Font
        Private ReadOnly _get As Func(Of CX.IXLFont)

        Friend Sub New(getter As Func(Of CX.IXLFont))
            _get = getter
        End Sub

        Public Property Bold As Object
            Get
                Return _get().Bold
            End Get
            Set(value As Object)
                _get().Bold = CBool(value)
            End Set
        End Property

        Public Property Italic As Object
            Get
                Return _get().Italic
            End Get
            Set(value As Object)
                _get().Italic = CBool(value)
            End Set
        End Property

        Public Property Size As Object
            Get
                Return _get().FontSize
            End Get
            Set(value As Object)
                _get().FontSize = CDbl(value)
            End Set
        End Property

        Public Property Name As Object
            Get
                Return _get().FontName
            End Get
            Set(value As Object)
                _get().FontName = CStr(value)
            End Set
        End Property

        ''' <summary>An OLE colour (ColorTranslator.ToOle).</summary>
        Public Property Color As Object
            Get
                Return Drawing.ColorTranslator.ToOle(_get().FontColor.Color)
            End Get
            Set(value As Object)
                _get().FontColor = CX.XLColor.FromColor(Drawing.ColorTranslator.FromOle(CInt(value)))
            End Set
        End Property
    End Class

    Public Class Interior
        Private ReadOnly _get As Func(Of CX.IXLFill)

        Friend Sub New(getter As Func(Of CX.IXLFill))
            _get = getter
        End Sub

        ''' <summary>An OLE colour (ColorTranslator.ToOle).</summary>
        Public Property Color As Object
            Get
                Return Drawing.ColorTranslator.ToOle(_get().BackgroundColor.Color)
            End Get
            Set(value As Object)
                _get().BackgroundColor = CX.XLColor.FromColor(Drawing.ColorTranslator.FromOle(CInt(value)))
            End Set
        End Property
    End Class

    ''' <summary>A named style of the workbook: its font and fill go onto the cells it is given to.</summary>
    Public Class Style
        Private ReadOnly _name As String
        Private ReadOnly _holder As CX.IXLStyle

        Friend Sub New(name As String)
            _name = name
            _holder = New CX.XLWorkbook().AddWorksheet("s").Cell(1, 1).Style
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Function() _holder.Font)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Function() _holder.Fill)
            End Get
        End Property

        ''' <summary>
        ''' Only bold, italic, font colour and fill colour are copied. Font size and name set on the
        ''' style, number format, alignment and borders are not applied, unlike an Excel style.
        ''' </summary>
        Friend Sub ApplyTo(target As CX.IXLStyle)
            target.Font.Bold = _holder.Font.Bold
            target.Font.Italic = _holder.Font.Italic
            target.Font.FontColor = _holder.Font.FontColor
            If _holder.Fill.BackgroundColor IsNot Nothing AndAlso _holder.Fill.PatternType <> CX.XLFillPatternValues.None Then
                target.Fill.BackgroundColor = _holder.Fill.BackgroundColor
            End If
        End Sub
    End Class

    Public Class Styles
        Private ReadOnly _wb As Workbook
        Private ReadOnly _styles As New Dictionary(Of String, Style)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub

        ''' <summary>
        ''' BasedOn is ignored, so the style starts from ClosedXML defaults. Excel copies the
        ''' formatting of the range given.
        ''' </summary>
        Public Function Add(Name As String, Optional BasedOn As Object = Nothing) As Style
            If _styles.ContainsKey(Name) Then Throw New COMException("Add method of Styles class failed")
            Dim st As New Style(Name)
            _styles(Name) = st
            Return st
        End Function

        Default Public ReadOnly Property Item(Index As Object) As Style
            Get
                ' An unknown name throws KeyNotFoundException here, where Excel raises a
                ' COMException.
                Return _styles(CStr(Index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _styles.Count
            End Get
        End Property
    End Class

End Namespace
