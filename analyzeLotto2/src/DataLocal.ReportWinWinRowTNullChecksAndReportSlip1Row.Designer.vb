Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportWInWinRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1_2Null()
            Me(Me.tableReportWInWin.T1_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT1_3Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.T1_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1_3Null()
            Me(Me.tableReportWInWin.T1_3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT1_4Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.T1_4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1_4Null()
            Me(Me.tableReportWInWin.T1_4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT1_5Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.T1_5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1_5Null()
            Me(Me.tableReportWInWin.T1_5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT1_6Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.T1_6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1_6Null()
            Me(Me.tableReportWInWin.T1_6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT1_7Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.T1_7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1_7Null()
            Me(Me.tableReportWInWin.T1_7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsT1_8Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.T1_8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetT1_8Null()
            Me(Me.tableReportWInWin.T1_8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสรุปกำไรNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.สรุปกำไรColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสรุปกำไรNull()
            Me(Me.tableReportWInWin.สรุปกำไรColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetราคาNull()
            Me(Me.tableReportWInWin.ราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSUM1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.SUM1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSUM1Null()
            Me(Me.tableReportWInWin.SUM1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSUM2Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.SUM2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSUM2Null()
            Me(Me.tableReportWInWin.SUM2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดส่งออกNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ยอดส่งออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดส่งออกNull()
            Me(Me.tableReportWInWin.ยอดส่งออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดส่งออกหักNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ยอดส่งออกหักColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดส่งออกหักNull()
            Me(Me.tableReportWInWin.ยอดส่งออกหักColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดถูกNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ยอดถูกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดถูกNull()
            Me(Me.tableReportWInWin.ยอดถูกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเหลิอเก็บจ่ายNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.เหลิอเก็บจ่ายColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเหลิอเก็บจ่ายNull()
            Me(Me.tableReportWInWin.เหลิอเก็บจ่ายColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดส่งออกคงเหลือNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ยอดส่งออกคงเหลือColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดส่งออกคงเหลือNull()
            Me(Me.tableReportWInWin.ยอดส่งออกคงเหลือColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวมราคายอดเก็บNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.รวมราคายอดเก็บColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวมราคายอดเก็บNull()
            Me(Me.tableReportWInWin.รวมราคายอดเก็บColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isสรุปเก็บจ่ายNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.สรุปเก็บจ่ายColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setสรุปเก็บจ่ายNull()
            Me(Me.tableReportWInWin.สรุปเก็บจ่ายColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isสรุปเก็บจ่ายยอดNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.สรุปเก็บจ่ายยอดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setสรุปเก็บจ่ายยอดNull()
            Me(Me.tableReportWInWin.สรุปเก็บจ่ายยอดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหัวกระดาษNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.หัวกระดาษColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหัวกระดาษNull()
            Me(Me.tableReportWInWin.หัวกระดาษColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอด3โต๊ดหน้าNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ยอด3โต๊ดหน้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอด3โต๊ดหน้าNull()
            Me(Me.tableReportWInWin.ยอด3โต๊ดหน้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคา3โต๊ดหน้าNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ราคา3โต๊ดหน้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคา3โต๊ดหน้าNull()
            Me(Me.tableReportWInWin.ราคา3โต๊ดหน้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม3โต๊ดหน้าNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.รวม3โต๊ดหน้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม3โต๊ดหน้าNull()
            Me(Me.tableReportWInWin.รวม3โต๊ดหน้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอด2หน้ากลับNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ยอด2หน้ากลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอด2หน้ากลับNull()
            Me(Me.tableReportWInWin.ยอด2หน้ากลับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคา2หน้ากลับNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ราคา2หน้ากลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคา2หน้ากลับNull()
            Me(Me.tableReportWInWin.ราคา2หน้ากลับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม2หน้ากลับNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.รวม2หน้ากลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม2หน้ากลับNull()
            Me(Me.tableReportWInWin.รวม2หน้ากลับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอด2หลังกลับNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ยอด2หลังกลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอด2หลังกลับNull()
            Me(Me.tableReportWInWin.ยอด2หลังกลับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคา2หลังกลับNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.ราคา2หลังกลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคา2หลังกลับNull()
            Me(Me.tableReportWInWin.ราคา2หลังกลับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม2หลังกลับNull() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.รวม2หลังกลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม2หลังกลับNull()
            Me(Me.tableReportWInWin.รวม2หลังกลับColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportSlip1Row
        Inherits Global.System.Data.DataRow
        
        Private tableReportSlip1 As ReportSlip1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportSlip1 = CType(Me.Table,ReportSlip1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กรุ๊ป() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlip1.กรุ๊ปColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column กรุ๊ป in table ReportSlip1 is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlip1.กรุ๊ปColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลข1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlip1.เลข1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column เลข1 in table ReportSlip1 is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlip1.เลข1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlip1.ราคา1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ราคา1 in table ReportSlip1 is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlip1.ราคา1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlip1.โหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column โหมด in table ReportSlip1 is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlip1.โหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlip1.ราคา2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ราคา2 in table ReportSlip1 is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlip1.ราคา2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดรวม() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReportSlip1.ยอดรวมColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ยอดรวม in table ReportSlip1 is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlip1.ยอดรวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlip1.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ชื่อ in table ReportSlip1 is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlip1.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isกรุ๊ปNull() As Boolean
            Return Me.IsNull(Me.tableReportSlip1.กรุ๊ปColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setกรุ๊ปNull()
            Me(Me.tableReportSlip1.กรุ๊ปColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลข1Null() As Boolean
            Return Me.IsNull(Me.tableReportSlip1.เลข1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลข1Null()
            Me(Me.tableReportSlip1.เลข1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคา1Null() As Boolean
            Return Me.IsNull(Me.tableReportSlip1.ราคา1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคา1Null()
            Me(Me.tableReportSlip1.ราคา1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโหมดNull() As Boolean
            Return Me.IsNull(Me.tableReportSlip1.โหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโหมดNull()
            Me(Me.tableReportSlip1.โหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
