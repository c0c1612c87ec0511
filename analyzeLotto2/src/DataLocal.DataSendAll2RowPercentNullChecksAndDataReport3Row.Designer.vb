Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALL_2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setp2ล่างNull()
            Me(Me.tableData_SEND_ALL_2.p2ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isp3บนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.p3บนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setp3บนNull()
            Me(Me.tableData_SEND_ALL_2.p3บนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isp3ล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.p3ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setp3ล่างNull()
            Me(Me.tableData_SEND_ALL_2.p3ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isp2โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.p2โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setp2โต๊ดNull()
            Me(Me.tableData_SEND_ALL_2.p2โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isp3โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.p3โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setp3โต๊ดNull()
            Me(Me.tableData_SEND_ALL_2.p3โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.pวิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpวิ่งบนNull()
            Me(Me.tableData_SEND_ALL_2.pวิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.pวิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpวิ่งล่างNull()
            Me(Me.tableData_SEND_ALL_2.pวิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_2บนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_2บนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_2บนNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_2บนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_2ล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_2ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_2ล่างNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_2ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_3บนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_3บนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_3บนNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_3บนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_3ล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_3ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_3ล่างNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_3ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_2โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_2โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_2โต๊ดNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_2โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_3โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_3โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_3โต๊ดNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_3โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_วิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_วิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_วิ่งบนNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_วิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ_วิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เหลือ_วิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ_วิ่งล่างNull()
            Me(Me.tableData_SEND_ALL_2.เหลือ_วิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดรวมหักpNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ยอดรวมหักpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดรวมหักpNull()
            Me(Me.tableData_SEND_ALL_2.ยอดรวมหักpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดรวมวิ่งหักpNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ยอดรวมวิ่งหักpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดรวมวิ่งหักpNull()
            Me(Me.tableData_SEND_ALL_2.ยอดรวมวิ่งหักpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดรวมหักทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ยอดรวมหักทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดรวมหักทั้งหมดNull()
            Me(Me.tableData_SEND_ALL_2.ยอดรวมหักทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsคงเหลือตรงNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.คงเหลือตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetคงเหลือตรงNull()
            Me(Me.tableData_SEND_ALL_2.คงเหลือตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isคงเหลือวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.คงเหลือวิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setคงเหลือวิ่งNull()
            Me(Me.tableData_SEND_ALL_2.คงเหลือวิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมคงเหลือNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมคงเหลือColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมคงเหลือNull()
            Me(Me.tableData_SEND_ALL_2.รวมคงเหลือColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเปอร์Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมเปอร์Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเปอร์Null()
            Me(Me.tableData_SEND_ALL_2.รวมเปอร์Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataReport3Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataReport3 As DataReport3DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataReport3 = CType(Me.Table,DataReport3DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หัวข้อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.หัวข้อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'หัวข้อ' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.หัวข้อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลข() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.เลขColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เลข' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.เลขColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บน() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.บนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'บน' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.บนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'โต๊ด' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ล่าง' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.รวมบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'รวมบน' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.รวมบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมโต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.รวมโต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'รวมโต๊ด' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.รวมโต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.รวมล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'รวมล่าง' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.รวมล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataReport3.รวมทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'รวมทั้งหมด' in table 'DataReport3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataReport3.รวมทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหัวข้อNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.หัวข้อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหัวข้อNull()
            Me(Me.tableDataReport3.หัวข้อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเลขNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.เลขColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเลขNull()
            Me(Me.tableDataReport3.เลขColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsบนNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.บนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetบนNull()
            Me(Me.tableDataReport3.บนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ดNull()
            Me(Me.tableDataReport3.โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่างNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่างNull()
            Me(Me.tableDataReport3.ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมบนNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.รวมบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมบนNull()
            Me(Me.tableDataReport3.รวมบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.รวมโต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมโต๊ดNull()
            Me(Me.tableDataReport3.รวมโต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมล่างNull() As Boolean
            Return Me.IsNull(Me.tableDataReport3.รวมล่างColumn)
        End Function
        
    End Class
    
End Class
