Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportSlip1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isราคา2Null() As Boolean
            Return Me.IsNull(Me.tableReportSlip1.ราคา2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setราคา2Null()
            Me(Me.tableReportSlip1.ราคา2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดรวมNull() As Boolean
            Return Me.IsNull(Me.tableReportSlip1.ยอดรวมColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดรวมNull()
            Me(Me.tableReportSlip1.ยอดรวมColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportSlip1.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportSlip1.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DataKEEP2Row
        Inherits Global.System.Data.DataRow
        
        Private tableDataKEEP2 As DataKEEP2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDataKEEP2 = CType(Me.Table,DataKEEP2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S_MODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataKEEP2.S_MODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"S_MODE"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"S_MODE"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"S_MODE"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'S_MODE'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"S_MODE", e)
                End Try
            End Get
            Set
                Me(Me.tableDataKEEP2.S_MODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S_NUM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataKEEP2.S_NUMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"S_NUM"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"S_NUM"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"S_NUM"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'S_NUM'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"S_NUM", e)
                End Try
            End Get
            Set
                Me(Me.tableDataKEEP2.S_NUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property S_PRICE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataKEEP2.S_PRICEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"S_PRICE"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"S_PRICE"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"S_PRICE"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'S_PRICE'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"S_PRICE", e)
                End Try
            End Get
            Set
                Me(Me.tableDataKEEP2.S_PRICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS_MODENull() As Boolean
            Return Me.IsNull(Me.tableDataKEEP2.S_MODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS_MODENull()
            Me(Me.tableDataKEEP2.S_MODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS_NUMNull() As Boolean
            Return Me.IsNull(Me.tableDataKEEP2.S_NUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS_NUMNull()
            Me(Me.tableDataKEEP2.S_NUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsS_PRICENull() As Boolean
            Return Me.IsNull(Me.tableDataKEEP2.S_PRICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetS_PRICENull()
            Me(Me.tableDataKEEP2.S_PRICEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Data_SEND_ALL_2Row
        Inherits Global.System.Data.DataRow
        
        Private tableData_SEND_ALL_2 As Data_SEND_ALL_2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableData_SEND_ALL_2 = CType(Me.Table,Data_SEND_ALL_2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.textColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"text"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"text"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"text"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'text'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"text", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.textColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"ลำดับ"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"ลำดับ"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"ลำดับ"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'ลำดับ'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"ลำดับ", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บน2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.บน2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"บน2"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"บน2"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"บน2"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'บน2'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"บน2", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.บน2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บน2_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.บน2_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"บน2_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"บน2_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"บน2_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'บน2_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"บน2_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.บน2_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บน3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.บน3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"บน3"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"บน3"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"บน3"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'บน3'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"บน3", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.บน3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บน3_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.บน3_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"บน3_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"บน3_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"บน3_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'บน3_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"บน3_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.บน3_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ล่าง2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ล่าง2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"ล่าง2"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"ล่าง2"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"ล่าง2"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'ล่าง2'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"ล่าง2", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ล่าง2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ล่าง2_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ล่าง2_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"ล่าง2_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"ล่าง2_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"ล่าง2_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'ล่าง2_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"ล่าง2_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ล่าง2_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ล่าง3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ล่าง3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"ล่าง3"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"ล่าง3"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"ล่าง3"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'ล่าง3'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"ล่าง3", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ล่าง3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ล่าง3_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ล่าง3_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"ล่าง3_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"ล่าง3_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"ล่าง3_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'ล่าง3_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"ล่าง3_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ล่าง3_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โต๊ด2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.โต๊ด2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"โต๊ด2"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"โต๊ด2"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"โต๊ด2"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'โต๊ด2'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"โต๊ด2", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.โต๊ด2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โต๊ด2_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.โต๊ด2_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"โต๊ด2_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"โต๊ด2_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"โต๊ด2_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'โต๊ด2_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"โต๊ด2_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.โต๊ด2_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โต๊ด3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.โต๊ด3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"โต๊ด3"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"โต๊ด3"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"โต๊ด3"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'โต๊ด3'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"โต๊ด3", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.โต๊ด3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โต๊ด3_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.โต๊ด3_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"โต๊ด3_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"โต๊ด3_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"โต๊ด3_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'โต๊ด3_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"โต๊ด3_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.โต๊ด3_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.วิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"วิ่งบน"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"วิ่งบน"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"วิ่งบน"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'วิ่งบน'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"วิ่งบน", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.วิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วิ่งบน_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.วิ่งบน_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"วิ่งบน_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"วิ่งบน_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"วิ่งบน_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'วิ่งบน_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"วิ่งบน_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.วิ่งบน_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.วิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"วิ่งล่าง"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"วิ่งล่าง"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"วิ่งล่าง"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'วิ่งล่าง'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"วิ่งล่าง", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.วิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วิ่งล่าง_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.วิ่งล่าง_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"วิ่งล่าง_ราคา"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"วิ่งล่าง_ราคา"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"วิ่งล่าง_ราคา"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'วิ่งล่าง_ราคา'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"วิ่งล่าง_ราคา", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.วิ่งล่าง_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมบน2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมบน2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"รวมบน2"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"รวมบน2"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"รวมบน2"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'รวมบน2'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"รวมบน2", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมบน2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมบน3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมบน3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"รวมบน3"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"รวมบน3"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"รวมบน3"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'รวมบน3'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"รวมบน3", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมบน3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมล่าง2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมล่าง2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"รวมล่าง2"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"รวมล่าง2"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"รวมล่าง2"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'รวมล่าง2'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"รวมล่าง2", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมล่าง2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมล่าง3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมล่าง3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ChrW(3609)&ChrW(3634)&ChrW(3618)&ChrW(3585)&ChrW(3634)&ChrW(3619)&ChrW(3619)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3651)&ChrW(3627)&ChrW(3657)&ChrW(3648)&ChrW(3619)&ChrW(3636)&ChrW(3656)&ChrW(3617)&ChrW(3649)&ChrW(3626)&ChrW(3604)&ChrW(3591)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"รวมล่าง3"&ChrW(3656)&ChrW(3634)&ChrW(3609)&ChrW(3636)&ChrW(3604)&"รวมล่าง3"&ChrW(3649)&ChrW(3621)&ChrW(3632)&"รวมล่าง3"&ChrW(3612)&ChrW(3636)&ChrW(3604)&ChrW(3611)&ChrW(3619)&ChrW(3632)&ChrW(3648)&ChrW(3616)&ChrW(3607)&ChrW(3586)&ChrW(3657)&ChrW(3629)&ChrW(3617)&ChrW(3621)&ChrW(3621)&ChrW(3633)&ChrW(3610)&"'รวมล่าง3'"&ChrW(3652)&ChrW(3617)&ChrW(3656)&ChrW(3648)&ChrW(3617)&ChrW(3636)&ChrW(3604)&"รวมล่าง3", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมล่าง3Column) = value
            End Set
        End Property
        
    End Class
    
End Class
