Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataInDBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Chanel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.ChanelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Chanel' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.ChanelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Com() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.C_ComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Com' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.C_ComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.C_CustColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Cust' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.C_CustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Page() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.C_PageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_Page' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.C_PageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.C_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C_time' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.C_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property server_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.server_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'server_time' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.server_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB.idColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id' in table 'DataInDB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataInDB.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataInDB.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataInDB.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataInDB.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataInDB.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_ComNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.C_ComColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_ComNull()
            Me(Me.tableDataInDB.C_ComColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_CustNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.C_CustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_CustNull()
            Me(Me.tableDataInDB.C_CustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_PageNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.C_PageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_PageNull()
            Me(Me.tableDataInDB.C_PageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.C_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_timeNull()
            Me(Me.tableDataInDB.C_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isserver_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.server_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setserver_timeNull()
            Me(Me.tableDataInDB.server_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsidNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB.idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetidNull()
            Me(Me.tableDataInDB.idColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DataInReportRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataInReport As DataInReportDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataInReport = CType(Me.Table,DataInReportDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.N1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'N1' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price1' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mode' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price2' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Chanel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.ChanelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Chanel' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.ChanelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CUST() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.CUSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CUST' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.CUSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.COMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COM' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.COMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport.PAGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAGE' in table 'DataInReport' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport.PAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataInReport.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataInReport.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataInReport.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataInReport.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataInReport.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataInReport.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataInReport.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataInReport.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUSTNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport.CUSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUSTNull()
            Me(Me.tableDataInReport.CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOMNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport.COMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOMNull()
            Me(Me.tableDataInReport.COMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAGENull() As Boolean
            Return Me.IsNull(Me.tableDataInReport.PAGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAGENull()
            Me(Me.tableDataInReport.PAGEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportสรุปRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportสรุป As ReportสรุปDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportสรุป = CType(Me.Table,ReportสรุปDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สำเนา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.สำเนาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'สำเนา' in table 'ReportสรุปB' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.สำเนาColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
