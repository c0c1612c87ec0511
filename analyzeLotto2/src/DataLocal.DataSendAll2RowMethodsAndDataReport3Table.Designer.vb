Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALL_2DataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewData_SEND_ALL_2Row() As Data_SEND_ALL_2Row
            Return CType(Me.NewRow,Data_SEND_ALL_2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Data_SEND_ALL_2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Data_SEND_ALL_2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Data_SEND_ALL_2RowChanged(Me, New Data_SEND_ALL_2RowChangeEvent(CType(e.Row,Data_SEND_ALL_2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Data_SEND_ALL_2RowChanging(Me, New Data_SEND_ALL_2RowChangeEvent(CType(e.Row,Data_SEND_ALL_2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Data_SEND_ALL_2RowDeleted(Me, New Data_SEND_ALL_2RowChangeEvent(CType(e.Row,Data_SEND_ALL_2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Data_SEND_ALL_2RowDeleting(Me, New Data_SEND_ALL_2RowChangeEvent(CType(e.Row,Data_SEND_ALL_2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveData_SEND_ALL_2Row(ByVal row As Data_SEND_ALL_2Row)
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
            attribute2.FixedValue = "Data_SEND_ALL_2DataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataReport3DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnหัวข้อ As Global.System.Data.DataColumn
        
        Private columnเลข As Global.System.Data.DataColumn
        
        Private columnบน As Global.System.Data.DataColumn
        
        Private columnโต๊ด As Global.System.Data.DataColumn
        
        Private columnล่าง As Global.System.Data.DataColumn
        
        Private columnรวมบน As Global.System.Data.DataColumn
        
        Private columnรวมโต๊ด As Global.System.Data.DataColumn
        
        Private columnรวมล่าง As Global.System.Data.DataColumn
        
        Private columnรวมทั้งหมด As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataReport3"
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
        Public ReadOnly Property หัวข้อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหัวข้อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลข
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมโต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมทั้งหมด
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataReport3Row
            Get
                Return CType(Me.Rows(index),DataReport3Row)
            End Get
        End Property
        
        Public Event DataReport3RowChanging As DataReport3RowChangeEventHandler
        
        Public Event DataReport3RowChanged As DataReport3RowChangeEventHandler
        
        Public Event DataReport3RowDeleting As DataReport3RowChangeEventHandler
        
        Public Event DataReport3RowDeleted As DataReport3RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDataReport3Row(ByVal row As DataReport3Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDataReport3Row(ByVal หัวข้อ As String, ByVal เลข As String, ByVal บน As String, ByVal โต๊ด As String, ByVal ล่าง As String, ByVal รวมบน As String, ByVal รวมโต๊ด As String, ByVal รวมล่าง As String, ByVal รวมทั้งหมด As String) As DataReport3Row
            Dim rowDataReport3Row As DataReport3Row = CType(Me.NewRow,DataReport3Row)
            Dim columnValuesArray() As Object = New Object() {หัวข้อ, เลข, บน, โต๊ด, ล่าง, รวมบน, รวมโต๊ด, รวมล่าง, รวมทั้งหมด}
            rowDataReport3Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataReport3Row)
            Return rowDataReport3Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataReport3DataTable = CType(MyBase.Clone,DataReport3DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataReport3DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnหัวข้อ = MyBase.Columns("หัวข้อ")
            Me.columnเลข = MyBase.Columns("เลข")
            Me.columnบน = MyBase.Columns("บน")
            Me.columnโต๊ด = MyBase.Columns("โต๊ด")
            Me.columnล่าง = MyBase.Columns("ล่าง")
            Me.columnรวมบน = MyBase.Columns("รวมบน")
            Me.columnรวมโต๊ด = MyBase.Columns("รวมโต๊ด")
            Me.columnรวมล่าง = MyBase.Columns("รวมล่าง")
            Me.columnรวมทั้งหมด = MyBase.Columns("รวมทั้งหมด")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnหัวข้อ = New Global.System.Data.DataColumn("หัวข้อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหัวข้อ)
            Me.columnเลข = New Global.System.Data.DataColumn("เลข", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลข)
            Me.columnบน = New Global.System.Data.DataColumn("บน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnบน)
            Me.columnโต๊ด = New Global.System.Data.DataColumn("โต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnโต๊ด)
            Me.columnล่าง = New Global.System.Data.DataColumn("ล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnล่าง)
            Me.columnรวมบน = New Global.System.Data.DataColumn("รวมบน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมบน)
            Me.columnรวมโต๊ด = New Global.System.Data.DataColumn("รวมโต๊ด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมโต๊ด)
            Me.columnรวมล่าง = New Global.System.Data.DataColumn("รวมล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมล่าง)
            Me.columnรวมทั้งหมด = New Global.System.Data.DataColumn("รวมทั้งหมด", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมทั้งหมด)
            Me.columnหัวข้อ.Caption = "หัวข้อ"
            Me.columnเลข.Caption = "หัวข้อ"
            Me.columnบน.Caption = "หัวข้อ"
            Me.columnโต๊ด.Caption = "หัวข้อ"
            Me.columnล่าง.Caption = "หัวข้อ"
            Me.columnรวมบน.Caption = "หัวข้อ"
            Me.columnรวมโต๊ด.Caption = "หัวข้อ"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataReport3Row() As DataReport3Row
            Return CType(Me.NewRow,DataReport3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataReport3Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataReport3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DataReport3RowChanged(Me, New DataReport3RowChangeEvent(CType(e.Row,DataReport3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DataReport3RowChanging(Me, New DataReport3RowChangeEvent(CType(e.Row,DataReport3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DataReport3RowDeleted(Me, New DataReport3RowChangeEvent(CType(e.Row,DataReport3Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DataReport3RowDeleting(Me, New DataReport3RowChangeEvent(CType(e.Row,DataReport3Row), e.Action))
        End Sub
        
    End Class
    
End Class
