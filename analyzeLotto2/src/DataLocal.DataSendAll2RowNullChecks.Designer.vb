Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALL_2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดรวมหักทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ยอดรวมหักทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Unreadable string.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ยอดรวมหักทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property คงเหลือตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.คงเหลือตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Unreadable string.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.คงเหลือตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property คงเหลือวิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.คงเหลือวิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Unreadable string.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.คงเหลือวิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมคงเหลือ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมคงเหลือColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Unreadable string.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมคงเหลือColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเปอร์() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมเปอร์Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Unreadable string.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมเปอร์Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstextNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.textColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettextNull()
            Me(Me.tableData_SEND_ALL_2.textColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableData_SEND_ALL_2.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.บน2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน2Null()
            Me(Me.tableData_SEND_ALL_2.บน2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน2_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.บน2_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน2_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.บน2_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.บน3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน3Null()
            Me(Me.tableData_SEND_ALL_2.บน3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบน3_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.บน3_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบน3_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.บน3_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ล่าง2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง2Null()
            Me(Me.tableData_SEND_ALL_2.ล่าง2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง2_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ล่าง2_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง2_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.ล่าง2_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ล่าง3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง3Null()
            Me(Me.tableData_SEND_ALL_2.ล่าง3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isล่าง3_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ล่าง3_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setล่าง3_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.ล่าง3_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.โต๊ด2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด2Null()
            Me(Me.tableData_SEND_ALL_2.โต๊ด2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด2_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.โต๊ด2_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด2_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.โต๊ด2_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.โต๊ด3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด3Null()
            Me(Me.tableData_SEND_ALL_2.โต๊ด3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ด3_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.โต๊ด3_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ด3_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.โต๊ด3_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.วิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งบนNull()
            Me(Me.tableData_SEND_ALL_2.วิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งบน_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.วิ่งบน_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งบน_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.วิ่งบน_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.วิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งล่างNull()
            Me(Me.tableData_SEND_ALL_2.วิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งล่าง_ราคาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.วิ่งล่าง_ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งล่าง_ราคาNull()
            Me(Me.tableData_SEND_ALL_2.วิ่งล่าง_ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมบน2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมบน2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมบน2Null()
            Me(Me.tableData_SEND_ALL_2.รวมบน2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมบน3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมบน3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมบน3Null()
            Me(Me.tableData_SEND_ALL_2.รวมบน3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมล่าง2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมล่าง2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมล่าง2Null()
            Me(Me.tableData_SEND_ALL_2.รวมล่าง2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมล่าง3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมล่าง3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมล่าง3Null()
            Me(Me.tableData_SEND_ALL_2.รวมล่าง3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมโต๊ด2Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมโต๊ด2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมโต๊ด2Null()
            Me(Me.tableData_SEND_ALL_2.รวมโต๊ด2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมโต๊ด3Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมโต๊ด3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมโต๊ด3Null()
            Me(Me.tableData_SEND_ALL_2.รวมโต๊ด3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมวิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งบนNull()
            Me(Me.tableData_SEND_ALL_2.รวมวิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมวิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งล่างNull()
            Me(Me.tableData_SEND_ALL_2.รวมวิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรหัสNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รหัสColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรหัสNull()
            Me(Me.tableData_SEND_ALL_2.รหัสColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableData_SEND_ALL_2.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isที่อยู่Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.ที่อยู่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setที่อยู่Null()
            Me(Me.tableData_SEND_ALL_2.ที่อยู่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโทรNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.โทรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโทรNull()
            Me(Me.tableData_SEND_ALL_2.โทรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableData_SEND_ALL_2.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเวลาNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.เวลาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเวลาNull()
            Me(Me.tableData_SEND_ALL_2.เวลาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมตรงNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมตรงNull()
            Me(Me.tableData_SEND_ALL_2.รวมตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.รวมวิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งNull()
            Me(Me.tableData_SEND_ALL_2.รวมวิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isp2บนNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.p2บนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setp2บนNull()
            Me(Me.tableData_SEND_ALL_2.p2บนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isp2ล่างNull() As Boolean
            Return Me.IsNull(Me.tableData_SEND_ALL_2.p2ล่างColumn)
        End Function
        
    End Class
    
End Class
