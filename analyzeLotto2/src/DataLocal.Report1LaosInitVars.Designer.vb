Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1_laosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnหน้าใหม่ = MyBase.Columns("หน้าใหม่")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnแผ่นทั้งหมด = MyBase.Columns("แผ่นทั้งหมด")
            Me.columnรหัสที่ = MyBase.Columns("รหัสที่")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnเลขหวยออก = MyBase.Columns("เลขหวยออก")
            Me.columnลำดับที่ = MyBase.Columns("ลำดับที่")
            Me.columnซื้อ = MyBase.Columns("ซื้อ")
            Me.column4ตรง = MyBase.Columns("4ตรง")
            Me.column4โต๊ด = MyBase.Columns("4โต๊ด")
            Me.column3หน้า = MyBase.Columns("3หน้า")
            Me.column3หลัง = MyBase.Columns("3หลัง")
            Me.column3โต๊ด = MyBase.Columns("3โต๊ด")
            Me.column2หน้า = MyBase.Columns("2หน้า")
            Me.column2หลัง = MyBase.Columns("2หลัง")
            Me.column3โต๊ดหน้า = MyBase.Columns("3โต๊ดหน้า")
            Me.column2หน้ากลับ = MyBase.Columns("2หน้ากลับ")
            Me.column2หลังกลับ = MyBase.Columns("2หลังกลับ")
            Me.columnรวม0 = MyBase.Columns("รวม0")
            Me.columnรวม1 = MyBase.Columns("รวม1")
            Me.columnรวม2 = MyBase.Columns("รวม2")
            Me.columnรวม3 = MyBase.Columns("รวม3")
            Me.columnรวม4 = MyBase.Columns("รวม4")
            Me.columnรวม5 = MyBase.Columns("รวม5")
            Me.columnรวม6 = MyBase.Columns("รวม6")
            Me.columnรวม7 = MyBase.Columns("รวม7")
            Me.columnรวม8 = MyBase.Columns("รวม8")
            Me.columnรวม9 = MyBase.Columns("รวม9")
            Me.columnรวม10 = MyBase.Columns("รวม10")
            Me.columnอัตรา0 = MyBase.Columns("อัตรา0")
            Me.columnอัตรา1 = MyBase.Columns("อัตรา1")
            Me.columnอัตรา2 = MyBase.Columns("อัตรา2")
            Me.columnอัตรา3 = MyBase.Columns("อัตรา3")
            Me.columnอัตรา4 = MyBase.Columns("อัตรา4")
            Me.columnอัตรา5 = MyBase.Columns("อัตรา5")
            Me.columnอัตรา6 = MyBase.Columns("อัตรา6")
            Me.columnอัตรา7 = MyBase.Columns("อัตรา7")
            Me.columnอัตรา8 = MyBase.Columns("อัตรา8")
            Me.columnอัตรา9 = MyBase.Columns("อัตรา9")
            Me.columnอัตรา10 = MyBase.Columns("อัตรา10")
            Me.columnเป็นเงิน0 = MyBase.Columns("เป็นเงิน0")
            Me.columnเป็นเงิน1 = MyBase.Columns("เป็นเงิน1")
            Me.columnเป็นเงิน2 = MyBase.Columns("เป็นเงิน2")
            Me.columnเป็นเงิน3 = MyBase.Columns("เป็นเงิน3")
            Me.columnเป็นเงิน4 = MyBase.Columns("เป็นเงิน4")
            Me.columnเป็นเงิน5 = MyBase.Columns("เป็นเงิน5")
            Me.columnเป็นเงิน6 = MyBase.Columns("เป็นเงิน6")
            Me.columnเป็นเงิน7 = MyBase.Columns("เป็นเงิน7")
            Me.columnเป็นเงิน8 = MyBase.Columns("เป็นเงิน8")
            Me.columnเป็นเงิน9 = MyBase.Columns("เป็นเงิน9")
            Me.columnเป็นเงิน10 = MyBase.Columns("เป็นเงิน10")
            Me.columnส่วนลด = MyBase.Columns("ส่วนลด")
            Me.columnยอดซื้อคงเหลือ = MyBase.Columns("ยอดซื้อคงเหลือ")
            Me.columnรวมถูกชุด = MyBase.Columns("รวมถูกชุด")
            Me.columnยอดถูกทั้งหมด = MyBase.Columns("ยอดถูกทั้งหมด")
            Me.columnสรุปชื่อ = MyBase.Columns("สรุปชื่อ")
            Me.columnเก็บจ่ายราคา = MyBase.Columns("เก็บจ่ายราคา")
            Me.columnราคาต่อแผ่น = MyBase.Columns("ราคาต่อแผ่น")
        End Sub
        
    End Class
    
End Class
