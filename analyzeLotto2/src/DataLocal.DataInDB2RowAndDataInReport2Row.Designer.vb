Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataInDB2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Price1' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Mode' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Price2' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Chanel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.ChanelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Chanel' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.ChanelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Com() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.C_ComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'C_Com' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.C_ComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.C_CustColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'C_Cust' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.C_CustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Page() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.C_PageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'C_Page' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.C_PageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDB2.C_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'C_time' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDB2.C_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataInDB2.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataInDB2.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataInDB2.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataInDB2.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataInDB2.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_ComNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.C_ComColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_ComNull()
            Me(Me.tableDataInDB2.C_ComColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_CustNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.C_CustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_CustNull()
            Me(Me.tableDataInDB2.C_CustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_PageNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.C_PageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_PageNull()
            Me(Me.tableDataInDB2.C_PageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDB2.C_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_timeNull()
            Me(Me.tableDataInDB2.C_timeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataInReport2Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataInReport2 As DataInReport2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataInReport2 = CType(Me.Table,DataInReport2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.N1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'N1' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Price1' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Mode' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Price2' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Chanel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.ChanelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Chanel' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.ChanelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CUST() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.CUSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'CUST' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.CUSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.COMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'COM' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.COMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInReport2.PAGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'PAGE' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInReport2.PAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataInReport2.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataInReport2.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataInReport2.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataInReport2.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataInReport2.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCUSTNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.CUSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCUSTNull()
            Me(Me.tableDataInReport2.CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOMNull() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.COMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOMNull()
            Me(Me.tableDataInReport2.COMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPAGENull() As Boolean
            Return Me.IsNull(Me.tableDataInReport2.PAGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPAGENull()
            Me(Me.tableDataInReport2.PAGEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataInDBsemiRow
        Inherits Global.System.Data.DataRow
        
        Private tableDataInDBsemi As DataInDBsemiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataInDBsemi = CType(Me.Table,DataInDBsemiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property N1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.N1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'N1' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.N1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ไม่สามารถทำให้คุณค่araว่าง 'Price1' เป็น Type สตริง ได้", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.Price1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
