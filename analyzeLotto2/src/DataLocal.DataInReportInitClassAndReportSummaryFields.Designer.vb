Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataInReportDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
            Me.columnCUST = New Global.System.Data.DataColumn("CUST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCUST)
            Me.columnCOM = New Global.System.Data.DataColumn("COM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOM)
            Me.columnPAGE = New Global.System.Data.DataColumn("PAGE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAGE)
            Me.columnN1.Caption = "1"
            Me.columnPrice1.Caption = "1"
            Me.columnMode.Caption = "1"
            Me.columnPrice2.Caption = "1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDataInReportRow() As DataInReportRow
            Return CType(Me.NewRow,DataInReportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DataInReportRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DataInReportRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DataInReportRowChangedEvent) Is Nothing) Then
                RaiseEvent DataInReportRowChanged(Me, New DataInReportRowChangeEvent(CType(e.Row,DataInReportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DataInReportRowChangingEvent) Is Nothing) Then
                RaiseEvent DataInReportRowChanging(Me, New DataInReportRowChangeEvent(CType(e.Row,DataInReportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DataInReportRowDeletedEvent) Is Nothing) Then
                RaiseEvent DataInReportRowDeleted(Me, New DataInReportRowChangeEvent(CType(e.Row,DataInReportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DataInReportRowDeletingEvent) Is Nothing) Then
                RaiseEvent DataInReportRowDeleting(Me, New DataInReportRowChangeEvent(CType(e.Row,DataInReportRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataInReportRow(ByVal row As DataInReportRow)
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
            attribute2.FixedValue = "DataInReportDataTable"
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
    Partial Public Class ReportสรุปDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnสำเนา As Global.System.Data.DataColumn
        
        Private columnเลขที่ As Global.System.Data.DataColumn
        
        Private columnวันที่ As Global.System.Data.DataColumn
        
        Private columnเดือน As Global.System.Data.DataColumn
        
        Private columnปี As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnบ้าน As Global.System.Data.DataColumn
        
        Private columnจำนวนใบ As Global.System.Data.DataColumn
        
        Private columnยอดตรง As Global.System.Data.DataColumn
        
        Private columnยอดตรงหักpercent As Global.System.Data.DataColumn
        
        Private columnยอดตรงเหลือ As Global.System.Data.DataColumn
        
        Private columnยอดลอย As Global.System.Data.DataColumn
        
        Private columnยอดลอยหักpercent As Global.System.Data.DataColumn
        
        Private columnยอดลอยคงเหลือ As Global.System.Data.DataColumn
        
        Private _columnรวมตรง_ลอย As Global.System.Data.DataColumn
        
        Private columnค้างชำระ As Global.System.Data.DataColumn
        
        Private columnรวม As Global.System.Data.DataColumn
        
        Private columnชำระไว้ As Global.System.Data.DataColumn
        
        Private columnเหลือเก็บ As Global.System.Data.DataColumn
        
        Private columnชำระไว้เกิน As Global.System.Data.DataColumn
        
        Private columnยอดถูก_3ตรง As Global.System.Data.DataColumn
        
        Private columnยอดถูก_3โต๊ด As Global.System.Data.DataColumn
        
        Private columnยอดถูก_2บน As Global.System.Data.DataColumn
        
        Private columnยอดถูก_2ล่าง As Global.System.Data.DataColumn
        
        Private columnยอดถูก_วิ่งบน As Global.System.Data.DataColumn
        
        Private columnยอดถูก_วิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnยอดถูก_3ล่าง As Global.System.Data.DataColumn
        
        Private columnยอดถูก_2โต๊ด As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_3ตรง As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_3โต๊ด As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_2บน As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_2ล่าง As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_วิ่งบน As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_วิ่งล่าง As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_3ล่าง As Global.System.Data.DataColumn
        
        Private columnDataยอดถูก_2โต๊ด As Global.System.Data.DataColumn
        
        Private columnเก็บCheck As Global.System.Data.DataColumn
        
        Private columnจำนวนเงิน As Global.System.Data.DataColumn
        
        Private columnจ่ายCheck As Global.System.Data.DataColumn
        
        Private columnรวมถูก As Global.System.Data.DataColumn
        
        Private columnเก็บจ่ายSTR As Global.System.Data.DataColumn
        
        Private columnยอด1 As Global.System.Data.DataColumn
        
        Private columnยอด2 As Global.System.Data.DataColumn
        
        Private columnยอด3 As Global.System.Data.DataColumn
        
        Private columnยอด4 As Global.System.Data.DataColumn
        
        Private columnยอด5 As Global.System.Data.DataColumn
        
        Private columnยอด6 As Global.System.Data.DataColumn
        
        Private columnยอด7 As Global.System.Data.DataColumn
        
        Private columnยอด8 As Global.System.Data.DataColumn
        
        Private columnเปอ1 As Global.System.Data.DataColumn
        
        Private columnเปอ2 As Global.System.Data.DataColumn
        
        Private columnเปอ3 As Global.System.Data.DataColumn
        
        Private columnเปอ4 As Global.System.Data.DataColumn
        
        Private columnเปอ5 As Global.System.Data.DataColumn
        
        Private columnเปอ6 As Global.System.Data.DataColumn
        
        Private columnเปอ7 As Global.System.Data.DataColumn
        
        Private columnเปอ8 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม1 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม2 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม3 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม4 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม5 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม6 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม7 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม8 As Global.System.Data.DataColumn
        
        Private columnยอด9 As Global.System.Data.DataColumn
        
        Private columnเปอ9 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม9 As Global.System.Data.DataColumn
        
        Private columnถูกอื่นๆ As Global.System.Data.DataColumn
        
        Private columnยอดถูกอื่นๆ As Global.System.Data.DataColumn
        
        Private columnข้อความอื่นๆ As Global.System.Data.DataColumn
        
        Private columnold_ตรง As Global.System.Data.DataColumn
        
        Private columnold_ตรงP As Global.System.Data.DataColumn
        
        Private columnold_ตรงT As Global.System.Data.DataColumn
        
        Private columnold_วิ่ง As Global.System.Data.DataColumn
        
        Private columnold_วิ่งP As Global.System.Data.DataColumn
        
        Private columnold_วิ่งT As Global.System.Data.DataColumn
        
        Private columnหวยออก As Global.System.Data.DataColumn
        
        Private columnยอด10 As Global.System.Data.DataColumn
        
        Private columnยอด11 As Global.System.Data.DataColumn
        
        Private columnเปอ10 As Global.System.Data.DataColumn
        
        Private columnเปอ11 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม10 As Global.System.Data.DataColumn
        
        Private columnเก็บเต็ม11 As Global.System.Data.DataColumn
        
        Private columnราคายอดถูก_4โต๊ด As Global.System.Data.DataColumn
        
        Private columnราคายอดถูก_5โต๊ด As Global.System.Data.DataColumn
        
        Private columnยอดถูก_4โต๊ด As Global.System.Data.DataColumn
        
        Private columnยอดถูก_5โต๊ด As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Reportสรุป"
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
        Public ReadOnly Property สำเนาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสำเนา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เดือนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเดือน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ปีColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnปี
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
        Public ReadOnly Property จำนวนใบColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnจำนวนใบ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดตรงหักpercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดตรงหักpercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดตรงเหลือColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดตรงเหลือ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดลอยColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดลอย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดลอยหักpercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดลอยหักpercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดลอยคงเหลือColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดลอยคงเหลือ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _รวมตรง_ลอยColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnรวมตรง_ลอย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ค้างชำระColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnค้างชำระ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชำระไว้Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnชำระไว้
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือเก็บColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือเก็บ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชำระไว้เกินColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชำระไว้เกิน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_3ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_3ตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_3โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_3โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_2บนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_2บน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_2ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_2ล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_วิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_วิ่งบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_วิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_วิ่งล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_3ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_3ล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก_2โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก_2โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_3ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_3ตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_3โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_3โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_2บนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_2บน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Dataยอดถูก_2ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataยอดถูก_2ล่าง
            End Get
        End Property
        
        Public Event ReportสรุปRowChanging As ReportสรุปRowChangeEventHandler
        
        Public Event ReportสรุปRowChanged As ReportสรุปRowChangeEventHandler
        
        Public Event ReportสรุปRowDeleting As ReportสรุปRowChangeEventHandler
        
        Public Event ReportสรุปRowDeleted As ReportสรุปRowChangeEventHandler
        
    End Class
    
End Class
