''' <summary>
''' Holds helpers used across the program: lookup tables for month, year and holiday-group pickers,
''' packing of a facility code and card number into one 24-bit value and back, CSV export and
''' import, date box parsing, and the fingerprint license file. Each method works only on its
''' arguments, except the license pair, which share one file in the application folder, and
''' ReadCSVFile, which hands each data line to SplitCsvLine. Table builders give back a new
''' DataTable through the ByRef argument rather than filling the one passed in.
''' </summary>
Public Class Utilities

    'to provide FP instance count
    Private Shared m_FpInstanceCount As Integer = 3
    ''' <summary>
    ''' Fixed at 3; the backing field has no setter, so every caller reads the same count.
    ''' </summary>
    Public Shared ReadOnly Property FpInstanceCount() As Integer
        Get
            Return m_FpInstanceCount
        End Get
    End Property

    ''' <summary>
    ''' Builds twelve rows, January first, with the two-digit month number, the abbreviated name and
    ''' the full name; names follow the current culture because ToString is given no provider.
    ''' </summary>
    Public Sub GetMonthList(ByRef varDataTable As DataTable)
        Dim _dt As New DataTable
        Dim _dr As DataRow
        Dim _dtMonth As DateTime
        _dt.Columns.Add("Month")
        _dt.Columns.Add("MonthShort")
        _dt.Columns.Add("MonthLong")
        For _month As Integer = 1 To 12
            ' The year only makes the date valid for ToString; day 1 exists in every month, so no
            ' month can fail.
            _dtMonth = New DateTime(DateTime.Today.Year, _month, 1)
            _dr = _dt.NewRow
            _dr.Item(0) = _dtMonth.ToString("MM")
            _dr.Item(1) = _dtMonth.ToString("MMM")
            _dr.Item(2) = _dtMonth.ToString("MMMM")
            _dt.Rows.Add(_dr)
        Next

        varDataTable = _dt
    End Sub

    ''' <summary>
    ''' Rows run from startYear for count years, e.g. startYear Y and count 3 give Y, Y+1 and Y+2,
    ''' each in four-digit and two-digit form; a count of 0 or less gives an empty table, and years
    ''' outside the range DateTime accepts throw.
    ''' </summary>
    Public Sub GetYearList(ByRef varDataTable As DataTable, ByVal startYear As Integer, ByVal count As Integer)
        Dim _dt As New DataTable
        Dim _dr As DataRow
        Dim _dtYear As DateTime
        _dt.Columns.Add("Year")
        _dt.Columns.Add("YearShort")

        For _year As Integer = startYear To startYear + count - 1
            _dtYear = New DateTime(_year, 1, 1)
            _dr = _dt.NewRow
            _dr.Item(0) = _dtYear.ToString("yyyy")
            _dr.Item(1) = _dtYear.ToString("yy")
            _dt.Rows.Add(_dr)
        Next

        varDataTable = _dt
    End Sub

    ''' <summary>
    ''' Packs the facility code into the top 8 bits and the card number into the low 16 bits of a
    ''' 24-bit value, e.g. facility 1 and card 2 give 00000001 followed by 0000000000000010, which
    ''' is 65538. Returns 0 on success, -1 when either value is too large and -2 when conversion
    ''' fails.
    ''' </summary>
    Public Function MergeCardNoAndFacilityCode(ByVal cardNumber As Integer, ByVal facilityCode As Integer, ByRef mergeNumber As Integer) As Integer
        'Max value of cardnumber is 65535 and facilitycode = 255
        'out of this the first 8 digits for facilitycode and the remaining for cardnumber
        If facilityCode > 255 OrElse cardNumber > 65535 Then Return -1
        Dim fcString As String
        Dim cdString As String
        fcString = Convert.ToString(facilityCode, 2)
        fcString = fcString.PadLeft(8, "0")
        cdString = Convert.ToString(cardNumber, 2)
        cdString = cdString.PadLeft(16, "0")
        ' Joining the padded strings amounts to shifting the facility code left by 16 bits and
        ' adding the card number; the largest pair, 255 and 65535, gives 16777215.
        cdString = fcString & cdString
        Try
            mergeNumber = Convert.ToInt32(cdString, 2)
        Catch ex As Exception
            mergeNumber = 0
            Return -2
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Reverses MergeCardNoAndFacilityCode through the ByRef arguments, e.g. 65538 gives facility 1
    ''' and card 2; a value that does not fit in 24 bits returns -1 and leaves both outputs
    ''' unchanged.
    ''' </summary>
    Public Function SeparateCardNoAndFacilityCode(ByVal mergeNumber As Integer, ByRef cardNumber As Integer, ByRef facilityCode As Integer) As Integer
        Dim fcString As String
        Dim cdString As String
        cdString = Convert.ToString(mergeNumber, 2)
        cdString = cdString.PadLeft(24, "0")
        ' PadLeft never shortens, so a binary string longer than 24 characters means the value
        ' does not fit in 24 bits.
        If cdString.Length > 24 Then Return -1
        fcString = cdString.Substring(0, 8)
        cdString = cdString.Substring(8, 16)

        Try
            facilityCode = Convert.ToInt32(fcString, 2)
            cardNumber = Convert.ToInt32(cdString, 2)
        Catch ex As Exception
            Return -2
        End Try
    End Function

    ''' <summary>
    ''' Text form of the split for display: "65538" becomes "1,2". Text that is not an integer, or
    ''' an integer wider than 24 bits, comes back unchanged.
    ''' </summary>
    Public Function SeparateCardNoAndFacilityCode(ByVal cardNumber As String) As String
        Dim fcString As String = ""
        Dim cdString As String
        Dim _cardNumber As Integer = Nothing
        If Not Integer.TryParse(cardNumber, _cardNumber) Then Return cardNumber
        cdString = Convert.ToString(_cardNumber, 2)
        cdString = cdString.PadLeft(24, "0")
        If cdString.Length > 24 Then Return cardNumber
        fcString = cdString.Substring(0, 8)
        cdString = cdString.Substring(8, 16)
        Try
            cardNumber = Convert.ToInt32(fcString, 2).ToString & "," & Convert.ToInt32(cdString, 2).ToString
        Catch ex As Exception
            Return cardNumber
        End Try
        Return cardNumber
    End Function

    ''' <summary>
    ''' Ten fixed groups, named "Holiday Group 1" to "Holiday Group 10", with ids 1 to 10.
    ''' </summary>
    Public Sub GetHolidayGroupList(ByRef dataTable As DataTable)
        Dim dr As DataRow
        Dim dt As New DataTable
        dt.Columns.Add("GroupName", GetType(String))
        dt.Columns.Add("GroupId", GetType(Integer))
        For groupIndex As Integer = 1 To 10
            dr = dt.NewRow
            dr("GroupName") = "Holiday Group " & groupIndex.ToString
            dr("GroupId") = groupIndex
            dt.Rows.Add(dr)
        Next
        dataTable = dt
    End Sub

    ''' <summary>
    ''' Quotes inside a value are doubled on every call, but the value is wrapped in quotes only
    ''' when it holds a comma or a line feed; null or empty input gives an empty string.
    ''' </summary>
    Private Function applyCSV(ByVal str As String) As String
        If Not String.IsNullOrEmpty(str) Then
            str = str.Replace("""", """""")
            If str.Contains(",") Or str.Contains(vbLf) Or str.Contains(Chr(14) & vbLf) Then
                str = str.Insert(0, """")
                str = str.Insert(str.Length, """")
            End If
        Else
            Return ""
        End If
        Return str
    End Function

    ''' <summary>
    ''' Writes a header of "SL" and the column names, then one line per row led by a serial number
    ''' counting from 1; an existing file is overwritten, not appended to.
    ''' </summary>
    Public Sub CreateCSVFile(ByVal dt As DataTable, ByVal strFilePath As String)
        Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(strFilePath, False)
        Dim iColCount As Integer = dt.Columns.Count
        Dim dr As DataRow

        'First we will write the headers.
        sw.Write("SL,")
        ' Header names are written as they are, without the quoting applyCSV gives to cell values.
        For iCol As Integer = 0 To iColCount - 1
            sw.Write(dt.Columns(iCol))
            If iCol < iColCount - 1 Then
                sw.Write(",")
            End If
        Next
        sw.Write(sw.NewLine)

        Dim serialNumber As Integer = 1
        For Each dr In dt.Rows
            sw.Write(serialNumber & ",")
            serialNumber += 1
            For i As Integer = 0 To iColCount - 1
                ' A DBNull cell leaves an empty field between the commas, so later columns stay
                ' aligned.
                If Not Convert.IsDBNull(dr(i)) Then
                    sw.Write(applyCSV(dr(i).ToString()))
                End If
                If i < iColCount - 1 Then
                    sw.Write(",")
                End If
            Next
            sw.Write(sw.NewLine)
        Next
        sw.Close()
    End Sub

    ''' <summary>
    ''' The first line gives the column names. Every line splits, and fields split on commas outside
    ''' double quotes, with "" inside quotes read as one quote. A row with more fields than headers
    ''' makes the ItemArray assignment throw. Duplicate header names make Columns.Add throw.
    ''' </summary>
    Public Function ReadCSVFile(ByVal fileName As String, ByRef varDataTable As DataTable, Optional ByVal errorMessage As String = "") As Integer
        varDataTable = New DataTable
        'Read the file
        Dim reader As New System.IO.StreamReader(fileName)
        Dim _strData As String
        _strData = reader.ReadToEnd()
        reader.Close()
        reader.Dispose()

        'Parse the datatable
        Dim _strRows() As String
        Dim _strRow As String

        ' Only line feeds split rows. Trim removes a carriage return left by CRLF files from the
        ' header, and the Replace below removes it from data lines. A trailing newline leaves an
        ' empty last element, which the loop skips.
        _strRows = _strData.Split(CType(vbLf, Char()))
        Dim _headers As String = _strRows(0)
        Dim _csvRowHeaders() As String
        _csvRowHeaders = _headers.Split(CType(",", Char()))
        For _loopIndex As Integer = 0 To _csvRowHeaders.Length - 1
            _strRow = _csvRowHeaders(_loopIndex)
            _strRow = _strRow.Trim
            varDataTable.Columns.Add(_strRow)
        Next

        Dim _dr As DataRow
        Dim _strArray As String = ""
        Dim _firstRow As Boolean = False

        ' The flag is set only after the first pass, so the header line is never read as data.
        For Each str As String In _strRows
            If _firstRow Then
                If str <> "" Then
                    _dr = varDataTable.NewRow
                    ' A line holding only a carriage return passes the empty check and becomes a
                    ' row with one empty field.
                    _strArray = str.Replace(Convert.ToString(Chr(13)), "")
                    _dr.ItemArray = SplitCsvLine(_strArray)
                    varDataTable.Rows.Add(_dr)
                End If
            End If
            _firstRow = True
        Next
        ' This is the only return, so read and parse failures surface as exceptions rather than as
        ' a code.
        Return 0
    End Function

    ''' <summary>
    ''' Reads a date box. The date buttons write dd/MMM/yyyy with English month names (05/Mar/2030),
    ''' which is read under any culture; other text is read in the current culture, and text that
    ''' neither reads throws.
    ''' </summary>
    Friend Shared Function PickedDate(ByVal text As String) As Date
        Dim picked As Date
        If Date.TryParseExact(text.Trim, "dd/MMM/yyyy", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, picked) Then Return picked
        Return CDate(text)
    End Function

    ''' <summary>
    ''' Walks the line one character at a time. A quote opens quoting anywhere in a field, a doubled
    ''' quote inside quotes gives one quote, and a comma ends a field only outside quotes. Example:
    ''' a,"b,""c""", gives a, then b,"c", then an empty last field. An empty line gives one empty
    ''' field, and an unclosed quote keeps the rest of the line in the last field.
    ''' </summary>
    Friend Shared Function SplitCsvLine(ByVal line As String) As String()
        Dim values As New System.Collections.Generic.List(Of String)
        Dim field As New System.Text.StringBuilder
        Dim inQuotes As Boolean = False
        Dim c As Integer = 0
        While c < line.Length
            Dim ch As Char = line(c)
            If inQuotes Then
                If ch = """"c Then
                    ' The look-ahead consumes the second quote of a pair so it is not read as the
                    ' closing quote.
                    If c + 1 < line.Length AndAlso line(c + 1) = """"c Then
                        field.Append(""""c)
                        c += 1
                    Else
                        inQuotes = False
                    End If
                Else
                    field.Append(ch)
                End If
            ElseIf ch = """"c Then
                inQuotes = True
            ElseIf ch = ","c Then
                values.Add(field.ToString)
                field.Length = 0
            Else
                field.Append(ch)
            End If
            c += 1
        End While
        ' The field after the last comma is always added, so n commas outside quotes give n+1
        ' values.
        values.Add(field.ToString)
        Return values.ToArray
    End Function

    ''' <summary>
    ''' Reads iengine.lic from the application folder; a missing file and an empty file both give
    ''' Nothing.
    ''' </summary>
    Public Function GetFingerprintLicense() As Byte()
        Dim licData() As Byte = Nothing
        Dim licFileName As String = "iengine.lic"
        If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, licFileName)) Then
            licData = System.IO.File.ReadAllBytes(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, licFileName))
        End If
        If licData IsNot Nothing AndAlso licData.Length = 0 Then licData = Nothing
        Return licData
    End Function
    ''' <summary>
    ''' Overwrites the same file that GetFingerprintLicense reads.
    ''' </summary>
    Public Sub SaveFingerprintLicense(ByVal licenseArray() As Byte)
        Dim licFileName As String = "iengine.lic"
        System.IO.File.WriteAllBytes(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, licFileName), licenseArray)
    End Sub

End Class
