Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportสรุปRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsจำนวนใบNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.จำนวนใบColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetจำนวนใบNull()
            Me(Me.tableReportสรุป.จำนวนใบColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsยอดตรงNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetยอดตรงNull()
            Me(Me.tableReportสรุป.ยอดตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsยอดตรงหักpercentNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดตรงหักpercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetยอดตรงหักpercentNull()
            Me(Me.tableReportสรุป.ยอดตรงหักpercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsยอดตรงเหลือNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดตรงเหลือColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetยอดตรงเหลือNull()
            Me(Me.tableReportสรุป.ยอดตรงเหลือColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsยอดลอยNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดลอยColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetยอดลอยNull()
            Me(Me.tableReportสรุป.ยอดลอยColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsยอดลอยหักpercentNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดลอยหักpercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetยอดลอยหักpercentNull()
            Me(Me.tableReportสรุป.ยอดลอยหักpercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsยอดลอยคงเหลือNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดลอยคงเหลือColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetยอดลอยคงเหลือNull()
            Me(Me.tableReportสรุป.ยอดลอยคงเหลือColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Is_รวมตรง_ลอยNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป._รวมตรง_ลอยColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Set_รวมตรง_ลอยNull()
            Me(Me.tableReportสรุป._รวมตรง_ลอยColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isค้างชำระNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ค้างชำระColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setค้างชำระNull()
            Me(Me.tableReportสรุป.ค้างชำระColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsรวมNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.รวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetรวมNull()
            Me(Me.tableReportสรุป.รวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isชำระไว้Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ชำระไว้Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setชำระไว้Null()
            Me(Me.tableReportสรุป.ชำระไว้Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเหลือเก็บNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เหลือเก็บColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเหลือเก็บNull()
            Me(Me.tableReportสรุป.เหลือเก็บColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isชำระไว้เกินNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ชำระไว้เกินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setชำระไว้เกินNull()
            Me(Me.tableReportสรุป.ชำระไว้เกินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_3ตรงNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_3ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_3ตรงNull()
            Me(Me.tableReportสรุป.ยอดถูก_3ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_3โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_3โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_3โต๊ดNull()
            Me(Me.tableReportสรุป.ยอดถูก_3โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_2บนNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_2บนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_2บนNull()
            Me(Me.tableReportสรุป.ยอดถูก_2บนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_2ล่างNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_2ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_2ล่างNull()
            Me(Me.tableReportสรุป.ยอดถูก_2ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_วิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_วิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_วิ่งบนNull()
            Me(Me.tableReportสรุป.ยอดถูก_วิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_วิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_วิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_วิ่งล่างNull()
            Me(Me.tableReportสรุป.ยอดถูก_วิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_3ล่างNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_3ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_3ล่างNull()
            Me(Me.tableReportสรุป.ยอดถูก_3ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอดถูก_2โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอดถูก_2โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอดถูก_2โต๊ดNull()
            Me(Me.tableReportสรุป.ยอดถูก_2โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_3ตรงNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_3ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_3ตรงNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_3ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_3โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_3โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_3โต๊ดNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_3โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_2บนNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_2บนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_2บนNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_2บนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_2ล่างNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_2ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_2ล่างNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_2ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_วิ่งบนNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_วิ่งบนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_วิ่งบนNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_วิ่งบนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_วิ่งล่างNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_วิ่งล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_วิ่งล่างNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_วิ่งล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_3ล่างNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_3ล่างColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_3ล่างNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_3ล่างColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsDataยอดถูก_2โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.Dataยอดถูก_2โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetDataยอดถูก_2โต๊ดNull()
            Me(Me.tableReportสรุป.Dataยอดถูก_2โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บCheckNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บCheckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บCheckNull()
            Me(Me.tableReportสรุป.เก็บCheckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsจำนวนเงินNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.จำนวนเงินColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetจำนวนเงินNull()
            Me(Me.tableReportสรุป.จำนวนเงินColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isจ่ายCheckNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.จ่ายCheckColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setจ่ายCheckNull()
            Me(Me.tableReportสรุป.จ่ายCheckColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function IsรวมถูกNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.รวมถูกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub SetรวมถูกNull()
            Me(Me.tableReportสรุป.รวมถูกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเก็บจ่ายSTRNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เก็บจ่ายSTRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setเก็บจ่ายSTRNull()
            Me(Me.tableReportสรุป.เก็บจ่ายSTRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด1Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด1Null()
            Me(Me.tableReportสรุป.ยอด1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด2Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด2Null()
            Me(Me.tableReportสรุป.ยอด2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด3Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด3Null()
            Me(Me.tableReportสรุป.ยอด3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด4Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด4Null()
            Me(Me.tableReportสรุป.ยอด4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด5Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด5Null()
            Me(Me.tableReportสรุป.ยอด5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด6Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด6Null()
            Me(Me.tableReportสรุป.ยอด6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด7Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด7Null()
            Me(Me.tableReportสรุป.ยอด7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isยอด8Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ยอด8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Sub Setยอด8Null()
            Me(Me.tableReportสรุป.ยอด8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>  _
        Public Function Isเปอ1Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เปอ1Column)
        End Function
        
    End Class
    
End Class
