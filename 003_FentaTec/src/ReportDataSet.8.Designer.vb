Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LogsTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of LogsTableRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _15_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column15_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _14_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column14_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _13_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column13_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _12_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column12_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _11_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column11_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _10_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column10_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _9_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column9_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _8_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column8_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _7_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column7_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _6_30Column() As Global.System.Data.DataColumn
            Get
                Return Me._column6_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _6_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column6_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _5_30Column() As Global.System.Data.DataColumn
            Get
                Return Me._column5_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _5_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column5_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _4_30Column() As Global.System.Data.DataColumn
            Get
                Return Me._column4_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _4_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column4_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _3_30Column() As Global.System.Data.DataColumn
            Get
                Return Me._column3_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _3_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column3_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _2_30Column() As Global.System.Data.DataColumn
            Get
                Return Me._column2_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _2_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column2_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _1_30Column() As Global.System.Data.DataColumn
            Get
                Return Me._column1_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _1_00Column() As Global.System.Data.DataColumn
            Get
                Return Me._column1_00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _00_30Column() As Global.System.Data.DataColumn
            Get
                Return Me._column00_30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LogsTableRow
            Get
                Return CType(Me.Rows(index),LogsTableRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLogsTableRow(ByVal row As LogsTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLogsTableRow( _
                    ByVal EmployeeId As String,  _
                    ByVal Department As String,  _
                    ByVal EmployeeName As String,  _
                    ByVal AttendanceDate As String,  _
                    ByVal _24_00 As String,  _
                    ByVal _23_00 As String,  _
                    ByVal _22_00 As String,  _
                    ByVal _21_00 As String,  _
                    ByVal _20_00 As String,  _
                    ByVal _19_00 As String,  _
                    ByVal _18_00 As String,  _
                    ByVal _17_00 As String,  _
                    ByVal _16_00 As String,  _
                    ByVal _15_00 As String,  _
                    ByVal _14_00 As String,  _
                    ByVal _13_00 As String,  _
                    ByVal _12_00 As String,  _
                    ByVal _11_00 As String,  _
                    ByVal _10_00 As String,  _
                    ByVal _9_00 As String,  _
                    ByVal _8_00 As String,  _
                    ByVal _7_00 As String,  _
                    ByVal _6_30 As String,  _
                    ByVal _6_00 As String,  _
                    ByVal _5_30 As String,  _
                    ByVal _5_00 As String,  _
                    ByVal _4_30 As String,  _
                    ByVal _4_00 As String,  _
                    ByVal _3_30 As String,  _
                    ByVal _3_00 As String,  _
                    ByVal _2_30 As String,  _
                    ByVal _2_00 As String,  _
                    ByVal _1_30 As String,  _
                    ByVal _1_00 As String,  _
                    ByVal _00_30 As String) As LogsTableRow
            Dim rowLogsTableRow As LogsTableRow = CType(Me.NewRow,LogsTableRow)
            Dim columnValuesArray() As Object = New Object() {EmployeeId, Department, EmployeeName, AttendanceDate, _24_00, _23_00, _22_00, _21_00, _20_00, _19_00, _18_00, _17_00, _16_00, _15_00, _14_00, _13_00, _12_00, _11_00, _10_00, _9_00, _8_00, _7_00, _6_30, _6_00, _5_30, _5_00, _4_30, _4_00, _3_30, _3_00, _2_30, _2_00, _1_30, _1_00, _00_30}
            rowLogsTableRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLogsTableRow)
            Return rowLogsTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LogsTableDataTable = CType(MyBase.Clone,LogsTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LogsTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEmployeeId = MyBase.Columns("EmployeeId")
            Me.columnDepartment = MyBase.Columns("Department")
            Me.columnEmployeeName = MyBase.Columns("EmployeeName")
            Me.columnAttendanceDate = MyBase.Columns("AttendanceDate")
            Me._column24_00 = MyBase.Columns("24:00")
            Me._column23_00 = MyBase.Columns("23:00")
            Me._column22_00 = MyBase.Columns("22:00")
            Me._column21_00 = MyBase.Columns("21:00")
            Me._column20_00 = MyBase.Columns("20:00")
            Me._column19_00 = MyBase.Columns("19:00")
            Me._column18_00 = MyBase.Columns("18:00")
            Me._column17_00 = MyBase.Columns("17:00")
            Me._column16_00 = MyBase.Columns("16:00")
            Me._column15_00 = MyBase.Columns("15:00")
            Me._column14_00 = MyBase.Columns("14:00")
            Me._column13_00 = MyBase.Columns("13:00")
            Me._column12_00 = MyBase.Columns("12:00")
            Me._column11_00 = MyBase.Columns("11:00")
            Me._column10_00 = MyBase.Columns("10:00")
            Me._column9_00 = MyBase.Columns("9:00")
            Me._column8_00 = MyBase.Columns("8:00")
            Me._column7_00 = MyBase.Columns("7:00")
            Me._column6_30 = MyBase.Columns("6:30")
            Me._column6_00 = MyBase.Columns("6:00")
            Me._column5_30 = MyBase.Columns("5:30")
            Me._column5_00 = MyBase.Columns("5:00")
            Me._column4_30 = MyBase.Columns("4:30")
            Me._column4_00 = MyBase.Columns("4:00")
            Me._column3_30 = MyBase.Columns("3:30")
            Me._column3_00 = MyBase.Columns("3:00")
            Me._column2_30 = MyBase.Columns("2:30")
            Me._column2_00 = MyBase.Columns("2:00")
            Me._column1_30 = MyBase.Columns("1:30")
            Me._column1_00 = MyBase.Columns("1:00")
            Me._column00_30 = MyBase.Columns("00.30")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEmployeeId = New Global.System.Data.DataColumn("EmployeeId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeId)
            Me.columnDepartment = New Global.System.Data.DataColumn("Department", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartment)
            Me.columnEmployeeName = New Global.System.Data.DataColumn("EmployeeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeName)
            Me.columnAttendanceDate = New Global.System.Data.DataColumn("AttendanceDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceDate)
            Me._column24_00 = New Global.System.Data.DataColumn("24:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column24_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column24_00")
            Me._column24_00.ExtendedProperties.Add("Generator_UserColumnName", "24:00")
            MyBase.Columns.Add(Me._column24_00)
            Me._column23_00 = New Global.System.Data.DataColumn("23:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column23_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column23_00")
            Me._column23_00.ExtendedProperties.Add("Generator_UserColumnName", "23:00")
            MyBase.Columns.Add(Me._column23_00)
            Me._column22_00 = New Global.System.Data.DataColumn("22:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column22_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column22_00")
            Me._column22_00.ExtendedProperties.Add("Generator_UserColumnName", "22:00")
            MyBase.Columns.Add(Me._column22_00)
            Me._column21_00 = New Global.System.Data.DataColumn("21:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column21_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column21_00")
            Me._column21_00.ExtendedProperties.Add("Generator_UserColumnName", "21:00")
            MyBase.Columns.Add(Me._column21_00)
            Me._column20_00 = New Global.System.Data.DataColumn("20:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column20_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column20_00")
            Me._column20_00.ExtendedProperties.Add("Generator_UserColumnName", "20:00")
            MyBase.Columns.Add(Me._column20_00)
            Me._column19_00 = New Global.System.Data.DataColumn("19:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column19_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column19_00")
            Me._column19_00.ExtendedProperties.Add("Generator_UserColumnName", "19:00")
            MyBase.Columns.Add(Me._column19_00)
            Me._column18_00 = New Global.System.Data.DataColumn("18:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column18_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column18_00")
            Me._column18_00.ExtendedProperties.Add("Generator_UserColumnName", "18:00")
            MyBase.Columns.Add(Me._column18_00)
            Me._column17_00 = New Global.System.Data.DataColumn("17:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column17_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column17_00")
            Me._column17_00.ExtendedProperties.Add("Generator_UserColumnName", "17:00")
            MyBase.Columns.Add(Me._column17_00)
            Me._column16_00 = New Global.System.Data.DataColumn("16:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column16_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column16_00")
            Me._column16_00.ExtendedProperties.Add("Generator_UserColumnName", "16:00")
            MyBase.Columns.Add(Me._column16_00)
            Me._column15_00 = New Global.System.Data.DataColumn("15:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column15_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column15_00")
            Me._column15_00.ExtendedProperties.Add("Generator_UserColumnName", "15:00")
            MyBase.Columns.Add(Me._column15_00)
            Me._column14_00 = New Global.System.Data.DataColumn("14:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column14_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column14_00")
            Me._column14_00.ExtendedProperties.Add("Generator_UserColumnName", "14:00")
            MyBase.Columns.Add(Me._column14_00)
            Me._column13_00 = New Global.System.Data.DataColumn("13:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column13_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column13_00")
            Me._column13_00.ExtendedProperties.Add("Generator_UserColumnName", "13:00")
            MyBase.Columns.Add(Me._column13_00)
            Me._column12_00 = New Global.System.Data.DataColumn("12:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column12_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column12_00")
            Me._column12_00.ExtendedProperties.Add("Generator_UserColumnName", "12:00")
            MyBase.Columns.Add(Me._column12_00)
            Me._column11_00 = New Global.System.Data.DataColumn("11:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column11_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column11_00")
            Me._column11_00.ExtendedProperties.Add("Generator_UserColumnName", "11:00")
            MyBase.Columns.Add(Me._column11_00)
            Me._column10_00 = New Global.System.Data.DataColumn("10:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column10_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column10_00")
            Me._column10_00.ExtendedProperties.Add("Generator_UserColumnName", "10:00")
            MyBase.Columns.Add(Me._column10_00)
            Me._column9_00 = New Global.System.Data.DataColumn("9:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column9_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column9_00")
            Me._column9_00.ExtendedProperties.Add("Generator_UserColumnName", "9:00")
            MyBase.Columns.Add(Me._column9_00)
            Me._column8_00 = New Global.System.Data.DataColumn("8:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column8_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column8_00")
            Me._column8_00.ExtendedProperties.Add("Generator_UserColumnName", "8:00")
            MyBase.Columns.Add(Me._column8_00)
            Me._column7_00 = New Global.System.Data.DataColumn("7:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column7_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column7_00")
            Me._column7_00.ExtendedProperties.Add("Generator_UserColumnName", "7:00")
            MyBase.Columns.Add(Me._column7_00)
            Me._column6_30 = New Global.System.Data.DataColumn("6:30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column6_30.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column6_30")
            Me._column6_30.ExtendedProperties.Add("Generator_UserColumnName", "6:30")
            MyBase.Columns.Add(Me._column6_30)
            Me._column6_00 = New Global.System.Data.DataColumn("6:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column6_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column6_00")
            Me._column6_00.ExtendedProperties.Add("Generator_UserColumnName", "6:00")
            MyBase.Columns.Add(Me._column6_00)
            Me._column5_30 = New Global.System.Data.DataColumn("5:30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column5_30.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column5_30")
            Me._column5_30.ExtendedProperties.Add("Generator_UserColumnName", "5:30")
            MyBase.Columns.Add(Me._column5_30)
            Me._column5_00 = New Global.System.Data.DataColumn("5:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column5_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column5_00")
            Me._column5_00.ExtendedProperties.Add("Generator_UserColumnName", "5:00")
            MyBase.Columns.Add(Me._column5_00)
            Me._column4_30 = New Global.System.Data.DataColumn("4:30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column4_30.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column4_30")
            Me._column4_30.ExtendedProperties.Add("Generator_UserColumnName", "4:30")
            MyBase.Columns.Add(Me._column4_30)
            Me._column4_00 = New Global.System.Data.DataColumn("4:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column4_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column4_00")
            Me._column4_00.ExtendedProperties.Add("Generator_UserColumnName", "4:00")
            MyBase.Columns.Add(Me._column4_00)
            Me._column3_30 = New Global.System.Data.DataColumn("3:30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column3_30.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column3_30")
            Me._column3_30.ExtendedProperties.Add("Generator_UserColumnName", "3:30")
            MyBase.Columns.Add(Me._column3_30)
            Me._column3_00 = New Global.System.Data.DataColumn("3:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column3_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column3_00")
            Me._column3_00.ExtendedProperties.Add("Generator_UserColumnName", "3:00")
            MyBase.Columns.Add(Me._column3_00)
            Me._column2_30 = New Global.System.Data.DataColumn("2:30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column2_30.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column2_30")
            Me._column2_30.ExtendedProperties.Add("Generator_UserColumnName", "2:30")
            MyBase.Columns.Add(Me._column2_30)
            Me._column2_00 = New Global.System.Data.DataColumn("2:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column2_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column2_00")
            Me._column2_00.ExtendedProperties.Add("Generator_UserColumnName", "2:00")
            MyBase.Columns.Add(Me._column2_00)
            Me._column1_30 = New Global.System.Data.DataColumn("1:30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column1_30.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column1_30")
            Me._column1_30.ExtendedProperties.Add("Generator_UserColumnName", "1:30")
            MyBase.Columns.Add(Me._column1_30)
            Me._column1_00 = New Global.System.Data.DataColumn("1:00", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column1_00.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column1_00")
            Me._column1_00.ExtendedProperties.Add("Generator_UserColumnName", "1:00")
            MyBase.Columns.Add(Me._column1_00)
            Me._column00_30 = New Global.System.Data.DataColumn("00.30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column00_30.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column00_30")
            Me._column00_30.ExtendedProperties.Add("Generator_UserColumnName", "00.30")
            MyBase.Columns.Add(Me._column00_30)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLogsTableRow() As LogsTableRow
            Return CType(Me.NewRow,LogsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LogsTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LogsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LogsTableRowChangedEvent) Is Nothing) Then
                RaiseEvent LogsTableRowChanged(Me, New LogsTableRowChangeEvent(CType(e.Row,LogsTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LogsTableRowChangingEvent) Is Nothing) Then
                RaiseEvent LogsTableRowChanging(Me, New LogsTableRowChangeEvent(CType(e.Row,LogsTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LogsTableRowDeletedEvent) Is Nothing) Then
                RaiseEvent LogsTableRowDeleted(Me, New LogsTableRowChangeEvent(CType(e.Row,LogsTableRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
