Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportสรุปDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_วิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_วิ่งบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_วิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_วิ่งล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_3ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_3ล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_2โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_2โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บCheckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บCheck
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จำนวนเงินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนเงิน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายCheckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายCheck
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมถูกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมถูก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บจ่ายSTRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บจ่ายSTR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ถูกอื่นๆColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnถูกอื่นๆ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูกอื่นๆColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูกอื่นๆ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ข้อความอื่นๆColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnข้อความอื่นๆ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_ตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_ตรงPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_ตรงP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_ตรงTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_ตรงT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_วิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_วิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_วิ่งPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_วิ่งP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property old_วิ่งTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnold_วิ่งT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หวยออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหวยออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เปอ11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเปอ11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บเต็ม11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บเต็ม11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคายอดถูก_4โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคายอดถูก_4โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคายอดถูก_5โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคายอดถูก_5โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_4โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_4โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_5โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_5โต๊ด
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportสรุปRow
            Get
                Return CType(Me.Rows(index),ReportสรุปRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportสรุปRow(ByVal row As ReportสรุปRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportสรุปRow( _
                    ByVal สำเนา As String,  _
                    ByVal เลขที่ As String,  _
                    ByVal วันที่ As String,  _
                    ByVal เดือน As String,  _
                    ByVal ปี As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal บ้าน As String,  _
                    ByVal จำนวนใบ As String,  _
                    ByVal ยอดตรง As String,  _
                    ByVal ยอดตรงหักpercent As String,  _
                    ByVal ยอดตรงเหลือ As String,  _
                    ByVal ยอดลอย As String,  _
                    ByVal ยอดลอยหักpercent As String,  _
                    ByVal ยอดลอยคงเหลือ As String,  _
                    ByVal _รวมตรง_ลอย As String,  _
                    ByVal ค้างชำระ As String,  _
                    ByVal รวม As String,  _
                    ByVal ชำระไว้ As String,  _
                    ByVal เหลือเก็บ As String,  _
                    ByVal ชำระไว้เกิน As String,  _
                    ByVal ยอดถูก_3ตรง As String,  _
                    ByVal ยอดถูก_3โต๊ด As String,  _
                    ByVal ยอดถูก_2บน As String,  _
                    ByVal ยอดถูก_2ล่าง As String,  _
                    ByVal ยอดถูก_วิ่งบน As String,  _
                    ByVal ยอดถูก_วิ่งล่าง As String,  _
                    ByVal ยอดถูก_3ล่าง As String,  _
                    ByVal ยอดถูก_2โต๊ด As String,  _
                    ByVal Dataยอดถูก_3ตรง As String,  _
                    ByVal Dataยอดถูก_3โต๊ด As String,  _
                    ByVal Dataยอดถูก_2บน As String,  _
                    ByVal Dataยอดถูก_2ล่าง As String,  _
                    ByVal Dataยอดถูก_วิ่งบน As String,  _
                    ByVal Dataยอดถูก_วิ่งล่าง As String,  _
                    ByVal Dataยอดถูก_3ล่าง As String,  _
                    ByVal Dataยอดถูก_2โต๊ด As String,  _
                    ByVal เก็บCheck As String,  _
                    ByVal จำนวนเงิน As String,  _
                    ByVal จ่ายCheck As String,  _
                    ByVal รวมถูก As String,  _
                    ByVal เก็บจ่ายSTR As String,  _
                    ByVal ยอด1 As String,  _
                    ByVal ยอด2 As String,  _
                    ByVal ยอด3 As String,  _
                    ByVal ยอด4 As String,  _
                    ByVal ยอด5 As String,  _
                    ByVal ยอด6 As String,  _
                    ByVal ยอด7 As String,  _
                    ByVal ยอด8 As String,  _
                    ByVal เปอ1 As String,  _
                    ByVal เปอ2 As String,  _
                    ByVal เปอ3 As String,  _
                    ByVal เปอ4 As String,  _
                    ByVal เปอ5 As String,  _
                    ByVal เปอ6 As String,  _
                    ByVal เปอ7 As String,  _
                    ByVal เปอ8 As String,  _
                    ByVal เก็บเต็ม1 As String,  _
                    ByVal เก็บเต็ม2 As String,  _
                    ByVal เก็บเต็ม3 As String,  _
                    ByVal เก็บเต็ม4 As String,  _
                    ByVal เก็บเต็ม5 As String,  _
                    ByVal เก็บเต็ม6 As String,  _
                    ByVal เก็บเต็ม7 As String,  _
                    ByVal เก็บเต็ม8 As String,  _
                    ByVal ยอด9 As String,  _
                    ByVal เปอ9 As String,  _
                    ByVal เก็บเต็ม9 As String,  _
                    ByVal ถูกอื่นๆ As String,  _
                    ByVal ยอดถูกอื่นๆ As String,  _
                    ByVal ข้อความอื่นๆ As String,  _
                    ByVal old_ตรง As String,  _
                    ByVal old_ตรงP As String,  _
                    ByVal old_ตรงT As String,  _
                    ByVal old_วิ่ง As String,  _
                    ByVal old_วิ่งP As String,  _
                    ByVal old_วิ่งT As String,  _
                    ByVal หวยออก As String,  _
                    ByVal ยอด10 As String,  _
                    ByVal ยอด11 As String,  _
                    ByVal เปอ10 As String,  _
                    ByVal เปอ11 As String,  _
                    ByVal เก็บเต็ม10 As String,  _
                    ByVal เก็บเต็ม11 As String,  _
                    ByVal ราคายอดถูก_4โต๊ด As String,  _
                    ByVal ราคายอดถูก_5โต๊ด As String,  _
                    ByVal ยอดถูก_4โต๊ด As String,  _
                    ByVal ยอดถูก_5โต๊ด As String) As ReportสรุปRow
            Dim rowReportสรุปRow As ReportสรุปRow = CType(Me.NewRow,ReportสรุปRow)
            Dim columnValuesArray() As Object = New Object() {สำเนา, เลขที่, วันที่, เดือน, ปี, ชื่อ, บ้าน, จำนวนใบ, ยอดตรง, ยอดตรงหักpercent, ยอดตรงเหลือ, ยอดลอย, ยอดลอยหักpercent, ยอดลอยคงเหลือ, _รวมตรง_ลอย, ค้างชำระ, รวม, ชำระไว้, เหลือเก็บ, ชำระไว้เกิน, ยอดถูก_3ตรง, ยอดถูก_3โต๊ด, ยอดถูก_2บน, ยอดถูก_2ล่าง, ยอดถูก_วิ่งบน, ยอดถูก_วิ่งล่าง, ยอดถูก_3ล่าง, ยอดถูก_2โต๊ด, Dataยอดถูก_3ตรง, Dataยอดถูก_3โต๊ด, Dataยอดถูก_2บน, Dataยอดถูก_2ล่าง, Dataยอดถูก_วิ่งบน, Dataยอดถูก_วิ่งล่าง, Dataยอดถูก_3ล่าง, Dataยอดถูก_2โต๊ด, เก็บCheck, จำนวนเงิน, จ่ายCheck, รวมถูก, เก็บจ่ายSTR, ยอด1, ยอด2, ยอด3, ยอด4, ยอด5, ยอด6, ยอด7, ยอด8, เปอ1, เปอ2, เปอ3, เปอ4, เปอ5, เปอ6, เปอ7, เปอ8, เก็บเต็ม1, เก็บเต็ม2, เก็บเต็ม3, เก็บเต็ม4, เก็บเต็ม5, เก็บเต็ม6, เก็บเต็ม7, เก็บเต็ม8, ยอด9, เปอ9, เก็บเต็ม9, ถูกอื่นๆ, ยอดถูกอื่นๆ, ข้อความอื่นๆ, old_ตรง, old_ตรงP, old_ตรงT, old_วิ่ง, old_วิ่งP, old_วิ่งT, หวยออก, ยอด10, ยอด11, เปอ10, เปอ11, เก็บเต็ม10, เก็บเต็ม11, ราคายอดถูก_4โต๊ด, ราคายอดถูก_5โต๊ด, ยอดถูก_4โต๊ด, ยอดถูก_5โต๊ด}
            rowReportสรุปRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportสรุปRow)
            Return rowReportสรุปRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportสรุปDataTable = CType(MyBase.Clone,ReportสรุปDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportสรุปDataTable()
        End Function
        
    End Class
    
End Class
