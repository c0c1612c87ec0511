Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataInReportEachDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnN1 = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4792), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN1)
            Me.columnPrice1 = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4800), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice1)
            Me.columnMode = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4816), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMode)
            Me.columnPrice2 = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4828), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2)
            Me.columnChanel = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4844), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChanel)
            Me.columnC_Com = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4860), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Com)
            Me.columnC_Cust = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4874), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Cust)
            Me.columnC_Page = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4890), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Page)
            Me.columnC_time = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4906), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_time)
            Me.columnserver_time = New Global.System.Data.DataColumn(StringProtection.StringStore.GetString(4922), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserver_time)
            Me.columnN1.Caption = StringProtection.StringStore.GetString(3968)
            Me.columnPrice1.Caption = StringProtection.StringStore.GetString(3968)
            Me.columnMode.Caption = StringProtection.StringStore.GetString(3968)
            Me.columnPrice2.Caption = StringProtection.StringStore.GetString(3968)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataInReportEachRow() As DataInReportEachRow
            Return CType(Me.NewRow,DataInReportEachRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataInReportEachRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataInReportEachRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataInReportEachRowChanged(Me, New DataInReportEachRowChangeEvent(CType(e.Row,DataInReportEachRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataInReportEachRowChanging(Me, New DataInReportEachRowChangeEvent(CType(e.Row,DataInReportEachRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataInReportEachRowDeleted(Me, New DataInReportEachRowChangeEvent(CType(e.Row,DataInReportEachRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataInReportEachRowDeleting(Me, New DataInReportEachRowChangeEvent(CType(e.Row,DataInReportEachRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataInReportEachRow(ByVal row As DataInReportEachRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataLocal = New DataLocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringProtection.StringStore.GetString(3484)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringProtection.StringStore.GetString(3552)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringProtection.StringStore.GetString(3638)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringProtection.StringStore.GetString(3660)
            attribute2.FixedValue = StringProtection.StringStore.GetString(14252)
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class localRow
        Inherits Global.System.Data.DataRow
        
        Private tablelocal As localDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            RuntimeProtection.ProtectionRuntime.Initialize()
            Me.tablelocal = CType(Me.Table,localDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(14306), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_name2() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_name2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(14432), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_name2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_address() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_addressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(14560), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_addressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_tel() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_telColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(14692), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_telColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_tel2() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_tel2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(14816), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_tel2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_fax() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_faxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(14942), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_faxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_setting_len() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_setting_lenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(15066), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_setting_lenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_setting_print() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_setting_printColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(15206), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_setting_printColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_setting_decimal() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_setting_decimalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(15350), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_setting_decimalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_camera() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_cameraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(15498), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_cameraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property store_footer() As String
            Get
                Try 
                    Return CType(Me(Me.tablelocal.store_footerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringProtection.StringStore.GetString(15628), e)
                End Try
            End Get
            Set
                Me(Me.tablelocal.store_footerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_nameNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_nameNull()
            Me(Me.tablelocal.store_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_name2Null() As Boolean
            Return Me.IsNull(Me.tablelocal.store_name2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_name2Null()
            Me(Me.tablelocal.store_name2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_addressNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_addressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_addressNull()
            Me(Me.tablelocal.store_addressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_telNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_telColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_telNull()
            Me(Me.tablelocal.store_telColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_tel2Null() As Boolean
            Return Me.IsNull(Me.tablelocal.store_tel2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_tel2Null()
            Me(Me.tablelocal.store_tel2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_faxNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_faxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_faxNull()
            Me(Me.tablelocal.store_faxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_setting_lenNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_setting_lenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_setting_lenNull()
            Me(Me.tablelocal.store_setting_lenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_setting_printNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_setting_printColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_setting_printNull()
            Me(Me.tablelocal.store_setting_printColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_setting_decimalNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_setting_decimalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_setting_decimalNull()
            Me(Me.tablelocal.store_setting_decimalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_cameraNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_cameraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_cameraNull()
            Me(Me.tablelocal.store_cameraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstore_footerNull() As Boolean
            Return Me.IsNull(Me.tablelocal.store_footerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstore_footerNull()
            Me(Me.tablelocal.store_footerColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportF6Row
        Inherits Global.System.Data.DataRow
        
        Private tableReportF6 As ReportF6DataTable
        
    End Class
    
End Class
