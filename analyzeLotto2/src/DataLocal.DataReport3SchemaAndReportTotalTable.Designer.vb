Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataReport3DataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDataReport3Row(ByVal row As DataReport3Row)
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
            attribute2.FixedValue = "DataReport3DataTable"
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReportTOTALDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnงวด As Global.System.Data.DataColumn
        
        Private columnเลขออก As Global.System.Data.DataColumn
        
        Private columnลำดับ As Global.System.Data.DataColumn
        
        Private columnชื่อ As Global.System.Data.DataColumn
        
        Private columnยอดรวม As Global.System.Data.DataColumn
        
        Private columnยอดถูก As Global.System.Data.DataColumn
        
        Private columnยอดเก็บ As Global.System.Data.DataColumn
        
        Private columnลำดับ2 As Global.System.Data.DataColumn
        
        Private columnชื่อ2 As Global.System.Data.DataColumn
        
        Private columnยอดรวม2 As Global.System.Data.DataColumn
        
        Private columnยอดถูก2 As Global.System.Data.DataColumn
        
        Private columnยอดจ่าย As Global.System.Data.DataColumn
        
        Private columnรวมเก็บ As Global.System.Data.DataColumn
        
        Private columnรวมจ่าย As Global.System.Data.DataColumn
        
        Private columnสรุป As Global.System.Data.DataColumn
        
        Private columnราคา As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportTOTAL"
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
        Public ReadOnly Property งวดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnงวด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดรวมColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดรวม
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดเก็บColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดเก็บ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดรวม2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดรวม2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูก2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูก2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดจ่ายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดจ่าย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเก็บColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเก็บ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมจ่ายColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมจ่าย
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สรุปColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสรุป
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคา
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportTOTALRow
            Get
                Return CType(Me.Rows(index),ReportTOTALRow)
            End Get
        End Property
        
        Public Event ReportTOTALRowChanging As ReportTOTALRowChangeEventHandler
        
        Public Event ReportTOTALRowChanged As ReportTOTALRowChangeEventHandler
        
        Public Event ReportTOTALRowDeleting As ReportTOTALRowChangeEventHandler
        
        Public Event ReportTOTALRowDeleted As ReportTOTALRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReportTOTALRow(ByVal row As ReportTOTALRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReportTOTALRow( _
                    ByVal งวด As String,  _
                    ByVal เลขออก As String,  _
                    ByVal ลำดับ As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal ยอดรวม As String,  _
                    ByVal ยอดถูก As String,  _
                    ByVal ยอดเก็บ As String,  _
                    ByVal ลำดับ2 As String,  _
                    ByVal ชื่อ2 As String,  _
                    ByVal ยอดรวม2 As String,  _
                    ByVal ยอดถูก2 As String,  _
                    ByVal ยอดจ่าย As String,  _
                    ByVal รวมเก็บ As String,  _
                    ByVal รวมจ่าย As String,  _
                    ByVal สรุป As String,  _
                    ByVal ราคา As String) As ReportTOTALRow
            Dim rowReportTOTALRow As ReportTOTALRow = CType(Me.NewRow,ReportTOTALRow)
            Dim columnValuesArray() As Object = New Object() {งวด, เลขออก, ลำดับ, ชื่อ, ยอดรวม, ยอดถูก, ยอดเก็บ, ลำดับ2, ชื่อ2, ยอดรวม2, ยอดถูก2, ยอดจ่าย, รวมเก็บ, รวมจ่าย, สรุป, ราคา}
            rowReportTOTALRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReportTOTALRow)
            Return rowReportTOTALRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportTOTALDataTable = CType(MyBase.Clone,ReportTOTALDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportTOTALDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnงวด = MyBase.Columns("วันที่")
            Me.columnเลขออก = MyBase.Columns("เลขออก")
            Me.columnลำดับ = MyBase.Columns("ลำดับ")
            Me.columnชื่อ = MyBase.Columns("ชื่อบน")
            Me.columnยอดรวม = MyBase.Columns("Column8")
            Me.columnยอดถูก = MyBase.Columns("ถูกบน")
            Me.columnยอดเก็บ = MyBase.Columns("column9")
            Me.columnลำดับ2 = MyBase.Columns("ลำดับ_")
            Me.columnชื่อ2 = MyBase.Columns("ชื่อล่าง")
            Me.columnยอดรวม2 = MyBase.Columns("Column10")
            Me.columnยอดถูก2 = MyBase.Columns("ถูกล่าง")
            Me.columnยอดจ่าย = MyBase.Columns("column11")
            Me.columnรวมเก็บ = MyBase.Columns("column12")
            Me.columnรวมจ่าย = MyBase.Columns("column13")
            Me.columnสรุป = MyBase.Columns("column14")
            Me.columnราคา = MyBase.Columns("ราคา")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnงวด = New Global.System.Data.DataColumn("วันที่", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnงวด)
            Me.columnเลขออก = New Global.System.Data.DataColumn("เลขออก", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnเลขออก)
            Me.columnลำดับ = New Global.System.Data.DataColumn("ลำดับ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ)
            Me.columnชื่อ = New Global.System.Data.DataColumn("ชื่อบน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ)
            Me.columnยอดรวม = New Global.System.Data.DataColumn("Column8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดรวม)
            Me.columnยอดถูก = New Global.System.Data.DataColumn("ถูกบน", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก)
            Me.columnยอดเก็บ = New Global.System.Data.DataColumn("column9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดเก็บ)
            Me.columnลำดับ2 = New Global.System.Data.DataColumn("ลำดับ_", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnลำดับ2)
            Me.columnชื่อ2 = New Global.System.Data.DataColumn("ชื่อล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnชื่อ2)
            Me.columnยอดรวม2 = New Global.System.Data.DataColumn("Column10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดรวม2)
            Me.columnยอดถูก2 = New Global.System.Data.DataColumn("ถูกล่าง", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดถูก2)
            Me.columnยอดจ่าย = New Global.System.Data.DataColumn("column11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnยอดจ่าย)
            Me.columnรวมเก็บ = New Global.System.Data.DataColumn("column12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมเก็บ)
            Me.columnรวมจ่าย = New Global.System.Data.DataColumn("column13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnรวมจ่าย)
            Me.columnสรุป = New Global.System.Data.DataColumn("column14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnสรุป)
            Me.columnราคา = New Global.System.Data.DataColumn("ราคา", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnราคา)
            Me.columnงวด.Caption = "Column1"
            Me.columnเลขออก.Caption = "Column1"
            Me.columnลำดับ.Caption = "Column1"
            Me.columnชื่อ.Caption = "Column1"
            Me.columnยอดรวม.Caption = "Column1"
            Me.columnยอดถูก.Caption = "Column1"
            Me.columnยอดเก็บ.Caption = "Column1"
            Me.columnลำดับ2.Caption = "Column1"
            Me.columnชื่อ2.Caption = "Column1"
            Me.columnยอดรวม2.Caption = "Column1"
            Me.columnยอดถูก2.Caption = "Column1"
            Me.columnยอดจ่าย.Caption = "Column1"
            Me.columnรวมเก็บ.Caption = "Column1"
            Me.columnรวมจ่าย.Caption = "Column1"
            Me.columnสรุป.Caption = "Column1"
            Me.columnราคา.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReportTOTALRow() As ReportTOTALRow
            Return CType(Me.NewRow,ReportTOTALRow)
        End Function
        
    End Class
    
End Class
