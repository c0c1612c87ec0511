Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportSlipLaosRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลข1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlipLaos.เลข1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column เลข1 in table ReportSlipLaos is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlipLaos.เลข1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlipLaos.ราคา1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ราคา1 in table ReportSlipLaos is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlipLaos.ราคา1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlipLaos.โหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column โหมด in table ReportSlipLaos is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlipLaos.โหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlipLaos.ราคา2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ราคา2 in table ReportSlipLaos is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlipLaos.ราคา2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดรวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlipLaos.ยอดรวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ยอดรวม in table ReportSlipLaos is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlipLaos.ยอดรวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlipLaos.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ชื่อ in table ReportSlipLaos is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlipLaos.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isกรุ๊ปNull() As Boolean
            Return Me.IsNull(Me.tableReportSlipLaos.กรุ๊ปColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setกรุ๊ปNull()
            Me(Me.tableReportSlipLaos.กรุ๊ปColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลข1Null() As Boolean
            Return Me.IsNull(Me.tableReportSlipLaos.เลข1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลข1Null()
            Me(Me.tableReportSlipLaos.เลข1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคา1Null() As Boolean
            Return Me.IsNull(Me.tableReportSlipLaos.ราคา1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคา1Null()
            Me(Me.tableReportSlipLaos.ราคา1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsโหมดNull() As Boolean
            Return Me.IsNull(Me.tableReportSlipLaos.โหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetโหมดNull()
            Me(Me.tableReportSlipLaos.โหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคา2Null() As Boolean
            Return Me.IsNull(Me.tableReportSlipLaos.ราคา2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคา2Null()
            Me(Me.tableReportSlipLaos.ราคา2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดรวมNull() As Boolean
            Return Me.IsNull(Me.tableReportSlipLaos.ยอดรวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดรวมNull()
            Me(Me.tableReportSlipLaos.ยอดรวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportSlipLaos.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportSlipLaos.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataInReportEachRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataInReportEach As DataInReportEachDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataInReportEach = CType(Me.Table,DataInReportEachDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.N1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column N1 in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column Price1 in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column Mode in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column Price2 in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Chanel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.ChanelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column Chanel in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.ChanelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Com() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.C_ComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column C_Com in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.C_ComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.C_CustColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column C_Cust in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.C_CustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Page() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.C_PageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column C_Page in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.C_PageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.C_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column C_time in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.C_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property server_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReportEach.server_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column server_time in table DataInReportEach is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReportEach.server_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataInReportEach.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataInReportEach.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataInReportEach.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataInReportEach.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataInReportEach.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_ComNull() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.C_ComColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_ComNull()
            Me(Me.tableDataInReportEach.C_ComColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_CustNull() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.C_CustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_CustNull()
            Me(Me.tableDataInReportEach.C_CustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_PageNull() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.C_PageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_PageNull()
            Me(Me.tableDataInReportEach.C_PageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.C_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_timeNull()
            Me(Me.tableDataInReportEach.C_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isserver_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInReportEach.server_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setserver_timeNull()
            Me(Me.tableDataInReportEach.server_timeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class localRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As localRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As localRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As localRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReportF6RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReportF6Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReportF6Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReportF6Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportF61RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReportF61Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
    End Class
    
End Class
