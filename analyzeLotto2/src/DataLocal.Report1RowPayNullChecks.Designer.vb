Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายวิ่ง1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายวิ่ง1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายวิ่ง1Null()
            Me(Me.tableReport_1.จ่ายวิ่ง1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย2ตัวบน1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย2ตัวบน1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย2ตัวบน1Null()
            Me(Me.tableReport_1.จ่าย2ตัวบน1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย3ตัวบน1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย3ตัวบน1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย3ตัวบน1Null()
            Me(Me.tableReport_1.จ่าย3ตัวบน1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย2ตัวล่าง1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย2ตัวล่าง1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย2ตัวล่าง1Null()
            Me(Me.tableReport_1.จ่าย2ตัวล่าง1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าย3ตัวล่าง1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าย3ตัวล่าง1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าย3ตัวล่าง1Null()
            Me(Me.tableReport_1.จ่าย3ตัวล่าง1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายโต๊ด1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายโต๊ด1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายโต๊ด1Null()
            Me(Me.tableReport_1.จ่ายโต๊ด1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายวิ่งบน1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายวิ่งบน1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายวิ่งบน1Null()
            Me(Me.tableReport_1.จ่ายวิ่งบน1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายวิ่งล่าง1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายวิ่งล่าง1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายวิ่งล่าง1Null()
            Me(Me.tableReport_1.จ่ายวิ่งล่าง1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายสองโต๊ด1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายสองโต๊ด1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายสองโต๊ด1Null()
            Me(Me.tableReport_1.จ่ายสองโต๊ด1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดซื้อNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดซื้อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดซื้อNull()
            Me(Me.tableReport_1.ยอดซื้อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดถูกNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดถูกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดถูกNull()
            Me(Me.tableReport_1.ยอดถูกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเก็บจ่ายชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.เก็บจ่ายชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเก็บจ่ายชื่อNull()
            Me(Me.tableReport_1.เก็บจ่ายชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเก็บจ่ายราคาNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.เก็บจ่ายราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเก็บจ่ายราคาNull()
            Me(Me.tableReport_1.เก็บจ่ายราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่าายก่อนNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่าายก่อนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่าายก่อนNull()
            Me(Me.tableReport_1.จ่าายก่อนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายพิเศษNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.จ่ายพิเศษColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายพิเศษNull()
            Me(Me.tableReport_1.จ่ายพิเศษColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดตกNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ยอดตกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดตกNull()
            Me(Me.tableReport_1.ยอดตกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isค้างเก่าNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ค้างเก่าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setค้างเก่าNull()
            Me(Me.tableReport_1.ค้างเก่าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมยอดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมยอดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมยอดNull()
            Me(Me.tableReport_1.รวมยอดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsชำระNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ชำระColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetชำระNull()
            Me(Me.tableReport_1.ชำระColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isผู้รับเงินNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.ผู้รับเงินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setผู้รับเงินNull()
            Me(Me.tableReport_1.ผู้รับเงินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสูญเสียNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.สูญเสียColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสูญเสียNull()
            Me(Me.tableReport_1.สูญเสียColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsคงเหลือNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.คงเหลือColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetคงเหลือNull()
            Me(Me.tableReport_1.คงเหลือColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหมายเหตุNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.หมายเหตุColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหมายเหตุNull()
            Me(Me.tableReport_1.หมายเหตุColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมแผ่นNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมแผ่นColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมแผ่นNull()
            Me(Me.tableReport_1.รวมแผ่นColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรวมถูกบรรทัดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมถูกบรรทัดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรวมถูกบรรทัดNull()
            Me(Me.tableReport_1.รวมถูกบรรทัดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน11Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน11Null()
            Me(Me.tableReport_1.รวมเงิน11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน12Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน12Null()
            Me(Me.tableReport_1.รวมเงิน12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน13Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน13Null()
            Me(Me.tableReport_1.รวมเงิน13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน14Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน14Null()
            Me(Me.tableReport_1.รวมเงิน14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน15Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน15Null()
            Me(Me.tableReport_1.รวมเงิน15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน16Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน16Null()
            Me(Me.tableReport_1.รวมเงิน16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน17Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน17Null()
            Me(Me.tableReport_1.รวมเงิน17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน18Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน18Null()
            Me(Me.tableReport_1.รวมเงิน18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน21Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน21Null()
            Me(Me.tableReport_1.รวมเงิน21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน22Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน22Null()
            Me(Me.tableReport_1.รวมเงิน22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน23Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน23Null()
            Me(Me.tableReport_1.รวมเงิน23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน24Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน24Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน24Null()
            Me(Me.tableReport_1.รวมเงิน24Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน25Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน25Null()
            Me(Me.tableReport_1.รวมเงิน25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน26Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน26Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน26Null()
            Me(Me.tableReport_1.รวมเงิน26Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน27Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน27Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน27Null()
            Me(Me.tableReport_1.รวมเงิน27Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน28Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน28Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน28Null()
            Me(Me.tableReport_1.รวมเงิน28Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน31Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน31Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน31Null()
            Me(Me.tableReport_1.รวมเงิน31Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน32Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน32Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมเงิน32Null()
            Me(Me.tableReport_1.รวมเงิน32Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมเงิน33Null() As Boolean
            Return Me.IsNull(Me.tableReport_1.รวมเงิน33Column)
        End Function
        
    End Class
    
End Class
