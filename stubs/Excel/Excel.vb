' Stand-in for the Excel interop library (Microsoft.Office.Interop.Excel): there is no Excel and
' no COM here. It holds only the members DradaTix calls. Workbook files are read and written
' through the NPOI package: a name ending in .xls is written as an Excel 97-2003 workbook, any
' other name as an .xlsx workbook; Open reads either kind.
Imports System.IO
Imports System.Xml.Linq
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.XSSF.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum

    Public Enum XlFileFormat
        xlExcel8 = 56
    End Enum

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Friend ActiveWorkbook As Workbook

        ''' <summary>All the cells of the active sheet, counted from A1.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(ActiveWorkbook.ActiveSheet, 1, 1, 1048576, 16384, "")
            End Get
        End Property

        ''' <summary>There is no Excel process to end.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        ''' <summary>A new workbook with one empty sheet, Sheet1, which becomes the active workbook.</summary>
        Public Function Add() As Workbook
            Dim book As New Workbook
            book.Worksheets.Items.Add(New Worksheet(book, "Sheet1"))
            App.ActiveWorkbook = book
            Return book
        End Function

        ''' <summary>Reads every sheet's cells of an .xls or .xlsx file.</summary>
        Public Function Open(ByVal Filename As String) As Workbook
            Dim book As New Workbook
            Dim input As IWorkbook
            Using stream As New FileStream(Filename, FileMode.Open, FileAccess.Read)
                input = WorkbookFactory.Create(stream)
            End Using
            For i As Integer = 0 To input.NumberOfSheets - 1
                Dim source As ISheet = input.GetSheetAt(i)
                Dim sheet As New Worksheet(book, source.SheetName)
                sheet.Source = source
                For Each row As IRow In source
                    For Each cell As ICell In row.Cells
                        sheet.SetValue(cell.RowIndex + 1, cell.ColumnIndex + 1, CellValue(cell, cell.CellType))
                    Next
                Next
                book.Worksheets.Items.Add(sheet)
            Next
            book.ActiveIndex = input.ActiveSheetIndex
            App.ActiveWorkbook = book
            Return book
        End Function

        ''' <summary>
        ''' What Excel's Value gives: Double for numbers, Date for date-formatted numbers, String,
        ''' Boolean, and Nothing for an empty cell (or an error value). A formula gives its last result.
        ''' </summary>
        Private Function CellValue(ByVal cell As ICell, ByVal type As CellType) As Object
            Select Case type
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                    Return cell.NumericCellValue
                Case CellType.String
                    Return cell.StringCellValue
                Case CellType.Boolean
                    Return cell.BooleanCellValue
                Case CellType.Formula
                    Return CellValue(cell, cell.CachedFormulaResultType)
            End Select
            Return Nothing
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets
        Friend ActiveIndex As Integer

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return Worksheets.Items(ActiveIndex)
            End Get
        End Property

        ''' <summary>
        ''' Writes the workbook to Filename (an existing file is replaced); the other arguments are
        ''' accepted and ignored.
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = Nothing, Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing, Optional ByVal CreateBackup As Object = Nothing, Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange, Optional ByVal ConflictResolution As Object = Nothing, Optional ByVal AddToMru As Object = Nothing, Optional ByVal TextCodepage As Object = Nothing, Optional ByVal TextVisualLayout As Object = Nothing, Optional ByVal Local As Object = Nothing)
            Dim target As IWorkbook
            If Path.GetExtension(CStr(Filename)).ToLowerInvariant() = ".xls" Then
                target = New HSSFWorkbook()
            Else
                target = New XSSFWorkbook()
            End If
            ' Built-in formats 14 and 22 are Excel's short date and short date with time.
            Dim dateStyle As ICellStyle = target.CreateCellStyle()
            dateStyle.DataFormat = 14
            Dim dateTimeStyle As ICellStyle = target.CreateCellStyle()
            dateTimeStyle.DataFormat = 22

            For Each sheet As Worksheet In Worksheets.Items
                Dim output As ISheet = target.CreateSheet(sheet.Name)
                For Each item As KeyValuePair(Of Tuple(Of Integer, Integer), Object) In sheet.Values
                    Dim row As IRow = If(output.GetRow(item.Key.Item1 - 1), output.CreateRow(item.Key.Item1 - 1))
                    Dim cell As ICell = row.CreateCell(item.Key.Item2 - 1)
                    If TypeOf item.Value Is Date Then
                        Dim value As Date = CDate(item.Value)
                        cell.SetCellValue(value)
                        cell.CellStyle = If(value.TimeOfDay = TimeSpan.Zero, dateStyle, dateTimeStyle)
                    ElseIf TypeOf item.Value Is Double Then
                        cell.SetCellValue(CDbl(item.Value))
                    ElseIf TypeOf item.Value Is Boolean Then
                        cell.SetCellValue(CBool(item.Value))
                    Else
                        cell.SetCellValue(CStr(item.Value))
                    End If
                Next
                If sheet.AutoFitColumns Then
                    For Each column As Integer In sheet.Values.Keys.Select(Function(k) k.Item2).Distinct()
                        output.AutoSizeColumn(column - 1)
                    Next
                End If
            Next
            Using stream As New FileStream(CStr(Filename), FileMode.Create)
                target.Write(stream)
            End Using
        End Sub

        ''' <summary>Nothing stays open: Open read the file whole and SaveAs closed what it wrote.</summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet)

        ''' <summary>The sheet of that name, matched without regard to case as Excel does.</summary>
        Public Function Item(ByVal Index As Object) As Worksheet
            Return Items.First(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Name As String
        Friend Source As ISheet
        ' Cell values by (row, column), both counted from 1; an empty cell has no entry.
        Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Friend AutoFitColumns As Boolean

        Friend Sub New(ByVal book As Workbook, ByVal name As String)
            Me.Book = book
            Me.Name = name
        End Sub

        Friend Function GetValue(ByVal row As Integer, ByVal column As Integer) As Object
            Dim value As Object = Nothing
            Values.TryGetValue(Tuple.Create(row, column), value)
            Return value
        End Function

        ''' <summary>
        ''' Stores a value as Excel keeps it: numbers as Double; Date, Boolean and String as they
        ''' are; Nothing or DBNull empties the cell; anything else as its text.
        ''' </summary>
        Friend Sub SetValue(ByVal row As Integer, ByVal column As Integer, ByVal value As Object)
            Dim key As Tuple(Of Integer, Integer) = Tuple.Create(row, column)
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                Values.Remove(key)
                Return
            End If
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Values(key) = Convert.ToDouble(value)
                Case TypeCode.DateTime, TypeCode.Boolean, TypeCode.String
                    Values(key) = value
                Case Else
                    Values(key) = value.ToString()
            End Select
        End Sub

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384, "Columns")
            End Get
        End Property

        ''' <summary>The smallest block holding every non-empty cell (A1 alone when there is none).</summary>
        Public ReadOnly Property UsedRange As Range
            Get
                If Values.Count = 0 Then Return New Range(Me, 1, 1, 1, 1, "")
                Dim top As Integer = Values.Keys.Min(Function(k) k.Item1)
                Dim left As Integer = Values.Keys.Min(Function(k) k.Item2)
                Return New Range(Me, top, left, Values.Keys.Max(Function(k) k.Item1) - top + 1, Values.Keys.Max(Function(k) k.Item2) - left + 1, "")
            End Get
        End Property

        ''' <summary>
        ''' The Forms list box of that name on an .xlsx sheet. Its items and selection are kept in the
        ''' file's control-properties part, which the sheet's &lt;control&gt; element points to.
        ''' </summary>
        Public Function ListBoxes(ByVal Index As Object) As Object
            Dim part As NPOI.OpenXml4Net.OPC.PackagePart = CType(Source, XSSFSheet).GetPackagePart()
            Dim control As XElement
            Using stream As Stream = part.GetInputStream()
                control = XDocument.Load(stream).Descendants().First(Function(e) e.Name.LocalName = "control" AndAlso String.Equals(CStr(e.Attribute("name")), CStr(Index), StringComparison.OrdinalIgnoreCase))
            End Using
            Dim relationId As String = CStr(control.Attribute(XName.Get("id", "http://schemas.openxmlformats.org/officeDocument/2006/relationships")))
            Using stream As Stream = part.GetRelatedPart(part.GetRelationship(relationId)).GetInputStream()
                Return New ListBox(Me, XDocument.Load(stream).Root)
            End Using
        End Function
    End Class

    ''' <summary>A Forms list box read from a workbook file (items and selection, numbered from 1).</summary>
    Public Class ListBox
        Private ReadOnly Items As New List(Of String)
        Private ReadOnly SelectedItems As New List(Of Integer)

        Friend Sub New(ByVal sheet As Worksheet, ByVal properties As XElement)
            ' Items come from the cells of fmlaRange (e.g. "$BA$1:$BA$4" or "Lists!$A$1:$A$4"),
            ' else from the item list stored with the control.
            Dim fmlaRange As String = CStr(properties.Attribute("fmlaRange"))
            If fmlaRange IsNot Nothing Then
                If fmlaRange.Contains("!") Then
                    sheet = sheet.Book.Worksheets.Item(fmlaRange.Substring(0, fmlaRange.LastIndexOf("!"c)).Trim("'"c))
                    fmlaRange = fmlaRange.Substring(fmlaRange.LastIndexOf("!"c) + 1)
                End If
                Dim area As CellRangeAddress = CellRangeAddress.ValueOf(fmlaRange)
                For row As Integer = area.FirstRow To area.LastRow
                    For column As Integer = area.FirstColumn To area.LastColumn
                        Items.Add("" & CStr(sheet.GetValue(row + 1, column + 1)))
                    Next
                Next
            Else
                For Each item As XElement In properties.Descendants().Where(Function(e) e.Name.LocalName = "item")
                    Items.Add(CStr(item.Attribute("val")))
                Next
            End If
            ' A single-selection box keeps its choice in sel; a multi-selection box lists its
            ' choices in multiSel, e.g. "1,3".
            Dim selType As String = CStr(properties.Attribute("seltype"))
            If selType Is Nothing OrElse selType.ToLowerInvariant() = "single" Then
                If properties.Attribute("sel") IsNot Nothing Then SelectedItems.Add(CInt(properties.Attribute("sel")))
            ElseIf properties.Attribute("multiSel") IsNot Nothing Then
                For Each index As String In CStr(properties.Attribute("multiSel")).Split(","c)
                    SelectedItems.Add(CInt(index))
                Next
            End If
        End Sub

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property Selected(ByVal Index As Integer) As Boolean
            Get
                Return SelectedItems.Contains(Index)
            End Get
        End Property

        Public ReadOnly Property List(ByVal Index As Integer) As String
            Get
                Return Items(Index - 1)
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Top As Integer
        Private ReadOnly Left As Integer
        Private ReadOnly RowCount As Integer
        Private ReadOnly ColumnCount As Integer
        ' "Rows" or "Columns" when the range stands for its rows or columns, which Count then counts.
        Private ReadOnly Kind As String

        Friend Sub New(ByVal sheet As Worksheet, ByVal top As Integer, ByVal left As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer, ByVal kind As String)
            Me.Sheet = sheet
            Me.Top = top
            Me.Left = left
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' The cell at (RowIndex, ColumnIndex) counted from this range's top-left cell; the column is a
        ''' number or letters ("A", "AB"). Setting it sets that cell's value.
        ''' </summary>
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(Sheet, Top + CInt(RowIndex) - 1, Left + ColumnNumber(ColumnIndex) - 1, 1, 1, "")
            End Get
            Set(ByVal value As Object)
                Sheet.SetValue(Top + CInt(RowIndex) - 1, Left + ColumnNumber(ColumnIndex) - 1, value)
            End Set
        End Property

        Private Shared Function ColumnNumber(ByVal column As Object) As Integer
            If TypeOf column Is String Then Return CellReference.ConvertColStringToIndex(CStr(column)) + 1
            Return CInt(column)
        End Function

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet, Top, Left, RowCount, ColumnCount, "")
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Sheet, Top, Left, RowCount, ColumnCount, "Columns")
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet, Top, Left, RowCount, ColumnCount, "Rows")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                If Kind = "Rows" Then Return RowCount
                If Kind = "Columns" Then Return ColumnCount
                Return RowCount * ColumnCount
            End Get
        End Property

        ''' <summary>The value of the range's top-left cell; Nothing when it is empty.</summary>
        Public ReadOnly Property Value As Object
            Get
                Return Sheet.GetValue(Top, Left)
            End Get
        End Property

        ''' <summary>Widens the sheet's used columns to their contents when the workbook is saved.</summary>
        Public Sub AutoFit()
            Sheet.AutoFitColumns = True
        End Sub
    End Class

End Namespace
