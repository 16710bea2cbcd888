Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MonthlyStatusTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of MonthlyStatusTableRow)
        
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
        Public ReadOnly Property Shift9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Shift31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalDurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalBreakHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalBreakHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MonthlyStatusTableRow
            Get
                Return CType(Me.Rows(index),MonthlyStatusTableRow)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddMonthlyStatusTableRow(ByVal row As MonthlyStatusTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddMonthlyStatusTableRow( _
                    ByVal EmployeeId As String,  _
                    ByVal EmployeeName As String,  _
                    ByVal AttendanceMonth As String,  _
                    ByVal DepartmentGrade As String,  _
                    ByVal Departmentname As String,  _
                    ByVal ShiftName As String,  _
                    ByVal ShiftCode As String,  _
                    ByVal In1 As String,  _
                    ByVal Out1 As String,  _
                    ByVal Duration1 As String,  _
                    ByVal Status1 As String,  _
                    ByVal OverStay1 As String,  _
                    ByVal In2 As String,  _
                    ByVal Out2 As String,  _
                    ByVal Duration2 As String,  _
                    ByVal Status2 As String,  _
                    ByVal OverStay2 As String,  _
                    ByVal In3 As String,  _
                    ByVal Out3 As String,  _
                    ByVal Duration3 As String,  _
                    ByVal Status3 As String,  _
                    ByVal OverStay3 As String,  _
                    ByVal In4 As String,  _
                    ByVal Out4 As String,  _
                    ByVal Duration4 As String,  _
                    ByVal Status4 As String,  _
                    ByVal OverStay4 As String,  _
                    ByVal In5 As String,  _
                    ByVal Out5 As String,  _
                    ByVal Duration5 As String,  _
                    ByVal Status5 As String,  _
                    ByVal OverStay5 As String,  _
                    ByVal In6 As String,  _
                    ByVal Out6 As String,  _
                    ByVal Duration6 As String,  _
                    ByVal Status6 As String,  _
                    ByVal OverStay6 As String,  _
                    ByVal In7 As String,  _
                    ByVal Out7 As String,  _
                    ByVal Duration7 As String,  _
                    ByVal Status7 As String,  _
                    ByVal OverStay7 As String,  _
                    ByVal In8 As String,  _
                    ByVal Out8 As String,  _
                    ByVal Duration8 As String,  _
                    ByVal Status8 As String,  _
                    ByVal OverStay8 As String,  _
                    ByVal In9 As String,  _
                    ByVal Out9 As String,  _
                    ByVal Duration9 As String,  _
                    ByVal Status9 As String,  _
                    ByVal OverStay9 As String,  _
                    ByVal In10 As String,  _
                    ByVal Out10 As String,  _
                    ByVal Duration10 As String,  _
                    ByVal Status10 As String,  _
                    ByVal OverStay10 As String,  _
                    ByVal In11 As String,  _
                    ByVal Out11 As String,  _
                    ByVal Duration11 As String,  _
                    ByVal Status11 As String,  _
                    ByVal OverStay11 As String,  _
                    ByVal In12 As String,  _
                    ByVal Out12 As String,  _
                    ByVal Duration12 As String,  _
                    ByVal Status12 As String,  _
                    ByVal OverStay12 As String,  _
                    ByVal In13 As String,  _
                    ByVal Out13 As String,  _
                    ByVal Duration13 As String,  _
                    ByVal Status13 As String,  _
                    ByVal OverStay13 As String,  _
                    ByVal In14 As String,  _
                    ByVal Out14 As String,  _
                    ByVal Duration14 As String,  _
                    ByVal Status14 As String,  _
                    ByVal OverStay14 As String,  _
                    ByVal In15 As String,  _
                    ByVal Out15 As String,  _
                    ByVal Duration15 As String,  _
                    ByVal Status15 As String,  _
                    ByVal OverStay15 As String,  _
                    ByVal In16 As String,  _
                    ByVal Out16 As String,  _
                    ByVal Duration16 As String,  _
                    ByVal Status16 As String,  _
                    ByVal OverStay16 As String,  _
                    ByVal In17 As String,  _
                    ByVal Out17 As String,  _
                    ByVal Duration17 As String,  _
                    ByVal Status17 As String,  _
                    ByVal OverStay17 As String,  _
                    ByVal In18 As String,  _
                    ByVal Out18 As String,  _
                    ByVal Duration18 As String,  _
                    ByVal Status18 As String,  _
                    ByVal OverStay18 As String,  _
                    ByVal In19 As String,  _
                    ByVal Out19 As String,  _
                    ByVal Duration19 As String,  _
                    ByVal Status19 As String,  _
                    ByVal OverStay19 As String,  _
                    ByVal In20 As String,  _
                    ByVal Out20 As String,  _
                    ByVal Duration20 As String,  _
                    ByVal Status20 As String,  _
                    ByVal OverStay20 As String,  _
                    ByVal In21 As String,  _
                    ByVal Out21 As String,  _
                    ByVal Duration21 As String,  _
                    ByVal Status21 As String,  _
                    ByVal OverStay21 As String,  _
                    ByVal In22 As String,  _
                    ByVal Out22 As String,  _
                    ByVal Duration22 As String,  _
                    ByVal Status22 As String,  _
                    ByVal OverStay22 As String,  _
                    ByVal In23 As String,  _
                    ByVal Out23 As String,  _
                    ByVal Duration23 As String,  _
                    ByVal Status23 As String,  _
                    ByVal OverStay23 As String,  _
                    ByVal In24 As String,  _
                    ByVal Out24 As String,  _
                    ByVal Duration24 As String,  _
                    ByVal Status24 As String,  _
                    ByVal OverStay24 As String,  _
                    ByVal In25 As String,  _
                    ByVal Out25 As String,  _
                    ByVal Duration25 As String,  _
                    ByVal Status25 As String,  _
                    ByVal OverStay25 As String,  _
                    ByVal In26 As String,  _
                    ByVal Out26 As String,  _
                    ByVal Duration26 As String,  _
                    ByVal Status26 As String,  _
                    ByVal OverStay26 As String,  _
                    ByVal In27 As String,  _
                    ByVal Out27 As String,  _
                    ByVal Duration27 As String,  _
                    ByVal Status27 As String,  _
                    ByVal OverStay27 As String,  _
                    ByVal In28 As String,  _
                    ByVal Out28 As String,  _
                    ByVal Duration28 As String,  _
                    ByVal Status28 As String,  _
                    ByVal OverStay28 As String,  _
                    ByVal In29 As String,  _
                    ByVal Out29 As String,  _
                    ByVal Duration29 As String,  _
                    ByVal Status29 As String,  _
                    ByVal OverStay29 As String,  _
                    ByVal In30 As String,  _
                    ByVal Out30 As String,  _
                    ByVal Duration30 As String,  _
                    ByVal Status30 As String,  _
                    ByVal OverStay30 As String,  _
                    ByVal In31 As String,  _
                    ByVal Out31 As String,  _
                    ByVal Duration31 As String,  _
                    ByVal Status31 As String,  _
                    ByVal OverStay31 As String,  _
                    ByVal P As String,  _
                    ByVal A As String,  _
                    ByVal H As String,  _
                    ByVal WO As String,  _
                    ByVal Leave As String,  _
                    ByVal Late As String,  _
                    ByVal Early As String,  _
                    ByVal WOP As String,  _
                    ByVal Shift1 As String,  _
                    ByVal Shift2 As String,  _
                    ByVal Shift3 As String,  _
                    ByVal Shift4 As String,  _
                    ByVal Shift5 As String,  _
                    ByVal Shift6 As String,  _
                    ByVal Shift7 As String,  _
                    ByVal Shift8 As String,  _
                    ByVal Shift9 As String,  _
                    ByVal Shift10 As String,  _
                    ByVal Shift11 As String,  _
                    ByVal Shift12 As String,  _
                    ByVal Shift13 As String,  _
                    ByVal Shift14 As String,  _
                    ByVal Shift15 As String,  _
                    ByVal Shift16 As String,  _
                    ByVal Shift17 As String,  _
                    ByVal Shift18 As String,  _
                    ByVal Shift19 As String,  _
                    ByVal Shift20 As String,  _
                    ByVal Shift21 As String,  _
                    ByVal Shift22 As String,  _
                    ByVal Shift23 As String,  _
                    ByVal Shift24 As String,  _
                    ByVal Shift25 As String,  _
                    ByVal Shift26 As String,  _
                    ByVal Shift27 As String,  _
                    ByVal Shift28 As String,  _
                    ByVal Shift29 As String,  _
                    ByVal Shift30 As String,  _
                    ByVal Shift31 As String,  _
                    ByVal TotalDuration As String,  _
                    ByVal TotalBreakHrs As String) As MonthlyStatusTableRow
            Dim rowMonthlyStatusTableRow As MonthlyStatusTableRow = CType(Me.NewRow,MonthlyStatusTableRow)
            Dim columnValuesArray() As Object = New Object() {EmployeeId, EmployeeName, AttendanceMonth, DepartmentGrade, Departmentname, ShiftName, ShiftCode, In1, Out1, Duration1, Status1, OverStay1, In2, Out2, Duration2, Status2, OverStay2, In3, Out3, Duration3, Status3, OverStay3, In4, Out4, Duration4, Status4, OverStay4, In5, Out5, Duration5, Status5, OverStay5, In6, Out6, Duration6, Status6, OverStay6, In7, Out7, Duration7, Status7, OverStay7, In8, Out8, Duration8, Status8, OverStay8, In9, Out9, Duration9, Status9, OverStay9, In10, Out10, Duration10, Status10, OverStay10, In11, Out11, Duration11, Status11, OverStay11, In12, Out12, Duration12, Status12, OverStay12, In13, Out13, Duration13, Status13, OverStay13, In14, Out14, Duration14, Status14, OverStay14, In15, Out15, Duration15, Status15, OverStay15, In16, Out16, Duration16, Status16, OverStay16, In17, Out17, Duration17, Status17, OverStay17, In18, Out18, Duration18, Status18, OverStay18, In19, Out19, Duration19, Status19, OverStay19, In20, Out20, Duration20, Status20, OverStay20, In21, Out21, Duration21, Status21, OverStay21, In22, Out22, Duration22, Status22, OverStay22, In23, Out23, Duration23, Status23, OverStay23, In24, Out24, Duration24, Status24, OverStay24, In25, Out25, Duration25, Status25, OverStay25, In26, Out26, Duration26, Status26, OverStay26, In27, Out27, Duration27, Status27, OverStay27, In28, Out28, Duration28, Status28, OverStay28, In29, Out29, Duration29, Status29, OverStay29, In30, Out30, Duration30, Status30, OverStay30, In31, Out31, Duration31, Status31, OverStay31, P, A, H, WO, Leave, Late, Early, WOP, Shift1, Shift2, Shift3, Shift4, Shift5, Shift6, Shift7, Shift8, Shift9, Shift10, Shift11, Shift12, Shift13, Shift14, Shift15, Shift16, Shift17, Shift18, Shift19, Shift20, Shift21, Shift22, Shift23, Shift24, Shift25, Shift26, Shift27, Shift28, Shift29, Shift30, Shift31, TotalDuration, TotalBreakHrs}
            rowMonthlyStatusTableRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMonthlyStatusTableRow)
            Return rowMonthlyStatusTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MonthlyStatusTableDataTable = CType(MyBase.Clone,MonthlyStatusTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MonthlyStatusTableDataTable()
        End Function
        
    End Class
    
End Class
