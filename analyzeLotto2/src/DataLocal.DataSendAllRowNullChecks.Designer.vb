Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALLRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เวลา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.เวลาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResources.Decoder.GetString(24322), e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.เวลาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResources.Decoder.GetString(24452), e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมวิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมวิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResources.Decoder.GetString(24586), e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมวิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstextNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.textColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettextNull()
            Me(Me.tableData_SEND_ALL.textColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableData_SEND_ALL.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.บน2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน2Null()
            Me(Me.tableData_SEND_ALL.บน2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน2_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.บน2_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน2_ราคาNull()
            Me(Me.tableData_SEND_ALL.บน2_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.บน3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน3Null()
            Me(Me.tableData_SEND_ALL.บน3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน3_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.บน3_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน3_ราคาNull()
            Me(Me.tableData_SEND_ALL.บน3_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.ล่าง2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง2Null()
            Me(Me.tableData_SEND_ALL.ล่าง2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง2_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.ล่าง2_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง2_ราคาNull()
            Me(Me.tableData_SEND_ALL.ล่าง2_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.ล่าง3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง3Null()
            Me(Me.tableData_SEND_ALL.ล่าง3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง3_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.ล่าง3_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง3_ราคาNull()
            Me(Me.tableData_SEND_ALL.ล่าง3_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.โต๊ด2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด2Null()
            Me(Me.tableData_SEND_ALL.โต๊ด2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด2_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.โต๊ด2_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด2_ราคาNull()
            Me(Me.tableData_SEND_ALL.โต๊ด2_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.โต๊ด3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด3Null()
            Me(Me.tableData_SEND_ALL.โต๊ด3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด3_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.โต๊ด3_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด3_ราคาNull()
            Me(Me.tableData_SEND_ALL.โต๊ด3_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.วิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งบนNull()
            Me(Me.tableData_SEND_ALL.วิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งบน_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.วิ่งบน_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งบน_ราคาNull()
            Me(Me.tableData_SEND_ALL.วิ่งบน_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.วิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งล่างNull()
            Me(Me.tableData_SEND_ALL.วิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งล่าง_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.วิ่งล่าง_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งล่าง_ราคาNull()
            Me(Me.tableData_SEND_ALL.วิ่งล่าง_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมบน2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมบน2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมบน2Null()
            Me(Me.tableData_SEND_ALL.รวมบน2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมบน3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมบน3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมบน3Null()
            Me(Me.tableData_SEND_ALL.รวมบน3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมล่าง2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมล่าง2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมล่าง2Null()
            Me(Me.tableData_SEND_ALL.รวมล่าง2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมล่าง3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมล่าง3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมล่าง3Null()
            Me(Me.tableData_SEND_ALL.รวมล่าง3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมโต๊ด2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมโต๊ด2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมโต๊ด2Null()
            Me(Me.tableData_SEND_ALL.รวมโต๊ด2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมโต๊ด3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมโต๊ด3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมโต๊ด3Null()
            Me(Me.tableData_SEND_ALL.รวมโต๊ด3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมวิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งบนNull()
            Me(Me.tableData_SEND_ALL.รวมวิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมวิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งล่างNull()
            Me(Me.tableData_SEND_ALL.รวมวิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรหัสNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รหัสColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรหัสNull()
            Me(Me.tableData_SEND_ALL.รหัสColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableData_SEND_ALL.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่อยู่Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.ที่อยู่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่อยู่Null()
            Me(Me.tableData_SEND_ALL.ที่อยู่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโทรNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.โทรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโทรNull()
            Me(Me.tableData_SEND_ALL.โทรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableData_SEND_ALL.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเวลาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.เวลาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเวลาNull()
            Me(Me.tableData_SEND_ALL.เวลาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมตรงNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมตรงNull()
            Me(Me.tableData_SEND_ALL.รวมตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL.รวมวิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งNull()
            Me(Me.tableData_SEND_ALL.รวมวิ่งColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataInDBRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataInDB As DataInDBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            RuntimeSupport.Startup.Initialize()
            Me.tableDataInDB = CType(Me.Table,DataInDBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.N1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResources.Decoder.GetString(24722), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResources.Decoder.GetString(24838), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringResources.Decoder.GetString(24962), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.ModeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
