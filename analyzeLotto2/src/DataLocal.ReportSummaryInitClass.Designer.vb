Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportสรุปDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnสำเนา = New Global.System.Data.DataColumn("สำเนา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสำเนา)
            Me.columnเลขที่ = New Global.System.Data.DataColumn("เลขที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขที่)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnเดือน = New Global.System.Data.DataColumn("เดือน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเดือน)
            Me.columnปี = New Global.System.Data.DataColumn("ปี", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnปี)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnบ้าน = New Global.System.Data.DataColumn("บ้าน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnบ้าน)
            Me.columnจำนวนใบ = New Global.System.Data.DataColumn("จำนวนใบ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนใบ)
            Me.columnยอดตรง = New Global.System.Data.DataColumn("ยอดตรง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดตรง)
            Me.columnยอดตรงหักpercent = New Global.System.Data.DataColumn("ยอดตรงหักpercent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดตรงหักpercent)
            Me.columnยอดตรงเหลือ = New Global.System.Data.DataColumn("ยอดตรงเหลือ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดตรงเหลือ)
            Me.columnยอดลอย = New Global.System.Data.DataColumn("ยอดลอย", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดลอย)
            Me.columnยอดลอยหักpercent = New Global.System.Data.DataColumn("ยอดลอยหักpercent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดลอยหักpercent)
            Me.columnยอดลอยคงเหลือ = New Global.System.Data.DataColumn("ยอดลอยคงเหลือ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดลอยคงเหลือ)
            Me._columnรวมตรง_ลอย = New Global.System.Data.DataColumn("รวมตรง_ลอย", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columnรวมตรง_ลอย.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnรวมตรง_ลอย")
            Me._columnรวมตรง_ลอย.ExtendedProperties.Add("Generator_UserColumnName", "รวมตรง_ลอย")
            MyBase.Columns.Add(Me._columnรวมตรง_ลอย)
            Me.columnค้างชำระ = New Global.System.Data.DataColumn("ค้างชำระ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnค้างชำระ)
            Me.columnรวม = New Global.System.Data.DataColumn("รวม", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวม)
            Me.columnชำระไว้ = New Global.System.Data.DataColumn("ชำระไว้", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชำระไว้)
            Me.columnเหลือเก็บ = New Global.System.Data.DataColumn("เหลือเก็บ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเหลือเก็บ)
            Me.columnชำระไว้เกิน = New Global.System.Data.DataColumn("ชำระไว้เกิน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชำระไว้เกิน)
            Me.columnยอดถูก_3ตรง = New Global.System.Data.DataColumn("ยอดถูก_3ตรง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_3ตรง)
            Me.columnยอดถูก_3โต๊ด = New Global.System.Data.DataColumn("ยอดถูก_3โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_3โต๊ด)
            Me.columnยอดถูก_2บน = New Global.System.Data.DataColumn("ยอดถูก_2บน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_2บน)
            Me.columnยอดถูก_2ล่าง = New Global.System.Data.DataColumn("ยอดถูก_2ล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_2ล่าง)
            Me.columnยอดถูก_วิ่งบน = New Global.System.Data.DataColumn("ยอดถูก_วิ่งบน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_วิ่งบน)
            Me.columnยอดถูก_วิ่งล่าง = New Global.System.Data.DataColumn("ยอดถูก_วิ่งล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_วิ่งล่าง)
            Me.columnยอดถูก_3ล่าง = New Global.System.Data.DataColumn("ยอดถูก_3ล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_3ล่าง)
            Me.columnยอดถูก_2โต๊ด = New Global.System.Data.DataColumn("ยอดถูก_2โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_2โต๊ด)
            Me.columnDataยอดถูก_3ตรง = New Global.System.Data.DataColumn("DataยอดถูกSTR_3ตรง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_3ตรง)
            Me.columnDataยอดถูก_3โต๊ด = New Global.System.Data.DataColumn("DataยอดถูกSTR_3โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_3โต๊ด)
            Me.columnDataยอดถูก_2บน = New Global.System.Data.DataColumn("DataยอดถูกSTR_2บน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_2บน)
            Me.columnDataยอดถูก_2ล่าง = New Global.System.Data.DataColumn("DataยอดถูกSTR_2ล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_2ล่าง)
            Me.columnDataยอดถูก_วิ่งบน = New Global.System.Data.DataColumn("DataยอดถูกSTR_วิ่งบน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_วิ่งบน)
            Me.columnDataยอดถูก_วิ่งล่าง = New Global.System.Data.DataColumn("DataยอดถูกSTR_วิ่งล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_วิ่งล่าง)
            Me.columnDataยอดถูก_3ล่าง = New Global.System.Data.DataColumn("DataยอดถูกSTR_3ล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_3ล่าง)
            Me.columnDataยอดถูก_2โต๊ด = New Global.System.Data.DataColumn("DataยอดถูกSTR_2โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataยอดถูก_2โต๊ด)
            Me.columnเก็บCheck = New Global.System.Data.DataColumn("เก็บCheck", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บCheck)
            Me.columnจำนวนเงิน = New Global.System.Data.DataColumn("จำนวนเงิน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวนเงิน)
            Me.columnจ่ายCheck = New Global.System.Data.DataColumn("จ่ายCheck", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจ่ายCheck)
            Me.columnรวมถูก = New Global.System.Data.DataColumn("รวมถูก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมถูก)
            Me.columnเก็บจ่ายSTR = New Global.System.Data.DataColumn("เก็บจ่ายSTR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บจ่ายSTR)
            Me.columnยอด1 = New Global.System.Data.DataColumn("ยอด1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด1)
            Me.columnยอด2 = New Global.System.Data.DataColumn("ยอด2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด2)
            Me.columnยอด3 = New Global.System.Data.DataColumn("ยอด3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด3)
            Me.columnยอด4 = New Global.System.Data.DataColumn("ยอด4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด4)
            Me.columnยอด5 = New Global.System.Data.DataColumn("ยอด5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด5)
            Me.columnยอด6 = New Global.System.Data.DataColumn("ยอด6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด6)
            Me.columnยอด7 = New Global.System.Data.DataColumn("ยอด7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด7)
            Me.columnยอด8 = New Global.System.Data.DataColumn("ยอด8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด8)
            Me.columnเปอ1 = New Global.System.Data.DataColumn("เปอ1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ1)
            Me.columnเปอ2 = New Global.System.Data.DataColumn("เปอ2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ2)
            Me.columnเปอ3 = New Global.System.Data.DataColumn("เปอ3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ3)
            Me.columnเปอ4 = New Global.System.Data.DataColumn("เปอ4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ4)
            Me.columnเปอ5 = New Global.System.Data.DataColumn("เปอ5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ5)
            Me.columnเปอ6 = New Global.System.Data.DataColumn("เปอ6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ6)
            Me.columnเปอ7 = New Global.System.Data.DataColumn("เปอ7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ7)
            Me.columnเปอ8 = New Global.System.Data.DataColumn("เปอ8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ8)
            Me.columnเก็บเต็ม1 = New Global.System.Data.DataColumn("เก็บเต็ม1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม1)
            Me.columnเก็บเต็ม2 = New Global.System.Data.DataColumn("เก็บเต็ม2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม2)
            Me.columnเก็บเต็ม3 = New Global.System.Data.DataColumn("เก็บเต็ม3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม3)
            Me.columnเก็บเต็ม4 = New Global.System.Data.DataColumn("เก็บเต็ม4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม4)
            Me.columnเก็บเต็ม5 = New Global.System.Data.DataColumn("เก็บเต็ม5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม5)
            Me.columnเก็บเต็ม6 = New Global.System.Data.DataColumn("เก็บเต็ม6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม6)
            Me.columnเก็บเต็ม7 = New Global.System.Data.DataColumn("เก็บเต็ม7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม7)
            Me.columnเก็บเต็ม8 = New Global.System.Data.DataColumn("เก็บเต็ม8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม8)
            Me.columnยอด9 = New Global.System.Data.DataColumn("ยอด9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด9)
            Me.columnเปอ9 = New Global.System.Data.DataColumn("เปอ9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ9)
            Me.columnเก็บเต็ม9 = New Global.System.Data.DataColumn("เก็บเต็ม9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม9)
            Me.columnถูกอื่นๆ = New Global.System.Data.DataColumn("ถูกอื่นๆ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnถูกอื่นๆ)
            Me.columnยอดถูกอื่นๆ = New Global.System.Data.DataColumn("ยอดถูกอื่นๆ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูกอื่นๆ)
            Me.columnข้อความอื่นๆ = New Global.System.Data.DataColumn("ข้อความอื่นๆ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnข้อความอื่นๆ)
            Me.columnold_ตรง = New Global.System.Data.DataColumn("old_ตรง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnold_ตรง)
            Me.columnold_ตรงP = New Global.System.Data.DataColumn("old_ตรงP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnold_ตรงP)
            Me.columnold_ตรงT = New Global.System.Data.DataColumn("old_ตรงT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnold_ตรงT)
            Me.columnold_วิ่ง = New Global.System.Data.DataColumn("old_วิ่ง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnold_วิ่ง)
            Me.columnold_วิ่งP = New Global.System.Data.DataColumn("old_วิ่งP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnold_วิ่งP)
            Me.columnold_วิ่งT = New Global.System.Data.DataColumn("old_วิ่งT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnold_วิ่งT)
            Me.columnหวยออก = New Global.System.Data.DataColumn("หวยออก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหวยออก)
            Me.columnยอด10 = New Global.System.Data.DataColumn("ยอด10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด10)
            Me.columnยอด11 = New Global.System.Data.DataColumn("ยอด11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอด11)
            Me.columnเปอ10 = New Global.System.Data.DataColumn("เปอ10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ10)
            Me.columnเปอ11 = New Global.System.Data.DataColumn("เปอ11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเปอ11)
            Me.columnเก็บเต็ม10 = New Global.System.Data.DataColumn("เก็บเต็ม10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม10)
            Me.columnเก็บเต็ม11 = New Global.System.Data.DataColumn("เก็บเต็ม11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บเต็ม11)
            Me.columnราคายอดถูก_4โต๊ด = New Global.System.Data.DataColumn("ราคายอดถูก_4โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคายอดถูก_4โต๊ด)
            Me.columnราคายอดถูก_5โต๊ด = New Global.System.Data.DataColumn("ราคายอดถูก_5โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคายอดถูก_5โต๊ด)
            Me.columnยอดถูก_4โต๊ด = New Global.System.Data.DataColumn("ยอดถูก_4โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_4โต๊ด)
            Me.columnยอดถูก_5โต๊ด = New Global.System.Data.DataColumn("ยอดถูก_5โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก_5โต๊ด)
            Me.columnเลขที่.Caption = "เลขที่"
            Me.columnวันที่.Caption = "เลขที่"
            Me.columnเดือน.Caption = "เลขที่"
            Me.columnปี.Caption = "เลขที่"
            Me.columnยอดตรง.Caption = "เลขที่"
            Me.columnยอดตรงหักpercent.Caption = "เลขที่"
            Me.columnยอดตรงเหลือ.Caption = "เลขที่"
            Me.columnยอดลอย.Caption = "เลขที่"
            Me.columnยอดถูก_3โต๊ด.Caption = "เลขที่"
            Me.columnยอดถูก_2บน.Caption = "เลขที่"
            Me.columnยอดถูก_2ล่าง.Caption = "เลขที่"
            Me.columnยอดถูก_วิ่งบน.Caption = "เลขที่"
            Me.columnDataยอดถูก_3โต๊ด.Caption = "DataยอดถูกSTR_3โต๊ด"
            Me.columnDataยอดถูก_2บน.Caption = "DataยอดถูกSTR_3โต๊ด"
            Me.columnDataยอดถูก_2ล่าง.Caption = "DataยอดถูกSTR_3โต๊ด"
            Me.columnDataยอดถูก_วิ่งบน.Caption = "DataยอดถูกSTR_3โต๊ด"
            Me.columnDataยอดถูก_วิ่งล่าง.Caption = "DataยอดถูกSTR_3โต๊ด"
            Me.columnDataยอดถูก_3ล่าง.Caption = "DataยอดถูกSTR_3โต๊ด"
            Me.columnยอด1.Caption = "เลขที่"
            Me.columnยอด2.Caption = "เลขที่"
            Me.columnยอด3.Caption = "เลขที่"
            Me.columnยอด4.Caption = "เลขที่"
            Me.columnยอด5.Caption = "เลขที่"
            Me.columnยอด6.Caption = "เลขที่"
            Me.columnยอด7.Caption = "เลขที่"
            Me.columnยอด8.Caption = "เลขที่"
            Me.columnเปอ1.Caption = "เลขที่"
            Me.columnเปอ2.Caption = "เลขที่"
            Me.columnเปอ3.Caption = "เลขที่"
            Me.columnเปอ4.Caption = "เลขที่"
            Me.columnเปอ5.Caption = "เลขที่"
            Me.columnเปอ6.Caption = "เลขที่"
            Me.columnเปอ7.Caption = "เลขที่"
            Me.columnเปอ8.Caption = "เลขที่"
            Me.columnเก็บเต็ม1.Caption = "เลขที่"
            Me.columnเก็บเต็ม2.Caption = "เลขที่"
            Me.columnเก็บเต็ม3.Caption = "เลขที่"
            Me.columnเก็บเต็ม4.Caption = "เลขที่"
            Me.columnเก็บเต็ม5.Caption = "เลขที่"
            Me.columnเก็บเต็ม6.Caption = "เลขที่"
            Me.columnเก็บเต็ม7.Caption = "เลขที่"
            Me.columnยอด9.Caption = "เลขที่"
            Me.columnเปอ9.Caption = "เลขที่"
            Me.columnเก็บเต็ม9.Caption = "เลขที่"
            Me.columnถูกอื่นๆ.Caption = "เลขที่"
            Me.columnยอดถูกอื่นๆ.Caption = "เลขที่"
            Me.columnold_ตรง.Caption = "เลขที่"
            Me.columnold_ตรงP.Caption = "เลขที่"
            Me.columnold_ตรงT.Caption = "เลขที่"
            Me.columnold_วิ่ง.Caption = "เลขที่"
            Me.columnold_วิ่งP.Caption = "เลขที่"
            Me.columnยอด10.Caption = "เลขที่"
            Me.columnยอด11.Caption = "เลขที่"
            Me.columnเปอ10.Caption = "เลขที่"
            Me.columnเปอ11.Caption = "เลขที่"
            Me.columnเก็บเต็ม10.Caption = "เลขที่"
            Me.columnเก็บเต็ม11.Caption = "เลขที่"
            Me.columnราคายอดถูก_4โต๊ด.Caption = "เลขที่"
            Me.columnราคายอดถูก_5โต๊ด.Caption = "เลขที่"
            Me.columnยอดถูก_4โต๊ด.Caption = "เลขที่"
        End Sub
        
    End Class
    
End Class
