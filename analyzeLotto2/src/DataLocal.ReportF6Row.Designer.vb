Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportF6Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportF6 = CType(Me.Table,ReportF6DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ลำดับ' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัส() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.รหัสColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'รหัส' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.รหัสColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ชื่อ' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บ้าน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.บ้านColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'บ้าน' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.บ้านColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.จำนวนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'จำนวน' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.จำนวนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอกซื้อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.ยอกซื้อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอกซื้อ' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.ยอกซื้อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอกถูก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.ยอกถูกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอกถูก' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.ยอกถูกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.เก็บColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เก็บ' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.เก็บColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่าย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.จ่ายColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'จ่าย' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.จ่ายColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หักชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.หักชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'หักชื่อ' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.หักชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หักราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.หักราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'หักราคา' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.หักราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'วันที่' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หวยออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.หวยออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'หวยออก' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.หวยออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดรวมper() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.ยอดรวมperColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอดรวมper' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.ยอดรวมperColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.ยอดตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอดตรง' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.ยอดตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดวิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF6.ยอดวิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอดวิ่ง' in table 'ReportF6' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF6.ยอดวิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsลำดับNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.ลำดับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetลำดับNull()
            Me(Me.tableReportF6.ลำดับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsรหัสNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.รหัสColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetรหัสNull()
            Me(Me.tableReportF6.รหัสColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportF6.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบ้านNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.บ้านColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบ้านNull()
            Me(Me.tableReportF6.บ้านColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsจำนวนNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.จำนวนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetจำนวนNull()
            Me(Me.tableReportF6.จำนวนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอกซื้อNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.ยอกซื้อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอกซื้อNull()
            Me(Me.tableReportF6.ยอกซื้อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอกถูกNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.ยอกถูกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอกถูกNull()
            Me(Me.tableReportF6.ยอกถูกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเก็บNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.เก็บColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเก็บNull()
            Me(Me.tableReportF6.เก็บColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isจ่ายNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.จ่ายColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setจ่ายNull()
            Me(Me.tableReportF6.จ่ายColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหักชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.หักชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหักชื่อNull()
            Me(Me.tableReportF6.หักชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหักราคาNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.หักราคาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหักราคาNull()
            Me(Me.tableReportF6.หักราคาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportF6.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportF6.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsหวยออกNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.หวยออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetหวยออกNull()
            Me(Me.tableReportF6.หวยออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดรวมperNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.ยอดรวมperColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดรวมperNull()
            Me(Me.tableReportF6.ยอดรวมperColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsยอดตรงNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.ยอดตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetยอดตรงNull()
            Me(Me.tableReportF6.ยอดตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isยอดวิ่งNull() As Boolean
            Return Me.IsNull(Me.tableReportF6.ยอดวิ่งColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setยอดวิ่งNull()
            Me(Me.tableReportF6.ยอดวิ่งColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportF61Row
        Inherits Global.System.Data.DataRow
        
        Private tableReportF61 As ReportF61DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportF61 = CType(Me.Table,ReportF61DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF61.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ลำดับ' in table 'ReportF61' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF61.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัส() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF61.รหัสColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'รหัส' in table 'ReportF61' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF61.รหัสColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportF61.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ชื่อ' in table 'ReportF61' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportF61.ชื่อColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
