Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายโต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายวิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายวิ่งบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายวิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายวิ่งล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายสองโต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายสองโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายตรง1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายตรง1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายวิ่ง1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายวิ่ง1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย2ตัวบน1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย2ตัวบน1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย3ตัวบน1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย3ตัวบน1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย2ตัวล่าง1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย2ตัวล่าง1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย3ตัวล่าง1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย3ตัวล่าง1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายโต๊ด1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายโต๊ด1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายวิ่งบน1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายวิ่งบน1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายวิ่งล่าง1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายวิ่งล่าง1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายสองโต๊ด1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายสองโต๊ด1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บจ่ายชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บจ่ายชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บจ่ายราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บจ่ายราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าายก่อนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าายก่อน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายพิเศษColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายพิเศษ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดตกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดตก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ค้างเก่าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnค้างเก่า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมยอดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมยอด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชำระColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชำระ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ผู้รับเงินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnผู้รับเงิน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สูญเสียColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสูญเสีย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property คงเหลือColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnคงเหลือ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หมายเหตุColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหมายเหตุ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมแผ่นColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมแผ่น
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมถูกบรรทัดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมถูกบรรทัด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อื่นๆซื้อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnอื่นๆซื้อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อืนๆถูกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnอืนๆถูก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ซื้อรวม9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnซื้อรวม9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ซื้อper9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnซื้อper9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ถูกรวม9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnถูกรวม9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ถูกper9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnถูกper9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ถูกเหลือ9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnถูกเหลือ9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ข้อความ9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnข้อความ9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_ตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_วิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_วิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_รวมตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_รวมตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_รวมวิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_รวมวิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_per_ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_per_ตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_per_วิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_per_วิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_เหลือ_ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_เหลือ_ตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_เหลือ_วิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_เหลือ_วิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_ยอดเงินตรง_perColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_ยอดเงินตรง_per
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_ยอดเงินวิ่ง_perColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_ยอดเงินวิ่ง_per
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อ11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อ11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน1_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน1_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน1_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน1_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน2_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน2_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน2_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน2_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน3_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน3_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเงิน3_11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเงิน3_11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ถูก4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnถูก4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ถูก5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnถูก5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมถูก4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมถูก4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมถูก5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมถูก5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายper4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายper4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายper5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายper5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายเหลือ4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายเหลือ4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายเหลือ5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายเหลือ5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Report_1Row
            Get
                Return CType(Me.Rows(index),Report_1Row)
            End Get
        End Property
        
    End Class
    
End Class
