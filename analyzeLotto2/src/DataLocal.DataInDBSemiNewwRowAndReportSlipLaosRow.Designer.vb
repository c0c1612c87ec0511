Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataFindReportRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataFindReport.COMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(94094), e)
                End Try
            End Get
            Set
                Me(Me.tableDataFindReport.COMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataFindReport.PAGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(94224), e)
                End Try
            End Get
            Set
                Me(Me.tableDataFindReport.PAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataFindReport.IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(94356), e)
                End Try
            End Get
            Set
                Me(Me.tableDataFindReport.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timee() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataFindReport.timeeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(94484), e)
                End Try
            End Get
            Set
                Me(Me.tableDataFindReport.timeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataFindReport.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataFindReport.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataFindReport.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataFindReport.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataFindReport.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUSTNull() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.CUSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUSTNull()
            Me(Me.tableDataFindReport.CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOMNull() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.COMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOMNull()
            Me(Me.tableDataFindReport.COMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAGENull() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.PAGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAGENull()
            Me(Me.tableDataFindReport.PAGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableDataFindReport.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeeNull() As Boolean
            Return Me.IsNull(Me.tableDataFindReport.timeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeeNull()
            Me(Me.tableDataFindReport.timeeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataInDB_SEMI_NEWWRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataInDB_SEMI_NEWW As DataInDB_SEMI_NEWWDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataInDB_SEMI_NEWW = CType(Me.Table,DataInDB_SEMI_NEWWDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.N1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(94618), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(94754), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(94898), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(95038), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Chanel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.ChanelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(95182), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.ChanelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Com() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.C_ComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(95326), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.C_ComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.C_CustColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(95468), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.C_CustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Page() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.C_PageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(95612), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.C_PageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.C_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(95756), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.C_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property server_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB_SEMI_NEWW.server_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(95900), e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB_SEMI_NEWW.server_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataInDB_SEMI_NEWW.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataInDB_SEMI_NEWW.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataInDB_SEMI_NEWW.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataInDB_SEMI_NEWW.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataInDB_SEMI_NEWW.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_ComNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.C_ComColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_ComNull()
            Me(Me.tableDataInDB_SEMI_NEWW.C_ComColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_CustNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.C_CustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_CustNull()
            Me(Me.tableDataInDB_SEMI_NEWW.C_CustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_PageNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.C_PageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_PageNull()
            Me(Me.tableDataInDB_SEMI_NEWW.C_PageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.C_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_timeNull()
            Me(Me.tableDataInDB_SEMI_NEWW.C_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isserver_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB_SEMI_NEWW.server_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setserver_timeNull()
            Me(Me.tableDataInDB_SEMI_NEWW.server_timeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportSlipLaosRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportSlipLaos As ReportSlipLaosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportSlipLaos = CType(Me.Table,ReportSlipLaosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property กรุ๊ป() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportSlipLaos.กรุ๊ปColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(TextResources.StringStore.Lookup(96054), e)
                End Try
            End Get
            Set
                Me(Me.tableReportSlipLaos.กรุ๊ปColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
