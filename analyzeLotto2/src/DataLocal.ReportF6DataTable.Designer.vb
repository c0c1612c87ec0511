Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportF6DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportF6"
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
        Public ReadOnly Property ลำดับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รหัสColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัส
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บ้านColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnบ้าน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จำนวนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอกซื้อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอกซื้อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอกถูกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอกถูก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หักชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหักชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หักราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหักราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property หวยออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnหวยออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดรวมperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดรวมper
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดวิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดวิ่ง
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportF6Row
            Get
                Return CType(Me.Rows(index),ReportF6Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportF6Row(ByVal row As ReportF6Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportF6Row(ByVal ลำดับ As String, ByVal รหัส As String, ByVal ชื่อ As String, ByVal บ้าน As String, ByVal จำนวน As String, ByVal ยอกซื้อ As String, ByVal ยอกถูก As String, ByVal เก็บ As String, ByVal จ่าย As String, ByVal หักชื่อ As String, ByVal หักราคา As String, ByVal วันที่ As String, ByVal หวยออก As String, ByVal ยอดรวมper As String, ByVal ยอดตรง As String, ByVal ยอดวิ่ง As String) As ReportF6Row
            Dim rowReportF6Row As ReportF6Row = CType(Me.NewRow,ReportF6Row)
            Dim columnValuesArray() As Object = New Object() {ลำดับ, รหัส, ชื่อ, บ้าน, จำนวน, ยอกซื้อ, ยอกถูก, เก็บ, จ่าย, หักชื่อ, หักราคา, วันที่, หวยออก, ยอดรวมper, ยอดตรง, ยอดวิ่ง}
            rowReportF6Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportF6Row)
            Return rowReportF6Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportF6DataTable = CType(MyBase.Clone,ReportF6DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportF6DataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnลำดับ = MyBase.Columns("ลำดับ")
            Me.columnรหัส = MyBase.Columns("รหัส")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnบ้าน = MyBase.Columns("บ้าน")
            Me.columnจำนวน = MyBase.Columns("จำนวน")
            Me.columnยอกซื้อ = MyBase.Columns("ยอกซื้อ")
            Me.columnยอกถูก = MyBase.Columns("ยอกถูก")
            Me.columnเก็บ = MyBase.Columns("เก็บ")
            Me.columnจ่าย = MyBase.Columns("จ่าย")
            Me.columnหักชื่อ = MyBase.Columns("หักชื่อ")
            Me.columnหักราคา = MyBase.Columns("หักราคา")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnหวยออก = MyBase.Columns("หวยออก")
            Me.columnยอดรวมper = MyBase.Columns("ยอดรวมper")
            Me.columnยอดตรง = MyBase.Columns("ยอดตรง")
            Me.columnยอดวิ่ง = MyBase.Columns("ยอดวิ่ง")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnลำดับ = New Global.System.Data.DataColumn("ลำดับ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnรหัส = New Global.System.Data.DataColumn("รหัส", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรหัส)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnบ้าน = New Global.System.Data.DataColumn("บ้าน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnบ้าน)
            Me.columnจำนวน = New Global.System.Data.DataColumn("จำนวน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจำนวน)
            Me.columnยอกซื้อ = New Global.System.Data.DataColumn("ยอกซื้อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอกซื้อ)
            Me.columnยอกถูก = New Global.System.Data.DataColumn("ยอกถูก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอกถูก)
            Me.columnเก็บ = New Global.System.Data.DataColumn("เก็บ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเก็บ)
            Me.columnจ่าย = New Global.System.Data.DataColumn("จ่าย", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnจ่าย)
            Me.columnหักชื่อ = New Global.System.Data.DataColumn("หักชื่อ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหักชื่อ)
            Me.columnหักราคา = New Global.System.Data.DataColumn("หักราคา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหักราคา)
            Me.columnวันที่ = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnวันที่)
            Me.columnหวยออก = New Global.System.Data.DataColumn("หวยออก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnหวยออก)
            Me.columnยอดรวมper = New Global.System.Data.DataColumn("ยอดรวมper", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดรวมper)
            Me.columnยอดตรง = New Global.System.Data.DataColumn("ยอดตรง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดตรง)
            Me.columnยอดวิ่ง = New Global.System.Data.DataColumn("ยอดวิ่ง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดวิ่ง)
            Me.columnลำดับ.Caption = "ลำดับที่"
            Me.columnรหัส.Caption = "ลำดับที่"
            Me.columnชื่อ.Caption = "ลำดับที่"
            Me.columnบ้าน.Caption = "ลำดับที่"
            Me.columnจำนวน.Caption = "ลำดับที่"
            Me.columnยอกซื้อ.Caption = "ลำดับที่"
            Me.columnยอกถูก.Caption = "ลำดับที่"
            Me.columnเก็บ.Caption = "ลำดับที่"
            Me.columnจ่าย.Caption = "ลำดับที่"
            Me.columnหักชื่อ.Caption = "ลำดับที่"
            Me.columnหักราคา.Caption = "ลำดับที่"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportF6Row() As ReportF6Row
            Return CType(Me.NewRow,ReportF6Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportF6Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportF6Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReportF6RowChangedEvent) Is Nothing) Then
                RaiseEvent ReportF6RowChanged(Me, New ReportF6RowChangeEvent(CType(e.Row,ReportF6Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReportF6RowChangingEvent) Is Nothing) Then
                RaiseEvent ReportF6RowChanging(Me, New ReportF6RowChangeEvent(CType(e.Row,ReportF6Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReportF6RowDeletedEvent) Is Nothing) Then
                RaiseEvent ReportF6RowDeleted(Me, New ReportF6RowChangeEvent(CType(e.Row,ReportF6Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReportF6RowDeletingEvent) Is Nothing) Then
                RaiseEvent ReportF6RowDeleting(Me, New ReportF6RowChangeEvent(CType(e.Row,ReportF6Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportF6Row(ByVal row As ReportF6Row)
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
            attribute2.FixedValue = "ReportF6DataTable"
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
    
End Class
