Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALLDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columntext = New Global.System.Data.DataColumn(StringResource.GetText(4072), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columntext)
            Me.columnลำดับ = New Global.System.Data.DataColumn(StringResource.GetText(3722), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnลำดับ)
            Me.columnบน2 = New Global.System.Data.DataColumn(StringResource.GetText(4206), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnบน2)
            Me.columnบน2_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4216), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnบน2_ราคา)
            Me.columnบน3 = New Global.System.Data.DataColumn(StringResource.GetText(4236), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnบน3)
            Me.columnบน3_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4246), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnบน3_ราคา)
            Me.columnล่าง2 = New Global.System.Data.DataColumn(StringResource.GetText(4266), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnล่าง2)
            Me.columnล่าง2_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4280), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnล่าง2_ราคา)
            Me.columnล่าง3 = New Global.System.Data.DataColumn(StringResource.GetText(4304), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnล่าง3)
            Me.columnล่าง3_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4318), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnล่าง3_ราคา)
            Me.columnโต๊ด2 = New Global.System.Data.DataColumn(StringResource.GetText(4342), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnโต๊ด2)
            Me.columnโต๊ด2_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4356), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnโต๊ด2_ราคา)
            Me.columnโต๊ด3 = New Global.System.Data.DataColumn(StringResource.GetText(4380), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnโต๊ด3)
            Me.columnโต๊ด3_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4394), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnโต๊ด3_ราคา)
            Me.columnวิ่งบน = New Global.System.Data.DataColumn(StringResource.GetText(4418), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnวิ่งบน)
            Me.columnวิ่งบน_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4434), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnวิ่งบน_ราคา)
            Me.columnวิ่งล่าง = New Global.System.Data.DataColumn(StringResource.GetText(4460), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnวิ่งล่าง)
            Me.columnวิ่งล่าง_ราคา = New Global.System.Data.DataColumn(StringResource.GetText(4480), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnวิ่งล่าง_ราคา)
            Me.columnรวมบน2 = New Global.System.Data.DataColumn(StringResource.GetText(4510), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมบน2)
            Me.columnรวมบน3 = New Global.System.Data.DataColumn(StringResource.GetText(4526), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมบน3)
            Me.columnรวมล่าง2 = New Global.System.Data.DataColumn(StringResource.GetText(4542), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมล่าง2)
            Me.columnรวมล่าง3 = New Global.System.Data.DataColumn(StringResource.GetText(4562), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมล่าง3)
            Me.columnรวมโต๊ด2 = New Global.System.Data.DataColumn(StringResource.GetText(4582), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมโต๊ด2)
            Me.columnรวมโต๊ด3 = New Global.System.Data.DataColumn(StringResource.GetText(4602), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมโต๊ด3)
            Me.columnรวมวิ่งบน = New Global.System.Data.DataColumn(StringResource.GetText(4622), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมวิ่งบน)
            Me.columnรวมวิ่งล่าง = New Global.System.Data.DataColumn(StringResource.GetText(4644), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมวิ่งล่าง)
            Me.columnรหัส = New Global.System.Data.DataColumn(StringResource.GetText(3736), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรหัส)
            Me.columnชื่อ = New Global.System.Data.DataColumn(StringResource.GetText(3748), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnชื่อ)
            Me.columnที่อยู่ = New Global.System.Data.DataColumn(StringResource.GetText(4670), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnที่อยู่)
            Me.columnโทร = New Global.System.Data.DataColumn(StringResource.GetText(4688), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnโทร)
            Me.columnวันที่ = New Global.System.Data.DataColumn(StringResource.GetText(3880), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnวันที่)
            Me.columnเวลา = New Global.System.Data.DataColumn(StringResource.GetText(4698), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnเวลา)
            Me.columnรวมตรง = New Global.System.Data.DataColumn(StringResource.GetText(4710), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมตรง)
            Me.columnรวมวิ่ง = New Global.System.Data.DataColumn(StringResource.GetText(4726), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnรวมวิ่ง)
            Me.columntext.Caption = StringResource.GetText(3968)
            Me.columnลำดับ.Caption = StringResource.GetText(3968)
            Me.columnบน2.Caption = StringResource.GetText(3968)
            Me.columnบน3.Caption = StringResource.GetText(3968)
            Me.columnล่าง2.Caption = StringResource.GetText(3968)
            Me.columnล่าง3.Caption = StringResource.GetText(3968)
            Me.columnโต๊ด2.Caption = StringResource.GetText(3968)
            Me.columnโต๊ด3.Caption = StringResource.GetText(3968)
            Me.columnรหัส.Caption = StringResource.GetText(3968)
            Me.columnชื่อ.Caption = StringResource.GetText(3968)
            Me.columnที่อยู่.Caption = StringResource.GetText(3968)
            Me.columnโทร.Caption = StringResource.GetText(3968)
            Me.columnวันที่.Caption = StringResource.GetText(3968)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewData_SEND_ALLRow() As Data_SEND_ALLRow
            Return CType(Me.NewRow,Data_SEND_ALLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Data_SEND_ALLRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Data_SEND_ALLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Data_SEND_ALLRowChangedEvent) Is Nothing) Then
                RaiseEvent Data_SEND_ALLRowChanged(Me, New Data_SEND_ALLRowChangeEvent(CType(e.Row,Data_SEND_ALLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Data_SEND_ALLRowChangingEvent) Is Nothing) Then
                RaiseEvent Data_SEND_ALLRowChanging(Me, New Data_SEND_ALLRowChangeEvent(CType(e.Row,Data_SEND_ALLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Data_SEND_ALLRowDeletedEvent) Is Nothing) Then
                RaiseEvent Data_SEND_ALLRowDeleted(Me, New Data_SEND_ALLRowChangeEvent(CType(e.Row,Data_SEND_ALLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Data_SEND_ALLRowDeletingEvent) Is Nothing) Then
                RaiseEvent Data_SEND_ALLRowDeleting(Me, New Data_SEND_ALLRowChangeEvent(CType(e.Row,Data_SEND_ALLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveData_SEND_ALLRow(ByVal row As Data_SEND_ALLRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataLocal = New DataLocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringResource.GetText(3484)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringResource.GetText(3552)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringResource.GetText(3638)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResource.GetText(3660)
            attribute2.FixedValue = StringResource.GetText(4744)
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataInDBDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnN1 As Global.System.Data.DataColumn
        
        Private columnPrice1 As Global.System.Data.DataColumn
        
        Private columnMode As Global.System.Data.DataColumn
        
        Private columnPrice2 As Global.System.Data.DataColumn
        
        Private columnChanel As Global.System.Data.DataColumn
        
        Private columnC_Com As Global.System.Data.DataColumn
        
        Private columnC_Cust As Global.System.Data.DataColumn
        
        Private columnC_Page As Global.System.Data.DataColumn
        
        Private columnC_time As Global.System.Data.DataColumn
        
        Private columnserver_time As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResource.GetText(2534)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property N1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnN1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChanelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChanel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_ComColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Com
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_CustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Cust
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_PageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Page
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_timeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property server_timeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserver_time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataInDBRow
            Get
                Return CType(Me.Rows(index),DataInDBRow)
            End Get
        End Property
        
        Public Event DataInDBRowChanging As DataInDBRowChangeEventHandler
        
        Public Event DataInDBRowChanged As DataInDBRowChangeEventHandler
        
        Public Event DataInDBRowDeleting As DataInDBRowChangeEventHandler
        
    End Class
    
End Class
