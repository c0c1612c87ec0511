Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportSlip1DataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataLocal = New DataLocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReportSlip1DataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class DataKEEP2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnS_MODE As Global.System.Data.DataColumn
        
        Private columnS_NUM As Global.System.Data.DataColumn
        
        Private columnS_PRICE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataKEEP2"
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
        Public ReadOnly Property S_MODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_MODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S_NUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_NUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property S_PRICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_PRICE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataKEEP2Row
            Get
                Return CType(Me.Rows(index),DataKEEP2Row)
            End Get
        End Property
        
        Public Event DataKEEP2RowChanging As DataKEEP2RowChangeEventHandler
        
        Public Event DataKEEP2RowChanged As DataKEEP2RowChangeEventHandler
        
        Public Event DataKEEP2RowDeleting As DataKEEP2RowChangeEventHandler
        
        Public Event DataKEEP2RowDeleted As DataKEEP2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataKEEP2Row(ByVal row As DataKEEP2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataKEEP2Row(ByVal S_MODE As String, ByVal S_NUM As String, ByVal S_PRICE As String) As DataKEEP2Row
            Dim rowDataKEEP2Row As DataKEEP2Row = CType(Me.NewRow,DataKEEP2Row)
            Dim columnValuesArray() As Object = New Object() {S_MODE, S_NUM, S_PRICE}
            rowDataKEEP2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataKEEP2Row)
            Return rowDataKEEP2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataKEEP2DataTable = CType(MyBase.Clone,DataKEEP2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataKEEP2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnS_MODE = MyBase.Columns("S_MODE")
            Me.columnS_NUM = MyBase.Columns("S_NUM")
            Me.columnS_PRICE = MyBase.Columns("S_PRICE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnS_MODE = New Global.System.Data.DataColumn("S_MODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_MODE)
            Me.columnS_NUM = New Global.System.Data.DataColumn("S_NUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_NUM)
            Me.columnS_PRICE = New Global.System.Data.DataColumn("S_PRICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_PRICE)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataKEEP2Row() As DataKEEP2Row
            Return CType(Me.NewRow,DataKEEP2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataKEEP2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataKEEP2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataKEEP2RowChanged(Me, New DataKEEP2RowChangeEvent(CType(e.Row,DataKEEP2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataKEEP2RowChanging(Me, New DataKEEP2RowChangeEvent(CType(e.Row,DataKEEP2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataKEEP2RowDeleted(Me, New DataKEEP2RowChangeEvent(CType(e.Row,DataKEEP2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataKEEP2RowDeleting(Me, New DataKEEP2RowChangeEvent(CType(e.Row,DataKEEP2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataKEEP2Row(ByVal row As DataKEEP2Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataLocal = New DataLocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DataKEEP2DataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Data_SEND_ALL_2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columntext As Global.System.Data.DataColumn
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnบน2 As Global.System.Data.DataColumn
        
        Private columnบน2_ราคา As Global.System.Data.DataColumn
        
        Private columnบน3 As Global.System.Data.DataColumn
        
        Private columnบน3_ราคา As Global.System.Data.DataColumn
        
        Private columnล่าง2 As Global.System.Data.DataColumn
        
        Private columnล่าง2_ราคา As Global.System.Data.DataColumn
        
        Private columnล่าง3 As Global.System.Data.DataColumn
        
        Private columnล่าง3_ราคา As Global.System.Data.DataColumn
        
        Private columnโต๊ด2 As Global.System.Data.DataColumn
        
        Private columnโต๊ด2_ราคา As Global.System.Data.DataColumn
        
        Private columnโต๊ด3 As Global.System.Data.DataColumn
        
        Private columnโต๊ด3_ราคา As Global.System.Data.DataColumn
        
        Private columnวิ่งบน As Global.System.Data.DataColumn
        
        Private columnวิ่งบน_ราคา As Global.System.Data.DataColumn
        
        Private columnวิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnวิ่งล่าง_ราคา As Global.System.Data.DataColumn
        
        Private columnรวมบน2 As Global.System.Data.DataColumn
        
        Private columnรวมบน3 As Global.System.Data.DataColumn
        
        Private columnรวมล่าง2 As Global.System.Data.DataColumn
        
        Private columnรวมล่าง3 As Global.System.Data.DataColumn
        
        Private columnรวมโต๊ด2 As Global.System.Data.DataColumn
        
        Private columnรวมโต๊ด3 As Global.System.Data.DataColumn
        
        Private columnรวมวิ่งบน As Global.System.Data.DataColumn
        
        Private columnรวมวิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnรหัส As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnที่อยู่ As Global.System.Data.DataColumn
        
        Private columnโทร As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเวลา As Global.System.Data.DataColumn
        
        Private columnรวมตรง As Global.System.Data.DataColumn
        
        Private columnรวมวิ่ง As Global.System.Data.DataColumn
        
        Private columnp2บน As Global.System.Data.DataColumn
        
        Private columnp2ล่าง As Global.System.Data.DataColumn
        
        Private columnp3บน As Global.System.Data.DataColumn
        
        Private columnp3ล่าง As Global.System.Data.DataColumn
        
        Private columnp2โต๊ด As Global.System.Data.DataColumn
        
        Private columnp3โต๊ด As Global.System.Data.DataColumn
        
        Private columnpวิ่งบน As Global.System.Data.DataColumn
        
        Private columnpวิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnเหลือ_2บน As Global.System.Data.DataColumn
        
        Private columnเหลือ_2ล่าง As Global.System.Data.DataColumn
        
        Private columnเหลือ_3บน As Global.System.Data.DataColumn
        
        Private columnเหลือ_3ล่าง As Global.System.Data.DataColumn
        
        Private columnเหลือ_2โต๊ด As Global.System.Data.DataColumn
        
        Private columnเหลือ_3โต๊ด As Global.System.Data.DataColumn
        
        Private columnเหลือ_วิ่งบน As Global.System.Data.DataColumn
        
        Private columnเหลือ_วิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnยอดรวมหักp As Global.System.Data.DataColumn
        
        Private columnยอดรวมวิ่งหักp As Global.System.Data.DataColumn
        
        Private columnยอดรวมหักทั้งหมด As Global.System.Data.DataColumn
        
        Private columnคงเหลือตรง As Global.System.Data.DataColumn
        
        Private columnคงเหลือวิ่ง As Global.System.Data.DataColumn
        
        Private columnรวมคงเหลือ As Global.System.Data.DataColumn
        
        Private columnรวมเปอร์ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Data_SEND_ALL_2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Event Data_SEND_ALL_2RowChanging As Data_SEND_ALL_2RowChangeEventHandler
        
        Public Event Data_SEND_ALL_2RowChanged As Data_SEND_ALL_2RowChangeEventHandler
        
        Public Event Data_SEND_ALL_2RowDeleting As Data_SEND_ALL_2RowChangeEventHandler
        
        Public Event Data_SEND_ALL_2RowDeleted As Data_SEND_ALL_2RowChangeEventHandler
        
    End Class
    
End Class
