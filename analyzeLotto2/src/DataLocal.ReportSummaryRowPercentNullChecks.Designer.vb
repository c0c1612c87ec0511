Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportสรุปRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ1Null()
            Me(Me.tableReportสรุป.เปอ1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ2Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ2Null()
            Me(Me.tableReportสรุป.เปอ2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ3Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ3Null()
            Me(Me.tableReportสรุป.เปอ3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ4Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ4Null()
            Me(Me.tableReportสรุป.เปอ4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ5Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ5Null()
            Me(Me.tableReportสรุป.เปอ5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ6Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ6Null()
            Me(Me.tableReportสรุป.เปอ6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ7Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ7Null()
            Me(Me.tableReportสรุป.เปอ7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ8Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ8Null()
            Me(Me.tableReportสรุป.เปอ8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม1Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม1Null()
            Me(Me.tableReportสรุป.เก็บเต็ม1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม2Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม2Null()
            Me(Me.tableReportสรุป.เก็บเต็ม2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม3Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม3Null()
            Me(Me.tableReportสรุป.เก็บเต็ม3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม4Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม4Null()
            Me(Me.tableReportสรุป.เก็บเต็ม4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม5Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม5Null()
            Me(Me.tableReportสรุป.เก็บเต็ม5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม6Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม6Null()
            Me(Me.tableReportสรุป.เก็บเต็ม6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม7Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม7Null()
            Me(Me.tableReportสรุป.เก็บเต็ม7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม8Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม8Null()
            Me(Me.tableReportสรุป.เก็บเต็ม8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด9Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด9Null()
            Me(Me.tableReportสรุป.ยอด9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ9Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ9Null()
            Me(Me.tableReportสรุป.เปอ9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม9Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม9Null()
            Me(Me.tableReportสรุป.เก็บเต็ม9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isถูกอื่นๆNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ถูกอื่นๆColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setถูกอื่นๆNull()
            Me(Me.tableReportสรุป.ถูกอื่นๆColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูกอื่นๆNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูกอื่นๆColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูกอื่นๆNull()
            Me(Me.tableReportสรุป.ยอดถูกอื่นๆColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isข้อความอื่นๆNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ข้อความอื่นๆColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setข้อความอื่นๆNull()
            Me(Me.tableReportสรุป.ข้อความอื่นๆColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isold_ตรงNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.old_ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setold_ตรงNull()
            Me(Me.tableReportสรุป.old_ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isold_ตรงPNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.old_ตรงPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setold_ตรงPNull()
            Me(Me.tableReportสรุป.old_ตรงPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isold_ตรงTNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.old_ตรงTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setold_ตรงTNull()
            Me(Me.tableReportสรุป.old_ตรงTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isold_วิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.old_วิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setold_วิ่งNull()
            Me(Me.tableReportสรุป.old_วิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isold_วิ่งPNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.old_วิ่งPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setold_วิ่งPNull()
            Me(Me.tableReportสรุป.old_วิ่งPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isold_วิ่งTNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.old_วิ่งTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setold_วิ่งTNull()
            Me(Me.tableReportสรุป.old_วิ่งTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsหวยออกNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.หวยออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetหวยออกNull()
            Me(Me.tableReportสรุป.หวยออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด10Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด10Null()
            Me(Me.tableReportสรุป.ยอด10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด11Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด11Null()
            Me(Me.tableReportสรุป.ยอด11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ10Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ10Null()
            Me(Me.tableReportสรุป.เปอ10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ11Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเปอ11Null()
            Me(Me.tableReportสรุป.เปอ11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม10Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม10Null()
            Me(Me.tableReportสรุป.เก็บเต็ม10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บเต็ม11Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บเต็ม11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บเต็ม11Null()
            Me(Me.tableReportสรุป.เก็บเต็ม11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isราคายอดถูก_4โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ราคายอดถูก_4โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setราคายอดถูก_4โต๊ดNull()
            Me(Me.tableReportสรุป.ราคายอดถูก_4โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isราคายอดถูก_5โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ราคายอดถูก_5โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setราคายอดถูก_5โต๊ดNull()
            Me(Me.tableReportสรุป.ราคายอดถูก_5โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_4โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_4โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_4โต๊ดNull()
            Me(Me.tableReportสรุป.ยอดถูก_4โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_5โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_5โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_5โต๊ดNull()
            Me(Me.tableReportสรุป.ยอดถูก_5โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Report_1Row
        Inherits Global.System.Data.DataRow
        
        Private tableReport_1 As Report_1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReport_1 = CType(Me.Table,Report_1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หน้าใหม่() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.หน้าใหม่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.StringResources.Decoder.GetText(38832), e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReport_1.หน้าใหม่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.StringResources.Decoder.GetText(38960), e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReport_1.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บ้าน() As String
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.บ้านColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.StringResources.Decoder.GetText(39080), e)
                End Try
            End Get
            <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
            Set
                Me(Me.tableReport_1.บ้านColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
