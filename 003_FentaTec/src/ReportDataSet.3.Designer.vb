Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DailyAttendanceDataTable
        Inherits Global.System.Data.TypedTableBase(Of DailyAttendanceRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ReportDataSet = New ReportDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DailyAttendanceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub DailyAttendanceDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.HolidayColumn.ColumnName) Then
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MonthlyStatusTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of MonthlyStatusTableRow)
        
        Private columnEmployeeId As Global.System.Data.DataColumn
        
        Private columnEmployeeName As Global.System.Data.DataColumn
        
        Private columnAttendanceMonth As Global.System.Data.DataColumn
        
        Private columnDepartmentGrade As Global.System.Data.DataColumn
        
        Private columnDepartmentname As Global.System.Data.DataColumn
        
        Private columnShiftName As Global.System.Data.DataColumn
        
        Private columnShiftCode As Global.System.Data.DataColumn
        
        Private columnIn1 As Global.System.Data.DataColumn
        
        Private columnOut1 As Global.System.Data.DataColumn
        
        Private columnDuration1 As Global.System.Data.DataColumn
        
        Private columnStatus1 As Global.System.Data.DataColumn
        
        Private columnOverStay1 As Global.System.Data.DataColumn
        
        Private columnIn2 As Global.System.Data.DataColumn
        
        Private columnOut2 As Global.System.Data.DataColumn
        
        Private columnDuration2 As Global.System.Data.DataColumn
        
        Private columnStatus2 As Global.System.Data.DataColumn
        
        Private columnOverStay2 As Global.System.Data.DataColumn
        
        Private columnIn3 As Global.System.Data.DataColumn
        
        Private columnOut3 As Global.System.Data.DataColumn
        
        Private columnDuration3 As Global.System.Data.DataColumn
        
        Private columnStatus3 As Global.System.Data.DataColumn
        
        Private columnOverStay3 As Global.System.Data.DataColumn
        
        Private columnIn4 As Global.System.Data.DataColumn
        
        Private columnOut4 As Global.System.Data.DataColumn
        
        Private columnDuration4 As Global.System.Data.DataColumn
        
        Private columnStatus4 As Global.System.Data.DataColumn
        
        Private columnOverStay4 As Global.System.Data.DataColumn
        
        Private columnIn5 As Global.System.Data.DataColumn
        
        Private columnOut5 As Global.System.Data.DataColumn
        
        Private columnDuration5 As Global.System.Data.DataColumn
        
        Private columnStatus5 As Global.System.Data.DataColumn
        
        Private columnOverStay5 As Global.System.Data.DataColumn
        
        Private columnIn6 As Global.System.Data.DataColumn
        
        Private columnOut6 As Global.System.Data.DataColumn
        
        Private columnDuration6 As Global.System.Data.DataColumn
        
        Private columnStatus6 As Global.System.Data.DataColumn
        
        Private columnOverStay6 As Global.System.Data.DataColumn
        
        Private columnIn7 As Global.System.Data.DataColumn
        
        Private columnOut7 As Global.System.Data.DataColumn
        
        Private columnDuration7 As Global.System.Data.DataColumn
        
        Private columnStatus7 As Global.System.Data.DataColumn
        
        Private columnOverStay7 As Global.System.Data.DataColumn
        
        Private columnIn8 As Global.System.Data.DataColumn
        
        Private columnOut8 As Global.System.Data.DataColumn
        
        Private columnDuration8 As Global.System.Data.DataColumn
        
        Private columnStatus8 As Global.System.Data.DataColumn
        
        Private columnOverStay8 As Global.System.Data.DataColumn
        
        Private columnIn9 As Global.System.Data.DataColumn
        
        Private columnOut9 As Global.System.Data.DataColumn
        
        Private columnDuration9 As Global.System.Data.DataColumn
        
        Private columnStatus9 As Global.System.Data.DataColumn
        
        Private columnOverStay9 As Global.System.Data.DataColumn
        
        Private columnIn10 As Global.System.Data.DataColumn
        
        Private columnOut10 As Global.System.Data.DataColumn
        
        Private columnDuration10 As Global.System.Data.DataColumn
        
        Private columnStatus10 As Global.System.Data.DataColumn
        
        Private columnOverStay10 As Global.System.Data.DataColumn
        
        Private columnIn11 As Global.System.Data.DataColumn
        
        Private columnOut11 As Global.System.Data.DataColumn
        
        Private columnDuration11 As Global.System.Data.DataColumn
        
        Private columnStatus11 As Global.System.Data.DataColumn
        
        Private columnOverStay11 As Global.System.Data.DataColumn
        
        Private columnIn12 As Global.System.Data.DataColumn
        
        Private columnOut12 As Global.System.Data.DataColumn
        
        Private columnDuration12 As Global.System.Data.DataColumn
        
        Private columnStatus12 As Global.System.Data.DataColumn
        
        Private columnOverStay12 As Global.System.Data.DataColumn
        
        Private columnIn13 As Global.System.Data.DataColumn
        
        Private columnOut13 As Global.System.Data.DataColumn
        
        Private columnDuration13 As Global.System.Data.DataColumn
        
        Private columnStatus13 As Global.System.Data.DataColumn
        
        Private columnOverStay13 As Global.System.Data.DataColumn
        
        Private columnIn14 As Global.System.Data.DataColumn
        
        Private columnOut14 As Global.System.Data.DataColumn
        
        Private columnDuration14 As Global.System.Data.DataColumn
        
        Private columnStatus14 As Global.System.Data.DataColumn
        
        Private columnOverStay14 As Global.System.Data.DataColumn
        
        Private columnIn15 As Global.System.Data.DataColumn
        
        Private columnOut15 As Global.System.Data.DataColumn
        
        Private columnDuration15 As Global.System.Data.DataColumn
        
        Private columnStatus15 As Global.System.Data.DataColumn
        
        Private columnOverStay15 As Global.System.Data.DataColumn
        
        Private columnIn16 As Global.System.Data.DataColumn
        
        Private columnOut16 As Global.System.Data.DataColumn
        
        Private columnDuration16 As Global.System.Data.DataColumn
        
        Private columnStatus16 As Global.System.Data.DataColumn
        
        Private columnOverStay16 As Global.System.Data.DataColumn
        
        Private columnIn17 As Global.System.Data.DataColumn
        
        Private columnOut17 As Global.System.Data.DataColumn
        
        Private columnDuration17 As Global.System.Data.DataColumn
        
        Private columnStatus17 As Global.System.Data.DataColumn
        
        Private columnOverStay17 As Global.System.Data.DataColumn
        
        Private columnIn18 As Global.System.Data.DataColumn
        
        Private columnOut18 As Global.System.Data.DataColumn
        
        Private columnDuration18 As Global.System.Data.DataColumn
        
        Private columnStatus18 As Global.System.Data.DataColumn
        
        Private columnOverStay18 As Global.System.Data.DataColumn
        
        Private columnIn19 As Global.System.Data.DataColumn
        
        Private columnOut19 As Global.System.Data.DataColumn
        
        Private columnDuration19 As Global.System.Data.DataColumn
        
        Private columnStatus19 As Global.System.Data.DataColumn
        
        Private columnOverStay19 As Global.System.Data.DataColumn
        
        Private columnIn20 As Global.System.Data.DataColumn
        
        Private columnOut20 As Global.System.Data.DataColumn
        
        Private columnDuration20 As Global.System.Data.DataColumn
        
        Private columnStatus20 As Global.System.Data.DataColumn
        
        Private columnOverStay20 As Global.System.Data.DataColumn
        
        Private columnIn21 As Global.System.Data.DataColumn
        
        Private columnOut21 As Global.System.Data.DataColumn
        
        Private columnDuration21 As Global.System.Data.DataColumn
        
        Private columnStatus21 As Global.System.Data.DataColumn
        
        Private columnOverStay21 As Global.System.Data.DataColumn
        
        Private columnIn22 As Global.System.Data.DataColumn
        
        Private columnOut22 As Global.System.Data.DataColumn
        
        Private columnDuration22 As Global.System.Data.DataColumn
        
        Private columnStatus22 As Global.System.Data.DataColumn
        
        Private columnOverStay22 As Global.System.Data.DataColumn
        
        Private columnIn23 As Global.System.Data.DataColumn
        
        Private columnOut23 As Global.System.Data.DataColumn
        
        Private columnDuration23 As Global.System.Data.DataColumn
        
        Private columnStatus23 As Global.System.Data.DataColumn
        
        Private columnOverStay23 As Global.System.Data.DataColumn
        
        Private columnIn24 As Global.System.Data.DataColumn
        
        Private columnOut24 As Global.System.Data.DataColumn
        
        Private columnDuration24 As Global.System.Data.DataColumn
        
        Private columnStatus24 As Global.System.Data.DataColumn
        
        Private columnOverStay24 As Global.System.Data.DataColumn
        
        Private columnIn25 As Global.System.Data.DataColumn
        
        Private columnOut25 As Global.System.Data.DataColumn
        
        Private columnDuration25 As Global.System.Data.DataColumn
        
        Private columnStatus25 As Global.System.Data.DataColumn
        
        Private columnOverStay25 As Global.System.Data.DataColumn
        
        Private columnIn26 As Global.System.Data.DataColumn
        
        Private columnOut26 As Global.System.Data.DataColumn
        
        Private columnDuration26 As Global.System.Data.DataColumn
        
        Private columnStatus26 As Global.System.Data.DataColumn
        
        Private columnOverStay26 As Global.System.Data.DataColumn
        
        Private columnIn27 As Global.System.Data.DataColumn
        
        Private columnOut27 As Global.System.Data.DataColumn
        
        Private columnDuration27 As Global.System.Data.DataColumn
        
        Private columnStatus27 As Global.System.Data.DataColumn
        
        Private columnOverStay27 As Global.System.Data.DataColumn
        
        Private columnIn28 As Global.System.Data.DataColumn
        
        Private columnOut28 As Global.System.Data.DataColumn
        
        Private columnDuration28 As Global.System.Data.DataColumn
        
        Private columnStatus28 As Global.System.Data.DataColumn
        
        Private columnOverStay28 As Global.System.Data.DataColumn
        
        Private columnIn29 As Global.System.Data.DataColumn
        
        Private columnOut29 As Global.System.Data.DataColumn
        
        Private columnDuration29 As Global.System.Data.DataColumn
        
        Private columnStatus29 As Global.System.Data.DataColumn
        
        Private columnOverStay29 As Global.System.Data.DataColumn
        
        Private columnIn30 As Global.System.Data.DataColumn
        
        Private columnOut30 As Global.System.Data.DataColumn
        
        Private columnDuration30 As Global.System.Data.DataColumn
        
        Private columnStatus30 As Global.System.Data.DataColumn
        
        Private columnOverStay30 As Global.System.Data.DataColumn
        
        Private columnIn31 As Global.System.Data.DataColumn
        
        Private columnOut31 As Global.System.Data.DataColumn
        
        Private columnDuration31 As Global.System.Data.DataColumn
        
        Private columnStatus31 As Global.System.Data.DataColumn
        
        Private columnOverStay31 As Global.System.Data.DataColumn
        
        Private columnP As Global.System.Data.DataColumn
        
        Private columnA As Global.System.Data.DataColumn
        
        Private columnH As Global.System.Data.DataColumn
        
        Private columnWO As Global.System.Data.DataColumn
        
        Private columnLeave As Global.System.Data.DataColumn
        
        Private columnLate As Global.System.Data.DataColumn
        
        Private columnEarly As Global.System.Data.DataColumn
        
        Private columnWOP As Global.System.Data.DataColumn
        
        Private columnShift1 As Global.System.Data.DataColumn
        
        Private columnShift2 As Global.System.Data.DataColumn
        
        Private columnShift3 As Global.System.Data.DataColumn
        
        Private columnShift4 As Global.System.Data.DataColumn
        
        Private columnShift5 As Global.System.Data.DataColumn
        
        Private columnShift6 As Global.System.Data.DataColumn
        
        Private columnShift7 As Global.System.Data.DataColumn
        
        Private columnShift8 As Global.System.Data.DataColumn
        
        Private columnShift9 As Global.System.Data.DataColumn
        
        Private columnShift10 As Global.System.Data.DataColumn
        
        Private columnShift11 As Global.System.Data.DataColumn
        
        Private columnShift12 As Global.System.Data.DataColumn
        
        Private columnShift13 As Global.System.Data.DataColumn
        
        Private columnShift14 As Global.System.Data.DataColumn
        
        Private columnShift15 As Global.System.Data.DataColumn
        
        Private columnShift16 As Global.System.Data.DataColumn
        
        Private columnShift17 As Global.System.Data.DataColumn
        
        Private columnShift18 As Global.System.Data.DataColumn
        
        Private columnShift19 As Global.System.Data.DataColumn
        
        Private columnShift20 As Global.System.Data.DataColumn
        
        Private columnShift21 As Global.System.Data.DataColumn
        
        Private columnShift22 As Global.System.Data.DataColumn
        
        Private columnShift23 As Global.System.Data.DataColumn
        
        Private columnShift24 As Global.System.Data.DataColumn
        
        Private columnShift25 As Global.System.Data.DataColumn
        
        Private columnShift26 As Global.System.Data.DataColumn
        
        Private columnShift27 As Global.System.Data.DataColumn
        
        Private columnShift28 As Global.System.Data.DataColumn
        
        Private columnShift29 As Global.System.Data.DataColumn
        
        Private columnShift30 As Global.System.Data.DataColumn
        
        Private columnShift31 As Global.System.Data.DataColumn
        
        Private columnTotalDuration As Global.System.Data.DataColumn
        
        Private columnTotalBreakHrs As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MonthlyStatusTable"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmployeeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AttendanceMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendanceMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DepartmentGradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentGrade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DepartmentnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiftNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShiftCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Out8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOut8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Duration8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OverStay8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverStay8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property In9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIn9
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MonthlyStatusTableRowChanging As MonthlyStatusTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MonthlyStatusTableRowChanged As MonthlyStatusTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MonthlyStatusTableRowDeleting As MonthlyStatusTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event MonthlyStatusTableRowDeleted As MonthlyStatusTableRowChangeEventHandler
        
    End Class
    
End Class
