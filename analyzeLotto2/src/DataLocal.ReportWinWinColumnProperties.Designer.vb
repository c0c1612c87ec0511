Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportWInWinDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B1_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB1_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B2_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB2_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property B3_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnB3_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property T1_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สรุปกำไรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสรุปกำไร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SUM1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUM1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SUM2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUM2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดส่งออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดส่งออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดส่งออกหักColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดส่งออกหัก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลิอเก็บจ่ายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลิอเก็บจ่าย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดส่งออกคงเหลือColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดส่งออกคงเหลือ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมราคายอดเก็บColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมราคายอดเก็บ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สรุปเก็บจ่ายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสรุปเก็บจ่าย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สรุปเก็บจ่ายยอดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสรุปเก็บจ่ายยอด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หัวกระดาษColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัวกระดาษ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด3โต๊ดหน้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด3โต๊ดหน้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคา3โต๊ดหน้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคา3โต๊ดหน้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม3โต๊ดหน้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม3โต๊ดหน้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด2หน้ากลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด2หน้ากลับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคา2หน้ากลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคา2หน้ากลับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม2หน้ากลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม2หน้ากลับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอด2หลังกลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอด2หลังกลับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคา2หลังกลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคา2หลังกลับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม2หลังกลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม2หลังกลับ
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(False)>  _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportWInWinRow
            Get
                Return CType(Me.Rows(index),ReportWInWinRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportWInWinRow(ByVal row As ReportWInWinRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportWInWinRow( _
                    ByVal D_2up1 As String,  _
                    ByVal D_3up1 As String,  _
                    ByVal D_2down1 As String,  _
                    ByVal D_3down1 As String,  _
                    ByVal D_3down2 As String,  _
                    ByVal D_3down3 As String,  _
                    ByVal D_3down4 As String,  _
                    ByVal D_2tod1 As String,  _
                    ByVal D_2tod2 As String,  _
                    ByVal D_2tod3 As String,  _
                    ByVal D_2tod4 As String,  _
                    ByVal D_2tod5 As String,  _
                    ByVal D_2tod6 As String,  _
                    ByVal D_3tod1 As String,  _
                    ByVal D_3tod2 As String,  _
                    ByVal D_3tod3 As String,  _
                    ByVal D_3tod4 As String,  _
                    ByVal D_3tod5 As String,  _
                    ByVal D_3tod6 As String,  _
                    ByVal D_runUp1 As String,  _
                    ByVal D_runUp2 As String,  _
                    ByVal D_runUp3 As String,  _
                    ByVal D_runDown1 As String,  _
                    ByVal D_runDown2 As String,  _
                    ByVal W1_1 As String,  _
                    ByVal W1_2 As String,  _
                    ByVal W1_3 As String,  _
                    ByVal W1_4 As String,  _
                    ByVal W1_5 As String,  _
                    ByVal W1_6 As String,  _
                    ByVal W1_7 As String,  _
                    ByVal W1_8 As String,  _
                    ByVal W2_1 As String,  _
                    ByVal W2_2 As String,  _
                    ByVal W2_3 As String,  _
                    ByVal W2_4 As String,  _
                    ByVal W2_5 As String,  _
                    ByVal W2_6 As String,  _
                    ByVal W2_7 As String,  _
                    ByVal W2_8 As String,  _
                    ByVal W3_1 As String,  _
                    ByVal W3_2 As String,  _
                    ByVal W3_3 As String,  _
                    ByVal W3_4 As String,  _
                    ByVal W3_5 As String,  _
                    ByVal W3_6 As String,  _
                    ByVal W3_7 As String,  _
                    ByVal W3_8 As String,  _
                    ByVal B1_1 As String,  _
                    ByVal B1_2 As String,  _
                    ByVal B1_3 As String,  _
                    ByVal B1_4 As String,  _
                    ByVal B1_5 As String,  _
                    ByVal B1_6 As String,  _
                    ByVal B1_7 As String,  _
                    ByVal B1_8 As String,  _
                    ByVal B2_1 As String,  _
                    ByVal B2_2 As String,  _
                    ByVal B2_3 As String,  _
                    ByVal B2_4 As String,  _
                    ByVal B2_5 As String,  _
                    ByVal B2_6 As String,  _
                    ByVal B2_7 As String,  _
                    ByVal B2_8 As String,  _
                    ByVal B3_1 As String,  _
                    ByVal B3_2 As String,  _
                    ByVal B3_3 As String,  _
                    ByVal B3_4 As String,  _
                    ByVal B3_5 As String,  _
                    ByVal B3_6 As String,  _
                    ByVal B3_7 As String,  _
                    ByVal B3_8 As String,  _
                    ByVal T1_1 As String,  _
                    ByVal T1_2 As String,  _
                    ByVal T1_3 As String,  _
                    ByVal T1_4 As String,  _
                    ByVal T1_5 As String,  _
                    ByVal T1_6 As String,  _
                    ByVal T1_7 As String,  _
                    ByVal T1_8 As String,  _
                    ByVal สรุปกำไร As String,  _
                    ByVal ราคา As String,  _
                    ByVal SUM1 As String,  _
                    ByVal SUM2 As String,  _
                    ByVal ยอดส่งออก As String,  _
                    ByVal ยอดส่งออกหัก As String,  _
                    ByVal ยอดถูก As String,  _
                    ByVal เหลิอเก็บจ่าย As String,  _
                    ByVal ยอดส่งออกคงเหลือ As String,  _
                    ByVal รวมราคายอดเก็บ As String,  _
                    ByVal สรุปเก็บจ่าย As String,  _
                    ByVal สรุปเก็บจ่ายยอด As String,  _
                    ByVal หัวกระดาษ As String,  _
                    ByVal ยอด3โต๊ดหน้า As String,  _
                    ByVal ราคา3โต๊ดหน้า As String,  _
                    ByVal รวม3โต๊ดหน้า As String,  _
                    ByVal ยอด2หน้ากลับ As String,  _
                    ByVal ราคา2หน้ากลับ As String,  _
                    ByVal รวม2หน้ากลับ As String,  _
                    ByVal ยอด2หลังกลับ As String,  _
                    ByVal ราคา2หลังกลับ As String,  _
                    ByVal รวม2หลังกลับ As String) As ReportWInWinRow
            Dim rowReportWInWinRow As ReportWInWinRow = CType(Me.NewRow,ReportWInWinRow)
            Dim columnValuesArray() As Object = New Object() {D_2up1, D_3up1, D_2down1, D_3down1, D_3down2, D_3down3, D_3down4, D_2tod1, D_2tod2, D_2tod3, D_2tod4, D_2tod5, D_2tod6, D_3tod1, D_3tod2, D_3tod3, D_3tod4, D_3tod5, D_3tod6, D_runUp1, D_runUp2, D_runUp3, D_runDown1, D_runDown2, W1_1, W1_2, W1_3, W1_4, W1_5, W1_6, W1_7, W1_8, W2_1, W2_2, W2_3, W2_4, W2_5, W2_6, W2_7, W2_8, W3_1, W3_2, W3_3, W3_4, W3_5, W3_6, W3_7, W3_8, B1_1, B1_2, B1_3, B1_4, B1_5, B1_6, B1_7, B1_8, B2_1, B2_2, B2_3, B2_4, B2_5, B2_6, B2_7, B2_8, B3_1, B3_2, B3_3, B3_4, B3_5, B3_6, B3_7, B3_8, T1_1, T1_2, T1_3, T1_4, T1_5, T1_6, T1_7, T1_8, สรุปกำไร, ราคา, SUM1, SUM2, ยอดส่งออก, ยอดส่งออกหัก, ยอดถูก, เหลิอเก็บจ่าย, ยอดส่งออกคงเหลือ, รวมราคายอดเก็บ, สรุปเก็บจ่าย, สรุปเก็บจ่ายยอด, หัวกระดาษ, ยอด3โต๊ดหน้า, ราคา3โต๊ดหน้า, รวม3โต๊ดหน้า, ยอด2หน้ากลับ, ราคา2หน้ากลับ, รวม2หน้ากลับ, ยอด2หลังกลับ, ราคา2หลังกลับ, รวม2หลังกลับ}
            rowReportWInWinRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportWInWinRow)
            Return rowReportWInWinRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportWInWinDataTable = CType(MyBase.Clone,ReportWInWinDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportWInWinDataTable()
        End Function
        
    End Class
    
End Class
