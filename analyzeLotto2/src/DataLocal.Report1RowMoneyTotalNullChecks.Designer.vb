Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน33Null()
            Me(Me.tableReport_1.รวมเงิน33Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน34Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน34Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน34Null()
            Me(Me.tableReport_1.รวมเงิน34Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน35Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน35Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน35Null()
            Me(Me.tableReport_1.รวมเงิน35Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน36Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน36Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน36Null()
            Me(Me.tableReport_1.รวมเงิน36Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน37Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน37Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน37Null()
            Me(Me.tableReport_1.รวมเงิน37Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน38Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน38Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน38Null()
            Me(Me.tableReport_1.รวมเงิน38Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ1Null()
            Me(Me.tableReport_1.ยอดซื้อ1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ2Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ2Null()
            Me(Me.tableReport_1.ยอดซื้อ2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ3Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ3Null()
            Me(Me.tableReport_1.ยอดซื้อ3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ4Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ4Null()
            Me(Me.tableReport_1.ยอดซื้อ4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ5Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ5Null()
            Me(Me.tableReport_1.ยอดซื้อ5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ6Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ6Null()
            Me(Me.tableReport_1.ยอดซื้อ6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ7Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ7Null()
            Me(Me.tableReport_1.ยอดซื้อ7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ8Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ8Null()
            Me(Me.tableReport_1.ยอดซื้อ8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isอื่นๆซื้อNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.อื่นๆซื้อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setอื่นๆซื้อNull()
            Me(Me.tableReport_1.อื่นๆซื้อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsอืนๆถูกNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.อืนๆถูกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetอืนๆถูกNull()
            Me(Me.tableReport_1.อืนๆถูกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isซื้อรวม9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ซื้อรวม9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setซื้อรวม9Null()
            Me(Me.tableReport_1.ซื้อรวม9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isซื้อper9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ซื้อper9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setซื้อper9Null()
            Me(Me.tableReport_1.ซื้อper9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลือ9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.เหลือ9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลือ9Null()
            Me(Me.tableReport_1.เหลือ9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isถูกรวม9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ถูกรวม9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setถูกรวม9Null()
            Me(Me.tableReport_1.ถูกรวม9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isถูกper9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ถูกper9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setถูกper9Null()
            Me(Me.tableReport_1.ถูกper9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isถูกเหลือ9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ถูกเหลือ9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setถูกเหลือ9Null()
            Me(Me.tableReport_1.ถูกเหลือ9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isข้อความ9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ข้อความ9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setข้อความ9Null()
            Me(Me.tableReport_1.ข้อความ9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_ตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_ตรงNull()
            Me(Me.tableReport_1.old_ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_วิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_วิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_วิ่งNull()
            Me(Me.tableReport_1.old_วิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_รวมตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_รวมตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_รวมตรงNull()
            Me(Me.tableReport_1.old_รวมตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_รวมวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_รวมวิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_รวมวิ่งNull()
            Me(Me.tableReport_1.old_รวมวิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_per_ตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_per_ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_per_ตรงNull()
            Me(Me.tableReport_1.old_per_ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_per_วิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_per_วิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_per_วิ่งNull()
            Me(Me.tableReport_1.old_per_วิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_เหลือ_ตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_เหลือ_ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_เหลือ_ตรงNull()
            Me(Me.tableReport_1.old_เหลือ_ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_เหลือ_วิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_เหลือ_วิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_เหลือ_วิ่งNull()
            Me(Me.tableReport_1.old_เหลือ_วิ่งColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_ยอดเงินตรง_perNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_ยอดเงินตรง_perColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_ยอดเงินตรง_perNull()
            Me(Me.tableReport_1.old_ยอดเงินตรง_perColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isold_ยอดเงินวิ่ง_perNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.old_ยอดเงินวิ่ง_perColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setold_ยอดเงินวิ่ง_perNull()
            Me(Me.tableReport_1.old_ยอดเงินวิ่ง_perColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ10Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ10Null()
            Me(Me.tableReport_1.ยอดซื้อ10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อ11Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อ11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อ11Null()
            Me(Me.tableReport_1.ยอดซื้อ11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน1_10Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน1_10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน1_10Null()
            Me(Me.tableReport_1.รวมเงิน1_10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน1_11Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน1_11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน1_11Null()
            Me(Me.tableReport_1.รวมเงิน1_11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน2_10Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน2_10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน2_10Null()
            Me(Me.tableReport_1.รวมเงิน2_10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน2_11Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน2_11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน2_11Null()
            Me(Me.tableReport_1.รวมเงิน2_11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน3_10Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน3_10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน3_10Null()
            Me(Me.tableReport_1.รวมเงิน3_10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน3_11Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน3_11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน3_11Null()
            Me(Me.tableReport_1.รวมเงิน3_11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isถูก4Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ถูก4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setถูก4Null()
            Me(Me.tableReport_1.ถูก4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isถูก5Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.ถูก5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setถูก5Null()
            Me(Me.tableReport_1.ถูก5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมถูก4Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมถูก4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมถูก4Null()
            Me(Me.tableReport_1.รวมถูก4Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
