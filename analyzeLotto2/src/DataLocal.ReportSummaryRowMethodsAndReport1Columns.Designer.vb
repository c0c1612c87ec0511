Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportสรุปDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportสรุปRow() As ReportสรุปRow
            Return CType(Me.NewRow,ReportสรุปRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportสรุปRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportสรุปRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReportสรุปRowChanged(Me, New ReportสรุปRowChangeEvent(CType(e.Row,ReportสรุปRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReportสรุปRowChanging(Me, New ReportสรุปRowChangeEvent(CType(e.Row,ReportสรุปRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReportสรุปRowDeleted(Me, New ReportสรุปRowChangeEvent(CType(e.Row,ReportสรุปRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReportสรุปRowDeleting(Me, New ReportสรุปRowChangeEvent(CType(e.Row,ReportสรุปRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReportสรุปRow(ByVal row As ReportสรุปRow)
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
            attribute2.FixedValue = "ReportสรุปDataTable"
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
        
        Private Sub ReportสรุปDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.ยอดถูก_3ล่างColumn.ColumnName) Then
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Report_1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnหน้าใหม่ As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnบ้าน As Global.System.Data.DataColumn
        
        Private columnรหัสที่ As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเลขหวยออก As Global.System.Data.DataColumn
        
        Private columnลำดับที่ As Global.System.Data.DataColumn
        
        Private columnตรง As Global.System.Data.DataColumn
        
        Private columnวิ่ง As Global.System.Data.DataColumn
        
        Private columnสองตัวบน As Global.System.Data.DataColumn
        
        Private columnสามตัวบน As Global.System.Data.DataColumn
        
        Private columnสองตัวล่าง As Global.System.Data.DataColumn
        
        Private columnสามตัวล่าง As Global.System.Data.DataColumn
        
        Private columnโต๊ด As Global.System.Data.DataColumn
        
        Private columnวิ่งบน As Global.System.Data.DataColumn
        
        Private columnวิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnสองโต๊ด As Global.System.Data.DataColumn
        
        Private columnรวมตรง As Global.System.Data.DataColumn
        
        Private columnรวมวิ่ง As Global.System.Data.DataColumn
        
        Private columnรวม2ตัวบน As Global.System.Data.DataColumn
        
        Private columnรวม3ตัวบน As Global.System.Data.DataColumn
        
        Private columnรวม2ตัวล่าง As Global.System.Data.DataColumn
        
        Private columnรวม3ตัวล่าง As Global.System.Data.DataColumn
        
        Private columnรวมโต๊ด As Global.System.Data.DataColumn
        
        Private columnรวมวิ่งบน As Global.System.Data.DataColumn
        
        Private columnรวมวิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnรวมสองโต๊ด As Global.System.Data.DataColumn
        
        Private columnจ่ายตรง As Global.System.Data.DataColumn
        
        Private columnจ่ายวิ่ง As Global.System.Data.DataColumn
        
        Private columnจ่าย2ตัวบน As Global.System.Data.DataColumn
        
        Private columnจ่าย3ตัวบน As Global.System.Data.DataColumn
        
        Private columnจ่าย2ตัวล่าง As Global.System.Data.DataColumn
        
        Private columnจ่าย3ตัวล่าง As Global.System.Data.DataColumn
        
        Private columnจ่ายโต๊ด As Global.System.Data.DataColumn
        
        Private columnจ่ายวิ่งบน As Global.System.Data.DataColumn
        
        Private columnจ่ายวิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnจ่ายสองโต๊ด As Global.System.Data.DataColumn
        
        Private columnจ่ายตรง1 As Global.System.Data.DataColumn
        
        Private columnจ่ายวิ่ง1 As Global.System.Data.DataColumn
        
        Private columnจ่าย2ตัวบน1 As Global.System.Data.DataColumn
        
        Private columnจ่าย3ตัวบน1 As Global.System.Data.DataColumn
        
        Private columnจ่าย2ตัวล่าง1 As Global.System.Data.DataColumn
        
        Private columnจ่าย3ตัวล่าง1 As Global.System.Data.DataColumn
        
        Private columnจ่ายโต๊ด1 As Global.System.Data.DataColumn
        
        Private columnจ่ายวิ่งบน1 As Global.System.Data.DataColumn
        
        Private columnจ่ายวิ่งล่าง1 As Global.System.Data.DataColumn
        
        Private columnจ่ายสองโต๊ด1 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ As Global.System.Data.DataColumn
        
        Private columnยอดถูก As Global.System.Data.DataColumn
        
        Private columnเก็บจ่ายชื่อ As Global.System.Data.DataColumn
        
        Private columnเก็บจ่ายราคา As Global.System.Data.DataColumn
        
        Private columnจ่าายก่อน As Global.System.Data.DataColumn
        
        Private columnจ่ายพิเศษ As Global.System.Data.DataColumn
        
        Private columnยอดตก As Global.System.Data.DataColumn
        
        Private columnค้างเก่า As Global.System.Data.DataColumn
        
        Private columnรวมยอด As Global.System.Data.DataColumn
        
        Private columnชำระ As Global.System.Data.DataColumn
        
        Private columnผู้รับเงิน As Global.System.Data.DataColumn
        
        Private columnสูญเสีย As Global.System.Data.DataColumn
        
        Private columnคงเหลือ As Global.System.Data.DataColumn
        
        Private columnหมายเหตุ As Global.System.Data.DataColumn
        
        Private columnรวมแผ่น As Global.System.Data.DataColumn
        
        Private columnรวมถูกบรรทัด As Global.System.Data.DataColumn
        
        Private columnรวมเงิน11 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน12 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน13 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน14 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน15 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน16 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน17 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน18 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน21 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน22 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน23 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน24 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน25 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน26 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน27 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน28 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน31 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน32 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน33 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน34 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน35 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน36 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน37 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน38 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ1 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ2 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ3 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ4 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ5 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ6 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ7 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ8 As Global.System.Data.DataColumn
        
        Private columnอื่นๆซื้อ As Global.System.Data.DataColumn
        
        Private columnอืนๆถูก As Global.System.Data.DataColumn
        
        Private columnซื้อรวม9 As Global.System.Data.DataColumn
        
        Private columnซื้อper9 As Global.System.Data.DataColumn
        
        Private columnเหลือ9 As Global.System.Data.DataColumn
        
        Private columnถูกรวม9 As Global.System.Data.DataColumn
        
        Private columnถูกper9 As Global.System.Data.DataColumn
        
        Private columnถูกเหลือ9 As Global.System.Data.DataColumn
        
        Private columnข้อความ9 As Global.System.Data.DataColumn
        
        Private columnold_ตรง As Global.System.Data.DataColumn
        
        Private columnold_วิ่ง As Global.System.Data.DataColumn
        
        Private columnold_รวมตรง As Global.System.Data.DataColumn
        
        Private columnold_รวมวิ่ง As Global.System.Data.DataColumn
        
        Private columnold_per_ตรง As Global.System.Data.DataColumn
        
        Private columnold_per_วิ่ง As Global.System.Data.DataColumn
        
        Private columnold_เหลือ_ตรง As Global.System.Data.DataColumn
        
        Private columnold_เหลือ_วิ่ง As Global.System.Data.DataColumn
        
        Private columnold_ยอดเงินตรง_per As Global.System.Data.DataColumn
        
        Private columnold_ยอดเงินวิ่ง_per As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ10 As Global.System.Data.DataColumn
        
        Private columnยอดซื้อ11 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน1_10 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน1_11 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน2_10 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน2_11 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน3_10 As Global.System.Data.DataColumn
        
        Private columnรวมเงิน3_11 As Global.System.Data.DataColumn
        
        Private columnถูก4 As Global.System.Data.DataColumn
        
        Private columnถูก5 As Global.System.Data.DataColumn
        
        Private columnรวมถูก4 As Global.System.Data.DataColumn
        
        Private columnรวมถูก5 As Global.System.Data.DataColumn
        
        Private columnจ่ายper4 As Global.System.Data.DataColumn
        
        Private columnจ่ายper5 As Global.System.Data.DataColumn
        
        Private columnจ่ายเหลือ4 As Global.System.Data.DataColumn
        
        Private columnจ่ายเหลือ5 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Report_1"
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
        Public ReadOnly Property หน้าใหม่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnหน้าใหม่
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
        Public ReadOnly Property รหัสที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัสที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขหวยออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขหวยออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สองตัวบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสองตัวบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สามตัวบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสามตัวบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สองตัวล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสองตัวล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สามตัวล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสามตัวล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวิ่งบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวิ่งล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สองโต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสองโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมวิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม2ตัวบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม2ตัวบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม3ตัวบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม3ตัวบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม2ตัวล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม2ตัวล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม3ตัวล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม3ตัวล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมโต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมวิ่งบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมวิ่งล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมสองโต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมสองโต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่ายวิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่ายวิ่ง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย2ตัวบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย2ตัวบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย3ตัวบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย3ตัวบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย2ตัวล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย2ตัวล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property จ่าย3ตัวล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจ่าย3ตัวล่าง
            End Get
        End Property
        
    End Class
    
End Class
