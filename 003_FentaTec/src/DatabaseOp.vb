' Runs SQL text against one database chosen by a settings file beside the executable, covering MS
' SQL Server and Access over OleDb and Oracle and MySQL over ODBC. OpenConnection reads that file
' through getConnectionString, stores the type in the shared ConnectionType field and opens one
' connection into a two-slot list. Every later call branches on which slot is filled. Callers open
' first, may wrap work in BeginTransaction and EndTransaction, run ExecuteQuery or
' ExecuteQueryWithException, read objDataSet, then close. Before an ODBC run, queries written with
' TOP n are rewritten into MySQL LIMIT or Oracle rownum form by the paging helpers.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Odbc
Public Class DatabaseOp
    ''' <summary>
    ''' Slot 0 holds an OleDbConnection and slot 1 an OdbcConnection. After a successful
    ''' OpenConnection exactly one is set and the other stays Nothing, and that is how each method
    ''' picks its provider.
    ''' </summary>
    Private arrConnections As ArrayList
    Public objODBCTransaction As OdbcTransaction
    Public objOLETransaction As OleDbTransaction
    ''' <summary>
    ''' Shared by all instances. It is overwritten from the first line of db.dat each time
    ''' getConnectionString runs, because OpenConnection passes it there by reference.
    ''' </summary>
    Public Shared ConnectionType As String = ""
    ''' <summary>
    ''' Replaced by a new DataSet at the start of every query, so it holds only the tables of the
    ''' most recent ExecuteQuery or ExecuteQueryWithException call.
    ''' </summary>
    Public objDataSet As DataSet
    ''' <summary>
    ''' Shared across instances, so queries from every DatabaseOp in the process run one at a time.
    ''' A mutex is owned by the thread that took it, which is why the release sits in the same
    ''' method's Finally block.
    ''' </summary>
    Private Shared objMutex As New System.Threading.Mutex()
    ''' <summary>
    ''' Starts with an empty list, so OpenConnection must run before BeginTransaction, ExecuteQuery
    ''' or CloseConnection can index a slot.
    ''' </summary>
    Sub New()
        arrConnections = New ArrayList()
    End Sub
    ''' <summary>
    ''' Opens the configured database for this instance and clears any earlier transaction
    ''' references. When the argument does not match the expected value, it returns before touching
    ''' the slots and leaves the list as it was.
    ''' </summary>
    Public Sub OpenConnection(ByVal SDKLockPassword As String)
        objODBCTransaction = Nothing
        objOLETransaction = Nothing
        If SDKLockPassword <> "<SDK_LOCK_PASSWORD>" Then
            Exit Sub
        End If
        ' Two Nothing entries are added so that indexing slot 0 or 1 is valid whichever provider
        ' gets opened.
        arrConnections = New ArrayList()
        arrConnections.Add(Nothing)
        arrConnections.Add(Nothing)
        Dim strConnectionString As String = ""

        ' Passing the shared field ByRef lets getConnectionString set it from the file, so the
        ' Select below branches on the file's value. If the file is missing, the field keeps its
        ' old value and the connection string is empty.
        strConnectionString = getConnectionString(ConnectionType)
        Select Case ConnectionType
            ' An empty type is handled the same way as MS SQL Server, through OleDb.
            Case "MS SQL Server", ""
                Dim objConnection As New OleDbConnection(strConnectionString)
                objConnection.Open()
                arrConnections(0) = objConnection
            Case "MS Access"
                Dim objConnection As New OleDbConnection(strConnectionString)
                objConnection.Open()
                arrConnections(0) = objConnection
            Case "Oracle", "MY SQL"
                Dim objConnection As New OdbcConnection(strConnectionString)
                objConnection.Open()
                arrConnections(1) = objConnection
                ' The connection must already be stored in slot 1 here, since ExecuteQuery routes
                ' by the filled slot. The session settings make Oracle read and print dates and
                ' timestamps as year-month-day text with 24-hour time.
                If (ConnectionType = "Oracle") Then
                    ExecuteQuery("ALTER SESSION SET  NLS_TIMESTAMP_FORMAT = 'YYYY-MM-DD HH24:MI:SS.FF'")
                    ExecuteQuery("ALTER SESSION SET  NLS_DATE_FORMAT = 'YYYY-MM-DD HH24:MI:SS'")
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Starts a transaction on whichever connection is open. ExecuteQuery then attaches it to every
    ''' command it builds until EndTransaction commits.
    ''' </summary>
    Public Sub BeginTransaction()
        If arrConnections(0) IsNot Nothing Then
            objOLETransaction = CType(arrConnections(0), OleDbConnection).BeginTransaction
        End If
        If arrConnections(1) IsNot Nothing Then
            objODBCTransaction = CType(arrConnections(1), OdbcConnection).BeginTransaction
        End If
    End Sub
    ''' <summary>
    ''' Only commits, and this class has no rollback method. BeginTransaction must run first,
    ''' because OpenConnection resets both transaction fields to Nothing.
    ''' </summary>
    Public Sub EndTransaction()
        If arrConnections(0) IsNot Nothing Then
            objOLETransaction.Commit()
        End If
        If arrConnections(1) IsNot Nothing Then
            objODBCTransaction.Commit()
        End If
    End Sub
    ''' <summary>
    ''' Closes the open connection but leaves it in its slot, so the slot checks elsewhere still see
    ''' a connection object afterwards.
    ''' </summary>
    Public Sub CloseConnection()
        If arrConnections(0) IsNot Nothing Then
            CType(arrConnections(0), OleDbConnection).Close()
        End If
        If arrConnections(1) IsNot Nothing Then
            CType(arrConnections(1), OdbcConnection).Close()
        End If
    End Sub
    ''' <summary>
    ''' Runs one SQL statement through a data adapter and leaves any returned rows in objDataSet.
    ''' Statements that return no rows still execute through Fill. Only SqlException is caught, so
    ''' OleDb and ODBC errors reach the caller.
    ''' </summary>
    Public Sub ExecuteQuery(ByVal SQLQuery As String, Optional ByVal objParameters As ArrayList = Nothing, Optional ByVal ShowError As Boolean = True)
        If objMutex.WaitOne() Then
            Try
                objDataSet = New DataSet
                If arrConnections(0) IsNot Nothing Then
                    ' For MS SQL Server, "#" is turned into a single quote. For Access it is left
                    ' alone, where Jet reads "#" as a date delimiter.
                    If ConnectionType = "MS SQL Server" Then
                        SQLQuery = SQLQuery.Replace("#", "'")
                    End If
                    ' This runs after the "#" replacement, so "@123456" survives as a literal "#"
                    ' in the final SQL. Example: for MS SQL Server, "#x@123456#" becomes "'x#'".
                    SQLQuery = SQLQuery.Replace("@123456", "#")
                    Dim comIns As OleDbCommand = New OleDbCommand()
                    comIns.CommandText = SQLQuery
                    comIns.Connection = CType(arrConnections(0), OleDbConnection)
                    comIns.CommandType = CommandType.Text
                    ' CommandTimeout is in seconds, so a command may run up to 6000 seconds before
                    ' the provider cancels it.
                    comIns.CommandTimeout = 6000
                    ' Items are QueryParameter objects. Only the types "String" and "ByteArray"
                    ' are added, other types are skipped, and a Nothing byte array is sent as
                    ' DBNull. OleDb binds parameters by position, so list order must match the
                    ' placeholders in the text.
                    If objParameters IsNot Nothing Then
                        For i = 0 To objParameters.Count - 1
                            Dim p As QueryParameter = objParameters.Item(i)
                            Select Case p.ParameterType
                                Case "String"
                                    comIns.Parameters.AddWithValue(p.ParameterName, p.m_str)
                                Case "ByteArray"
                                    If p.m_Bytes Is Nothing Then
                                        comIns.Parameters.AddWithValue(p.ParameterName, DBNull.Value)
                                    Else
                                        comIns.Parameters.AddWithValue(p.ParameterName, p.m_Bytes)
                                    End If
                            End Select
                        Next
                    End If
                    ' When this is Nothing, the command runs outside any transaction.
                    comIns.Transaction = objOLETransaction
                    Dim dataAdapter As New OleDbDataAdapter

                    dataAdapter.SelectCommand = comIns
                    dataAdapter.Fill(objDataSet)
                ElseIf arrConnections(1) IsNot Nothing Then
                    ' For ODBC targets, square brackets around identifiers are stripped and "#"
                    ' becomes a quote whatever the type. "@123456" then yields a literal "#", as
                    ' in the OleDb branch.
                    SQLQuery = SQLQuery.Replace("[", "")
                    SQLQuery = SQLQuery.Replace("]", "")
                    SQLQuery = SQLQuery.Replace("#", "'")
                    SQLQuery = SQLQuery.Replace("@123456", "#")
                    ' Any ODBC type other than MY SQL takes the Oracle rewrite, and OpenConnection
                    ' fills slot 1 only for Oracle and MY SQL.
                    If ConnectionType = "MY SQL" Then
                        Dim Outstr = ""
                        MYSQLFormatPagingQuery(SQLQuery, Outstr)
                        SQLQuery = Outstr
                    Else
                        Dim Outstr = ""
                        OracleFormatPagingQuery(SQLQuery, Outstr)
                        SQLQuery = Outstr
                    End If

                    Dim comIns As OdbcCommand = New OdbcCommand()
                    comIns.CommandText = SQLQuery
                    comIns.Connection = CType(arrConnections(1), OdbcConnection)
                    comIns.CommandType = CommandType.Text
                    ' ODBC also binds by position, so the order of the list, not the names,
                    ' decides which placeholder gets which value.
                    If objParameters IsNot Nothing Then
                        For i = 0 To objParameters.Count - 1
                            Dim p As QueryParameter = objParameters.Item(i)
                            Select Case p.ParameterType
                                Case "String"
                                    comIns.Parameters.AddWithValue(p.ParameterName, p.m_str)
                                Case "ByteArray"
                                    If p.m_Bytes Is Nothing Then
                                        comIns.Parameters.AddWithValue(p.ParameterName, DBNull.Value)
                                    Else
                                        comIns.Parameters.AddWithValue(p.ParameterName, p.m_Bytes)
                                    End If
                            End Select
                        Next
                    End If
                    comIns.Transaction = objODBCTransaction
                    Dim dataAdapter As New OdbcDataAdapter

                    dataAdapter.SelectCommand = comIns
                    dataAdapter.Fill(objDataSet)
                End If
            Catch ex As SqlException
                If ex.Number = 2627 Then

                End If
            Finally
                objMutex.ReleaseMutex()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ExecuteQuery, but any failure is rethrown as a new Exception carrying only the
    ''' original message. The caller therefore loses the original exception type and stack trace.
    ''' </summary>
    Public Sub ExecuteQueryWithException(ByVal SQLQuery As String, Optional ByVal objParameters As ArrayList = Nothing, Optional ByVal ShowError As Boolean = True)

        If objMutex.WaitOne() Then
            Try

                objDataSet = New DataSet
                If arrConnections(0) IsNot Nothing Then
                    If ConnectionType = "MS SQL Server" Then
                        SQLQuery = SQLQuery.Replace("#", "'")
                    End If
                    SQLQuery = SQLQuery.Replace("@123456", "#")
                    Dim comIns As OleDbCommand = New OleDbCommand()
                    comIns.CommandText = SQLQuery
                    comIns.Connection = CType(arrConnections(0), OleDbConnection)
                    comIns.CommandType = CommandType.Text
                    comIns.CommandTimeout = 6000
                    If objParameters IsNot Nothing Then
                        For i = 0 To objParameters.Count - 1
                            Dim p As QueryParameter = objParameters.Item(i)
                            Select Case p.ParameterType
                                Case "String"
                                    comIns.Parameters.AddWithValue(p.ParameterName, p.m_str)
                                Case "ByteArray"
                                    If p.m_Bytes Is Nothing Then
                                        comIns.Parameters.AddWithValue(p.ParameterName, DBNull.Value)

                                    Else
                                        comIns.Parameters.AddWithValue(p.ParameterName, p.m_Bytes)
                                    End If
                            End Select
                        Next
                    End If
                    comIns.Transaction = objOLETransaction
                    Dim dataAdapter As New OleDbDataAdapter

                    dataAdapter.SelectCommand = comIns
                    dataAdapter.Fill(objDataSet)
                ElseIf arrConnections(1) IsNot Nothing Then
                    SQLQuery = SQLQuery.Replace("[", "")
                    SQLQuery = SQLQuery.Replace("]", "")
                    SQLQuery = SQLQuery.Replace("#", "'")
                    SQLQuery = SQLQuery.Replace("@123456", "#")
                    If ConnectionType = "MY SQL" Then
                        Dim Outstr = ""
                        MYSQLFormatPagingQuery(SQLQuery, Outstr)
                        SQLQuery = Outstr
                    Else
                        Dim Outstr = ""
                        OracleFormatPagingQuery(SQLQuery, Outstr)
                        SQLQuery = Outstr
                    End If

                    Dim comIns As OdbcCommand = New OdbcCommand()
                    comIns.CommandText = SQLQuery
                    comIns.Connection = CType(arrConnections(1), OdbcConnection)
                    comIns.CommandType = CommandType.Text
                    If objParameters IsNot Nothing Then
                        For i = 0 To objParameters.Count - 1
                            Dim p As QueryParameter = objParameters.Item(i)
                            Select Case p.ParameterType
                                Case "String"
                                    comIns.Parameters.AddWithValue(p.ParameterName, p.m_str)
                                Case "ByteArray"
                                    If p.m_Bytes Is Nothing Then
                                        comIns.Parameters.AddWithValue(p.ParameterName, DBNull.Value)
                                    Else
                                        comIns.Parameters.AddWithValue(p.ParameterName, p.m_Bytes)
                                    End If
                            End Select
                        Next
                    End If
                    comIns.Transaction = objODBCTransaction
                    Dim dataAdapter As New OdbcDataAdapter

                    dataAdapter.SelectCommand = comIns
                    dataAdapter.Fill(objDataSet)
                End If
            Catch ex As Exception

                Throw New Exception(ex.Message)

            Finally
                objMutex.ReleaseMutex()

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads db.dat from the application base directory, one setting per line: 0 database type, 1
    ''' server or file path, 2 a yes/no flag, 3 user, 4 encrypted password, 5 database name, and 6
    ''' port for MySQL. The password is decrypted with Encryption64.Decrypt before being placed in
    ''' the string. Returns an empty string when the file is absent.
    ''' </summary>
    Private Function getConnectionString(ByRef ConnectionType As String) As String
        Dim strConnectionString As String = ""
        If IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\db.dat") Then
            Dim data() As String = IO.File.ReadAllLines(AppDomain.CurrentDomain.BaseDirectory & "\db.dat")
            ConnectionType = data(0)
            Select Case data(0)
                Case "MS SQL Server"
                    Dim KeepConnectionOpen As String = ""

                    ' With "yes", the SQL Server string enables multiple active result sets.
                    ' Otherwise it adds Integrated Security=SSPI, under which SQLOLEDB logs on
                    ' with the Windows account instead of the given User Id and Password.
                    If data(2) = "yes" Then
                        KeepConnectionOpen = "MultipleActiveResultSets=True"
                    Else
                        KeepConnectionOpen = "Integrated Security=SSPI"
                    End If
                    strConnectionString = "Provider=SQLOLEDB;Data Source=" & data(1) & ";Timeout=30;Database=" & data(5) & "; MinPool Size=100; User Id=" & data(3) & ";Password=" & Encryption64.Decrypt(data(4), "<CONNECTION_ENCRYPTION_KEY>") & ";" & KeepConnectionOpen
                Case "MS Access"
                    Dim env As String = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
                    Dim Provider As String
                    If env.IndexOf("64") > 0 Then
                        Provider = "Microsoft.Jet.OLEDB.4.0"
                    Else
                        Provider = "Microsoft.Jet.OLEDB.4.0"
                    End If
                    Dim KeepConnectionOpen As String = "MultipleActiveResultSets=True"
                    If data(2) = "yes" Then
                        KeepConnectionOpen = "Jet OLEDB:Database Password=" & Encryption64.Decrypt(data(4), "<CONNECTION_ENCRYPTION_KEY>") & ";"
                    Else
                        KeepConnectionOpen = "Persist Security Info=False;"
                    End If
                    Dim Server As String = data(1)
                    strConnectionString = "Provider=" & Provider & ";Data Source=" & Server & ";" & KeepConnectionOpen

                Case "Oracle"
                    Dim KeepConnectionOpen As String = ""
                    If data(2) = "yes" Then
                        KeepConnectionOpen = ""
                    Else
                        KeepConnectionOpen = ""
                    End If
                    strConnectionString = "DRIVER={Oracle in XE}; SERVER=" & data(1) & ";DATABASE=" & data(5) & ";UID=" & data(3) & ";PWD=" & Encryption64.Decrypt(data(4), "<CONNECTION_ENCRYPTION_KEY>") & ";" & KeepConnectionOpen
                Case "MY SQL"
                    Dim KeepConnectionOpen As String = ""
                    If data(2) = "yes" Then
                        KeepConnectionOpen = ""
                    Else
                        KeepConnectionOpen = ""
                    End If
                    strConnectionString = "DRIVER={MySQL ODBC 5.2 ANSI Driver}; SERVER=" & data(1) & ";Port=" & data(6) & ";DATABASE=" & data(5) & ";USER=" & data(3) & ";PASSWORD=" & Encryption64.Decrypt(data(4), "<CONNECTION_ENCRYPTION_KEY>") & ";" & KeepConnectionOpen
            End Select
        End If
        Return strConnectionString
    End Function
    ''' <summary>
    ''' Reads only the first line of db.dat and returns "" when the file is missing. Unlike
    ''' getConnectionString, it leaves the shared ConnectionType unchanged.
    ''' </summary>
    Public Shared Function GetDatabaseType() As String
        Dim strDB As String = ""
        If IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "\db.dat") Then
            Dim data() As String = IO.File.ReadAllLines(AppDomain.CurrentDomain.BaseDirectory & "\db.dat")
            strDB = data(0)
        End If
        Return strDB
    End Function
    ''' <summary>
    ''' Rewrites "TOP n" clauses into MySQL "LIMIT n" in two passes: first it appends " Limit n"
    ''' after each query part containing a TOP, then it strips every "TOP n". Example: "SELECT TOP 5
    ''' * FROM t" becomes "SELECT TOP 5 * FROM t Limit 5", then "SELECT  * FROM t Limit 5".
    ''' </summary>
    Public Sub MYSQLFormatPagingQuery(ByVal Instr As String, ByRef Outstr As String)
        ' Only a TOP followed by a number, outside quoted literals, enters the rewrite.
        If IndexOfTop(Instr) = -1 Then
            Outstr = Instr
            Exit Sub
        End If
        ' Segment i is the text after the i-th "(", which lets TopPart find the same position in
        ' the full text.
        Dim str1() = Instr.Split("(")
        If str1.Length > 0 Then
            For i = 0 To str1.Length - 1
                Outstr = Outstr + str1(i) & vbCrLf
                Dim k As Integer = IndexOfTop(str1(i))
                If k <> -1 Then
                    ' IndexOfTop gives a 0-based index while Mid is 1-based, so k + 4 is the
                    ' character just after "TOP". Example: in "SELECT TOP 12 a", k = 7 and j = 11
                    ' is the space, skipped to 12. Then "1" and "2" collect into "12", and the
                    ' space at 14 ends the loop.
                    Dim j = k + 4
                    While Mid(str1(i), j, 1) = " "
                        j = j + 1
                    End While
                    Dim NumbrStr As String = ""
                    ' Each character is converted to Integer implicitly. The first non-digit, or
                    ' the empty string Mid returns past the end, throws and ends the loop, so
                    ' NumbrStr holds just the consecutive digits.
                    While True
                        Try
                            Dim n As Integer = Mid(str1(i), j, 1)
                            NumbrStr = NumbrStr & n
                        Catch ex As Exception
                            Exit While
                        End Try
                        j = j + 1
                    End While
                    ' The i-th "(" segment's query part runs to its own closing parenthesis.
                    ' Example: in "SELECT * FROM (SELECT TOP 2 a FROM t)", i = 1 picks "SELECT
                    ' TOP 2 a FROM t", so " Limit 2" lands just before the closing parenthesis.
                    Dim part As String = TopPart(Instr, i)
                    ' Replace changes every occurrence of the part's text, so identical parts all
                    ' gain the suffix. The added text contains no parenthesis, so later values of
                    ' i still point at the same parts.
                    Instr = Instr.Replace(part, part & " Limit " & NumbrStr)
                End If
            Next
        End If

        ' Second pass: each round cuts the text before the first remaining TOP, skips "TOP", its
        ' spaces and its digits, and joins the rest back on. This repeats until IndexOfTop finds
        ' none; a TOP inside a quoted literal stays in place.
        Dim l As Integer = 1
        Dim FPart As String = ""
        Dim C As String = Instr
        While l <> -1
            l = IndexOfTop(C)
            If l <> -1 Then
                ' Mid(C, 1, l) takes the first l characters, which end just before "TOP" because l
                ' is 0-based.
                FPart = Mid(C, 1, l)
            Else
                Exit While
            End If
            Dim m As Integer = l + 4
            While Mid(C, m, 1) = " "
                m = m + 1
            End While
            While True
                Try
                    Dim n As Integer = Mid(C, m, 1)
                Catch ex As Exception
                    Exit While
                End Try
                m = m + 1
            End While

            FPart = FPart & Mid(C, m)
            C = FPart

        End While
        Outstr = FPart

    End Sub
    ''' <summary>
    ''' Index of the first "TOP n" clause outside quoted literals, or -1.
    ''' </summary>
    Private Shared Function IndexOfTop(ByVal Text As String) As Integer
        ' The quoted-literal alternative consumes text between single quotes as one match, so a
        ' TOP inside a literal is never returned. \b stops words such as "STOP 3" from matching,
        ' and \d requires a number after TOP.
        For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(Text, "'[^']*'|\bTOP\s+\d", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If m.Value(0) <> "'"c Then
                Return m.Index
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The query part that the i-th "(" opens: from just after it to its own closing ")", or to
    ''' the end of the text. For i = 0 it starts at the beginning of the text.
    ''' </summary>
    Private Shared Function TopPart(ByVal Text As String, ByVal i As Integer) As String
        ' Each step moves past one more "(". If no further "(" exists, IndexOf gives -1 and the
        ' start resets to 0.
        Dim partStart As Integer = 0
        For n As Integer = 1 To i
            partStart = Text.IndexOf("("c, partStart) + 1
        Next
        Dim partEnd As Integer = partStart
        Dim depth As Integer = 0
        ' depth counts nested parentheses inside the part, so a ")" ends the part only once every
        ' "(" opened within it has closed. Example: in "a (b (c) d) e" with i = 1, the part is "b
        ' (c) d".
        While partEnd < Text.Length AndAlso Not (Text(partEnd) = ")"c AndAlso depth = 0)
            If Text(partEnd) = "("c Then depth += 1
            If Text(partEnd) = ")"c Then depth -= 1
            partEnd += 1
        End While
        Return Text.Substring(partStart, partEnd - partStart)
    End Function

    ''' <summary>
    ''' The Oracle form of the same rewrite wraps the matching part in a query that keeps its
    ''' first n rows ("rownum &lt;= n") instead of a LIMIT.
    ''' </summary>
    Public Sub OracleFormatPagingQuery(ByVal Instr As String, ByRef Outstr As String)
        If IndexOfTop(Instr) = -1 Then
            Outstr = Instr
            Exit Sub
        End If

        Dim str1() = Instr.Split("(")
        ' Each wrap below adds one "(" ahead of every later part.
        Dim wrapped As Integer = 0
        If str1.Length > 0 Then
            For i = 0 To str1.Length - 1
                Outstr = Outstr + str1(i) & vbCrLf
                Dim k As Integer = IndexOfTop(str1(i))
                If k <> -1 Then
                    Dim j = k + 4
                    While Mid(str1(i), j, 1) = " "
                        j = j + 1
                    End While
                    Dim NumbrStr As String = ""
                    While True
                        Try
                            Dim n As Integer = Mid(str1(i), j, 1)
                            NumbrStr = NumbrStr & n
                        Catch ex As Exception
                            Exit While
                        End Try
                        j = j + 1
                    End While
                    ' Each earlier wrap inserted a "(", so the i-th segment of the original split
                    ' now sits after the (i + wrapped)-th "(". Example: "SELECT TOP 1 x FROM
                    ' (SELECT TOP 2 y FROM t)" first wraps the whole text, then finds the inner
                    ' query after the second "(" (i = 1 plus wrapped = 1).
                    Dim part As String = TopPart(Instr, i + wrapped)
                    Dim strPart As String = part
                    ' The part is wrapped, so rownum counts the rows after its own WHERE and ORDER
                    ' BY, and its text stays as written. Example: "SELECT TOP 3 a FROM t ORDER BY
                    ' a" ends as "select * from (SELECT  a FROM t ORDER BY a) where rownum <= 3".
                    strPart = "select * from (" & strPart & ") where rownum <= " & NumbrStr
                    Instr = Instr.Replace(part, strPart)
                    wrapped += 1

                End If
            Next
        End If

        ' As in the MySQL form, this pass strips every "TOP n", leaving the rownum conditions to
        ' do the limiting.
        Dim l As Integer = 1
        Dim FPart As String = ""
        Dim C As String = Instr
        While l <> -1
            l = IndexOfTop(C)
            If l <> -1 Then
                FPart = Mid(C, 1, l)
            Else
                Exit While
            End If
            Dim m As Integer = l + 4
            While Mid(C, m, 1) = " "
                m = m + 1
            End While
            While True
                Try
                    Dim n As Integer = Mid(C, m, 1)
                Catch ex As Exception
                    Exit While
                End Try
                m = m + 1
            End While
            FPart = FPart & Mid(C, m)
            C = FPart

        End While
        Outstr = FPart

    End Sub


    ''' <summary>
    ''' Writes to a separate database through its own OleDb connection string, outside the shared
    ''' slots, transaction and mutex. The duplicate-check query runs first, and the insert runs
    ''' through a data adapter's Fill only when that check returns no rows. Any exception ends the
    ''' method without reaching the caller.
    ''' </summary>
    Public Sub AddDeviceLogsToParallelDatabase(ByVal InsertQuery As String, ByVal DuplicayCheckQuery As String, ByVal strConnectionString As String)
        Dim connection As OleDbConnection
        Dim ConString As String
        Dim data As DataSet = Nothing
        ConString = strConnectionString
        data = New DataSet()
        connection = New OleDbConnection(ConString)
        Try
            connection.Open()
            Dim Adapter As OleDbDataAdapter = Nothing
            Adapter = New OleDbDataAdapter(DuplicayCheckQuery, connection)
            Adapter.Fill(data)
            ' Relies on the check query returning a result set. Otherwise Tables(0) fails, and the
            ' Catch below absorbs the error.
            If data.Tables(0).Rows.Count > 0 Then

            Else
                Adapter = New OleDbDataAdapter(InsertQuery, connection)
                Adapter.Fill(data)
            End If
            Adapter.Dispose()
            connection.Close()
        Catch ex As Exception

        End Try

    End Sub

End Class
