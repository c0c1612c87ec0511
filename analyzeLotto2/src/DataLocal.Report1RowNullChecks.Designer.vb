Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายper4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่ายper4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าข้อมูลใน table Report_1.จ่ายper4 Columnเป็น String ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่ายper4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายper5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่ายper5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าข้อมูลใน table Report_1.จ่ายper5 Columnเป็น String ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่ายper5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายเหลือ4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่ายเหลือ4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าข้อมูลใน table Report_1.จ่ายเหลือ4 Columnเป็น String ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่ายเหลือ4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายเหลือ5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่ายเหลือ5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถแปลงค่าข้อมูลใน table Report_1.จ่ายเหลือ5 Columnเป็น String ได้",e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่ายเหลือ5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหน้าใหม่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.หน้าใหม่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหน้าใหม่Null()
            Me(Me.tableReport_1.หน้าใหม่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReport_1.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบ้านNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.บ้านColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบ้านNull()
            Me(Me.tableReport_1.บ้านColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรหัสที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รหัสที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรหัสที่Null()
            Me(Me.tableReport_1.รหัสที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReport_1.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเลขหวยออกNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.เลขหวยออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเลขหวยออกNull()
            Me(Me.tableReport_1.เลขหวยออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isลำดับที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ลำดับที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setลำดับที่Null()
            Me(Me.tableReport_1.ลำดับที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetตรงNull()
            Me(Me.tableReport_1.ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.วิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งNull()
            Me(Me.tableReport_1.วิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสองตัวบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.สองตัวบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสองตัวบนNull()
            Me(Me.tableReport_1.สองตัวบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสามตัวบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.สามตัวบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสามตัวบนNull()
            Me(Me.tableReport_1.สามตัวบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isสองตัวล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.สองตัวล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setสองตัวล่างNull()
            Me(Me.tableReport_1.สองตัวล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isสามตัวล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.สามตัวล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setสามตัวล่างNull()
            Me(Me.tableReport_1.สามตัวล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setโต๊ดNull()
            Me(Me.tableReport_1.โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.วิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งบนNull()
            Me(Me.tableReport_1.วิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.วิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวิ่งล่างNull()
            Me(Me.tableReport_1.วิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isสองโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.สองโต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setสองโต๊ดNull()
            Me(Me.tableReport_1.สองโต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมตรงNull()
            Me(Me.tableReport_1.รวมตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมวิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งNull()
            Me(Me.tableReport_1.รวมวิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม2ตัวบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวม2ตัวบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม2ตัวบนNull()
            Me(Me.tableReport_1.รวม2ตัวบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม3ตัวบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวม3ตัวบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม3ตัวบนNull()
            Me(Me.tableReport_1.รวม3ตัวบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม2ตัวล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวม2ตัวล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม2ตัวล่างNull()
            Me(Me.tableReport_1.รวม2ตัวล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม3ตัวล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวม3ตัวล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม3ตัวล่างNull()
            Me(Me.tableReport_1.รวม3ตัวล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมโต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมโต๊ดNull()
            Me(Me.tableReport_1.รวมโต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมวิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งบนNull()
            Me(Me.tableReport_1.รวมวิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมวิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมวิ่งล่างNull()
            Me(Me.tableReport_1.รวมวิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมสองโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมสองโต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมสองโต๊ดNull()
            Me(Me.tableReport_1.รวมสองโต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายตรงNull()
            Me(Me.tableReport_1.จ่ายตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายวิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายวิ่งNull()
            Me(Me.tableReport_1.จ่ายวิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย2ตัวบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย2ตัวบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย2ตัวบนNull()
            Me(Me.tableReport_1.จ่าย2ตัวบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย3ตัวบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย3ตัวบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย3ตัวบนNull()
            Me(Me.tableReport_1.จ่าย3ตัวบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย2ตัวล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย2ตัวล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย2ตัวล่างNull()
            Me(Me.tableReport_1.จ่าย2ตัวล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย3ตัวล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย3ตัวล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย3ตัวล่างNull()
            Me(Me.tableReport_1.จ่าย3ตัวล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายโต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายโต๊ดNull()
            Me(Me.tableReport_1.จ่ายโต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายวิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายวิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายวิ่งบนNull()
            Me(Me.tableReport_1.จ่ายวิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายวิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายวิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายวิ่งล่างNull()
            Me(Me.tableReport_1.จ่ายวิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายสองโต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายสองโต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายสองโต๊ดNull()
            Me(Me.tableReport_1.จ่ายสองโต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายตรง1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายตรง1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายตรง1Null()
            Me(Me.tableReport_1.จ่ายตรง1Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
