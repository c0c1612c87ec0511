Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataInDBsemiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataInDBsemi"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataInDBsemiRow
            Get
                Return CType(Me.Rows(index),DataInDBsemiRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataInDBsemiRow(ByVal row As DataInDBsemiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataInDBsemiRow(ByVal N1 As String, ByVal Price1 As String, ByVal Mode As String, ByVal Price2 As String, ByVal Chanel As String, ByVal C_Com As String, ByVal C_Cust As String, ByVal C_Page As String, ByVal C_time As String) As DataInDBsemiRow
            Dim rowDataInDBsemiRow As DataInDBsemiRow = CType(Me.NewRow,DataInDBsemiRow)
            Dim columnValuesArray() As Object = New Object() {N1, Price1, Mode, Price2, Chanel, C_Com, C_Cust, C_Page, C_time}
            rowDataInDBsemiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataInDBsemiRow)
            Return rowDataInDBsemiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataInDBsemiDataTable = CType(MyBase.Clone,DataInDBsemiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataInDBsemiDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnN1 = MyBase.Columns("N1")
            Me.columnPrice1 = MyBase.Columns("Price1")
            Me.columnMode = MyBase.Columns("Mode")
            Me.columnPrice2 = MyBase.Columns("Price2")
            Me.columnChanel = MyBase.Columns("Chanel")
            Me.columnC_Com = MyBase.Columns("C_Com")
            Me.columnC_Cust = MyBase.Columns("C_Cust")
            Me.columnC_Page = MyBase.Columns("C_Page")
            Me.columnC_time = MyBase.Columns("C_time")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnN1 = New Global.System.Data.DataColumn("N1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN1)
            Me.columnPrice1 = New Global.System.Data.DataColumn("Price1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice1)
            Me.columnMode = New Global.System.Data.DataColumn("Mode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMode)
            Me.columnPrice2 = New Global.System.Data.DataColumn("Price2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2)
            Me.columnChanel = New Global.System.Data.DataColumn("Chanel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChanel)
            Me.columnC_Com = New Global.System.Data.DataColumn("C_Com", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Com)
            Me.columnC_Cust = New Global.System.Data.DataColumn("C_Cust", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Cust)
            Me.columnC_Page = New Global.System.Data.DataColumn("C_Page", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Page)
            Me.columnC_time = New Global.System.Data.DataColumn("C_time", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_time)
            Me.columnN1.Caption = ""
            Me.columnPrice1.Caption = ""
            Me.columnMode.Caption = ""
            Me.columnPrice2.Caption = ""
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataInDBsemiRow() As DataInDBsemiRow
            Return CType(Me.NewRow,DataInDBsemiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataInDBsemiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataInDBsemiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataInDBsemiRowChangedEvent) Is Nothing) Then
                RaiseEvent DataInDBsemiRowChanged(Me, New DataInDBsemiRowChangeEvent(CType(e.Row,DataInDBsemiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataInDBsemiRowChangingEvent) Is Nothing) Then
                RaiseEvent DataInDBsemiRowChanging(Me, New DataInDBsemiRowChangeEvent(CType(e.Row,DataInDBsemiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataInDBsemiRowDeletedEvent) Is Nothing) Then
                RaiseEvent DataInDBsemiRowDeleted(Me, New DataInDBsemiRowChangeEvent(CType(e.Row,DataInDBsemiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataInDBsemiRowDeletingEvent) Is Nothing) Then
                RaiseEvent DataInDBsemiRowDeleting(Me, New DataInDBsemiRowChangeEvent(CType(e.Row,DataInDBsemiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataInDBsemiRow(ByVal row As DataInDBsemiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataLocal = New DataLocal
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DataInDBsemiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Report_1_laosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnหน้าใหม่ As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnแผ่นทั้งหมด As Global.System.Data.DataColumn
        
        Private columnรหัสที่ As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเลขหวยออก As Global.System.Data.DataColumn
        
        Private columnลำดับที่ As Global.System.Data.DataColumn
        
        Private columnซื้อ As Global.System.Data.DataColumn
        
        Private column4ตรง As Global.System.Data.DataColumn
        
        Private column4โต๊ด As Global.System.Data.DataColumn
        
        Private column3หน้า As Global.System.Data.DataColumn
        
        Private column3หลัง As Global.System.Data.DataColumn
        
        Private column3โต๊ด As Global.System.Data.DataColumn
        
        Private column2หน้า As Global.System.Data.DataColumn
        
        Private column2หลัง As Global.System.Data.DataColumn
        
        Private column3โต๊ดหน้า As Global.System.Data.DataColumn
        
        Private column2หน้ากลับ As Global.System.Data.DataColumn
        
        Private column2หลังกลับ As Global.System.Data.DataColumn
        
        Private columnรวม0 As Global.System.Data.DataColumn
        
        Private columnรวม1 As Global.System.Data.DataColumn
        
        Private columnรวม2 As Global.System.Data.DataColumn
        
        Private columnรวม3 As Global.System.Data.DataColumn
        
        Private columnรวม4 As Global.System.Data.DataColumn
        
        Private columnรวม5 As Global.System.Data.DataColumn
        
        Private columnรวม6 As Global.System.Data.DataColumn
        
        Private columnรวม7 As Global.System.Data.DataColumn
        
        Private columnรวม8 As Global.System.Data.DataColumn
        
        Private columnรวม9 As Global.System.Data.DataColumn
        
        Private columnรวม10 As Global.System.Data.DataColumn
        
        Private columnอัตรา0 As Global.System.Data.DataColumn
        
        Private columnอัตรา1 As Global.System.Data.DataColumn
        
        Private columnอัตรา2 As Global.System.Data.DataColumn
        
        Private columnอัตรา3 As Global.System.Data.DataColumn
        
        Private columnอัตรา4 As Global.System.Data.DataColumn
        
        Private columnอัตรา5 As Global.System.Data.DataColumn
        
        Private columnอัตรา6 As Global.System.Data.DataColumn
        
        Private columnอัตรา7 As Global.System.Data.DataColumn
        
        Private columnอัตรา8 As Global.System.Data.DataColumn
        
        Private columnอัตรา9 As Global.System.Data.DataColumn
        
        Private columnอัตรา10 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน0 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน1 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน2 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน3 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน4 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน5 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน6 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน7 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน8 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน9 As Global.System.Data.DataColumn
        
        Private columnเป็นเงิน10 As Global.System.Data.DataColumn
        
        Private columnส่วนลด As Global.System.Data.DataColumn
        
        Private columnยอดซื้อคงเหลือ As Global.System.Data.DataColumn
        
        Private columnรวมถูกชุด As Global.System.Data.DataColumn
        
        Private columnยอดถูกทั้งหมด As Global.System.Data.DataColumn
        
        Private columnสรุปชื่อ As Global.System.Data.DataColumn
        
        Private columnเก็บจ่ายราคา As Global.System.Data.DataColumn
        
        Private columnราคาต่อแผ่น As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Report_1_laos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
