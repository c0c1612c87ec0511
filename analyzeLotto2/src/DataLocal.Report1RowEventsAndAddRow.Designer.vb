Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Report_1RowChanging As Report_1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Report_1RowChanged As Report_1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Report_1RowDeleting As Report_1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event Report_1RowDeleted As Report_1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overloads Sub AddReport_1Row(ByVal row As Report_1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overloads Function AddReport_1Row( _
                    ByVal หน้าใหม่ As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal บ้าน As String,  _
                    ByVal รหัสที่ As String,  _
                    ByVal วันที่ As String,  _
                    ByVal เลขหวยออก As String,  _
                    ByVal ลำดับที่ As String,  _
                    ByVal ตรง As String,  _
                    ByVal วิ่ง As String,  _
                    ByVal สองตัวบน As String,  _
                    ByVal สามตัวบน As String,  _
                    ByVal สองตัวล่าง As String,  _
                    ByVal สามตัวล่าง As String,  _
                    ByVal โต๊ด As String,  _
                    ByVal วิ่งบน As String,  _
                    ByVal วิ่งล่าง As String,  _
                    ByVal สองโต๊ด As String,  _
                    ByVal รวมตรง As String,  _
                    ByVal รวมวิ่ง As String,  _
                    ByVal รวม2ตัวบน As String,  _
                    ByVal รวม3ตัวบน As String,  _
                    ByVal รวม2ตัวล่าง As String,  _
                    ByVal รวม3ตัวล่าง As String,  _
                    ByVal รวมโต๊ด As String,  _
                    ByVal รวมวิ่งบน As String,  _
                    ByVal รวมวิ่งล่าง As String,  _
                    ByVal รวมสองโต๊ด As String,  _
                    ByVal จ่ายตรง As String,  _
                    ByVal จ่ายวิ่ง As String,  _
                    ByVal จ่าย2ตัวบน As String,  _
                    ByVal จ่าย3ตัวบน As String,  _
                    ByVal จ่าย2ตัวล่าง As String,  _
                    ByVal จ่าย3ตัวล่าง As String,  _
                    ByVal จ่ายโต๊ด As String,  _
                    ByVal จ่ายวิ่งบน As String,  _
                    ByVal จ่ายวิ่งล่าง As String,  _
                    ByVal จ่ายสองโต๊ด As String,  _
                    ByVal จ่ายตรง1 As String,  _
                    ByVal จ่ายวิ่ง1 As String,  _
                    ByVal จ่าย2ตัวบน1 As String,  _
                    ByVal จ่าย3ตัวบน1 As String,  _
                    ByVal จ่าย2ตัวล่าง1 As String,  _
                    ByVal จ่าย3ตัวล่าง1 As String,  _
                    ByVal จ่ายโต๊ด1 As String,  _
                    ByVal จ่ายวิ่งบน1 As String,  _
                    ByVal จ่ายวิ่งล่าง1 As String,  _
                    ByVal จ่ายสองโต๊ด1 As String,  _
                    ByVal ยอดซื้อ As String,  _
                    ByVal ยอดถูก As String,  _
                    ByVal เก็บจ่ายชื่อ As String,  _
                    ByVal เก็บจ่ายราคา As String,  _
                    ByVal จ่าายก่อน As String,  _
                    ByVal จ่ายพิเศษ As String,  _
                    ByVal ยอดตก As String,  _
                    ByVal ค้างเก่า As String,  _
                    ByVal รวมยอด As String,  _
                    ByVal ชำระ As String,  _
                    ByVal ผู้รับเงิน As String,  _
                    ByVal สูญเสีย As String,  _
                    ByVal คงเหลือ As String,  _
                    ByVal หมายเหตุ As String,  _
                    ByVal รวมแผ่น As String,  _
                    ByVal รวมถูกบรรทัด As String,  _
                    ByVal รวมเงิน11 As String,  _
                    ByVal รวมเงิน12 As String,  _
                    ByVal รวมเงิน13 As String,  _
                    ByVal รวมเงิน14 As String,  _
                    ByVal รวมเงิน15 As String,  _
                    ByVal รวมเงิน16 As String,  _
                    ByVal รวมเงิน17 As String,  _
                    ByVal รวมเงิน18 As String,  _
                    ByVal รวมเงิน21 As String,  _
                    ByVal รวมเงิน22 As String,  _
                    ByVal รวมเงิน23 As String,  _
                    ByVal รวมเงิน24 As String,  _
                    ByVal รวมเงิน25 As String,  _
                    ByVal รวมเงิน26 As String,  _
                    ByVal รวมเงิน27 As String,  _
                    ByVal รวมเงิน28 As String,  _
                    ByVal รวมเงิน31 As String,  _
                    ByVal รวมเงิน32 As String,  _
                    ByVal รวมเงิน33 As String,  _
                    ByVal รวมเงิน34 As String,  _
                    ByVal รวมเงิน35 As String,  _
                    ByVal รวมเงิน36 As String,  _
                    ByVal รวมเงิน37 As String,  _
                    ByVal รวมเงิน38 As String,  _
                    ByVal ยอดซื้อ1 As String,  _
                    ByVal ยอดซื้อ2 As String,  _
                    ByVal ยอดซื้อ3 As String,  _
                    ByVal ยอดซื้อ4 As String,  _
                    ByVal ยอดซื้อ5 As String,  _
                    ByVal ยอดซื้อ6 As String,  _
                    ByVal ยอดซื้อ7 As String,  _
                    ByVal ยอดซื้อ8 As String,  _
                    ByVal อื่นๆซื้อ As String,  _
                    ByVal อืนๆถูก As String,  _
                    ByVal ซื้อรวม9 As String,  _
                    ByVal ซื้อper9 As String,  _
                    ByVal เหลือ9 As String,  _
                    ByVal ถูกรวม9 As String,  _
                    ByVal ถูกper9 As String,  _
                    ByVal ถูกเหลือ9 As String,  _
                    ByVal ข้อความ9 As String,  _
                    ByVal old_ตรง As String,  _
                    ByVal old_วิ่ง As String,  _
                    ByVal old_รวมตรง As String,  _
                    ByVal old_รวมวิ่ง As String,  _
                    ByVal old_per_ตรง As String,  _
                    ByVal old_per_วิ่ง As String,  _
                    ByVal old_เหลือ_ตรง As String,  _
                    ByVal old_เหลือ_วิ่ง As String,  _
                    ByVal old_ยอดเงินตรง_per As String,  _
                    ByVal old_ยอดเงินวิ่ง_per As String,  _
                    ByVal ยอดซื้อ10 As String,  _
                    ByVal ยอดซื้อ11 As String,  _
                    ByVal รวมเงิน1_10 As String,  _
                    ByVal รวมเงิน1_11 As String,  _
                    ByVal รวมเงิน2_10 As String,  _
                    ByVal รวมเงิน2_11 As String,  _
                    ByVal รวมเงิน3_10 As String,  _
                    ByVal รวมเงิน3_11 As String,  _
                    ByVal ถูก4 As String,  _
                    ByVal ถูก5 As String,  _
                    ByVal รวมถูก4 As String,  _
                    ByVal รวมถูก5 As String,  _
                    ByVal จ่ายper4 As String,  _
                    ByVal จ่ายper5 As String,  _
                    ByVal จ่ายเหลือ4 As String,  _
                    ByVal จ่ายเหลือ5 As String) As Report_1Row
            Dim rowReport_1Row As Report_1Row = CType(Me.NewRow,Report_1Row)
            Dim columnValuesArray() As Object = New Object() {หน้าใหม่, ชื่อ, บ้าน, รหัสที่, วันที่, เลขหวยออก, ลำดับที่, ตรง, วิ่ง, สองตัวบน, สามตัวบน, สองตัวล่าง, สามตัวล่าง, โต๊ด, วิ่งบน, วิ่งล่าง, สองโต๊ด, รวมตรง, รวมวิ่ง, รวม2ตัวบน, รวม3ตัวบน, รวม2ตัวล่าง, รวม3ตัวล่าง, รวมโต๊ด, รวมวิ่งบน, รวมวิ่งล่าง, รวมสองโต๊ด, จ่ายตรง, จ่ายวิ่ง, จ่าย2ตัวบน, จ่าย3ตัวบน, จ่าย2ตัวล่าง, จ่าย3ตัวล่าง, จ่ายโต๊ด, จ่ายวิ่งบน, จ่ายวิ่งล่าง, จ่ายสองโต๊ด, จ่ายตรง1, จ่ายวิ่ง1, จ่าย2ตัวบน1, จ่าย3ตัวบน1, จ่าย2ตัวล่าง1, จ่าย3ตัวล่าง1, จ่ายโต๊ด1, จ่ายวิ่งบน1, จ่ายวิ่งล่าง1, จ่ายสองโต๊ด1, ยอดซื้อ, ยอดถูก, เก็บจ่ายชื่อ, เก็บจ่ายราคา, จ่าายก่อน, จ่ายพิเศษ, ยอดตก, ค้างเก่า, รวมยอด, ชำระ, ผู้รับเงิน, สูญเสีย, คงเหลือ, หมายเหตุ, รวมแผ่น, รวมถูกบรรทัด, รวมเงิน11, รวมเงิน12, รวมเงิน13, รวมเงิน14, รวมเงิน15, รวมเงิน16, รวมเงิน17, รวมเงิน18, รวมเงิน21, รวมเงิน22, รวมเงิน23, รวมเงิน24, รวมเงิน25, รวมเงิน26, รวมเงิน27, รวมเงิน28, รวมเงิน31, รวมเงิน32, รวมเงิน33, รวมเงิน34, รวมเงิน35, รวมเงิน36, รวมเงิน37, รวมเงิน38, ยอดซื้อ1, ยอดซื้อ2, ยอดซื้อ3, ยอดซื้อ4, ยอดซื้อ5, ยอดซื้อ6, ยอดซื้อ7, ยอดซื้อ8, อื่นๆซื้อ, อืนๆถูก, ซื้อรวม9, ซื้อper9, เหลือ9, ถูกรวม9, ถูกper9, ถูกเหลือ9, ข้อความ9, old_ตรง, old_วิ่ง, old_รวมตรง, old_รวมวิ่ง, old_per_ตรง, old_per_วิ่ง, old_เหลือ_ตรง, old_เหลือ_วิ่ง, old_ยอดเงินตรง_per, old_ยอดเงินวิ่ง_per, ยอดซื้อ10, ยอดซื้อ11, รวมเงิน1_10, รวมเงิน1_11, รวมเงิน2_10, รวมเงิน2_11, รวมเงิน3_10, รวมเงิน3_11, ถูก4, ถูก5, รวมถูก4, รวมถูก5, จ่ายper4, จ่ายper5, จ่ายเหลือ4, จ่ายเหลือ5}
            rowReport_1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowReport_1Row)
            Return rowReport_1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Report_1DataTable = CType(MyBase.Clone,Report_1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Report_1DataTable()
        End Function
        
    End Class
    
End Class
