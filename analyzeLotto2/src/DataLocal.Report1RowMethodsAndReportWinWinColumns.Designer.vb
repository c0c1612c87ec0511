Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReport_1Row() As Report_1Row
            Return CType(Me.NewRow,Report_1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Report_1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Report_1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Report_1RowChangedEvent) Is Nothing) Then
                RaiseEvent Report_1RowChanged(Me, New Report_1RowChangeEvent(CType(e.Row,Report_1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Report_1RowChangingEvent) Is Nothing) Then
                RaiseEvent Report_1RowChanging(Me, New Report_1RowChangeEvent(CType(e.Row,Report_1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Report_1RowDeletedEvent) Is Nothing) Then
                RaiseEvent Report_1RowDeleted(Me, New Report_1RowChangeEvent(CType(e.Row,Report_1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Report_1RowDeletingEvent) Is Nothing) Then
                RaiseEvent Report_1RowDeleting(Me, New Report_1RowChangeEvent(CType(e.Row,Report_1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReport_1Row(ByVal row As Report_1Row)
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
            attribute2.FixedValue = "Report_1DataTable"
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
    Partial Public Class ReportWInWinDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnD_2up1 As Global.System.Data.DataColumn
        
        Private columnD_3up1 As Global.System.Data.DataColumn
        
        Private columnD_2down1 As Global.System.Data.DataColumn
        
        Private columnD_3down1 As Global.System.Data.DataColumn
        
        Private columnD_3down2 As Global.System.Data.DataColumn
        
        Private columnD_3down3 As Global.System.Data.DataColumn
        
        Private columnD_3down4 As Global.System.Data.DataColumn
        
        Private columnD_2tod1 As Global.System.Data.DataColumn
        
        Private columnD_2tod2 As Global.System.Data.DataColumn
        
        Private columnD_2tod3 As Global.System.Data.DataColumn
        
        Private columnD_2tod4 As Global.System.Data.DataColumn
        
        Private columnD_2tod5 As Global.System.Data.DataColumn
        
        Private columnD_2tod6 As Global.System.Data.DataColumn
        
        Private columnD_3tod1 As Global.System.Data.DataColumn
        
        Private columnD_3tod2 As Global.System.Data.DataColumn
        
        Private columnD_3tod3 As Global.System.Data.DataColumn
        
        Private columnD_3tod4 As Global.System.Data.DataColumn
        
        Private columnD_3tod5 As Global.System.Data.DataColumn
        
        Private columnD_3tod6 As Global.System.Data.DataColumn
        
        Private columnD_runUp1 As Global.System.Data.DataColumn
        
        Private columnD_runUp2 As Global.System.Data.DataColumn
        
        Private columnD_runUp3 As Global.System.Data.DataColumn
        
        Private columnD_runDown1 As Global.System.Data.DataColumn
        
        Private columnD_runDown2 As Global.System.Data.DataColumn
        
        Private columnW1_1 As Global.System.Data.DataColumn
        
        Private columnW1_2 As Global.System.Data.DataColumn
        
        Private columnW1_3 As Global.System.Data.DataColumn
        
        Private columnW1_4 As Global.System.Data.DataColumn
        
        Private columnW1_5 As Global.System.Data.DataColumn
        
        Private columnW1_6 As Global.System.Data.DataColumn
        
        Private columnW1_7 As Global.System.Data.DataColumn
        
        Private columnW1_8 As Global.System.Data.DataColumn
        
        Private columnW2_1 As Global.System.Data.DataColumn
        
        Private columnW2_2 As Global.System.Data.DataColumn
        
        Private columnW2_3 As Global.System.Data.DataColumn
        
        Private columnW2_4 As Global.System.Data.DataColumn
        
        Private columnW2_5 As Global.System.Data.DataColumn
        
        Private columnW2_6 As Global.System.Data.DataColumn
        
        Private columnW2_7 As Global.System.Data.DataColumn
        
        Private columnW2_8 As Global.System.Data.DataColumn
        
        Private columnW3_1 As Global.System.Data.DataColumn
        
        Private columnW3_2 As Global.System.Data.DataColumn
        
        Private columnW3_3 As Global.System.Data.DataColumn
        
        Private columnW3_4 As Global.System.Data.DataColumn
        
        Private columnW3_5 As Global.System.Data.DataColumn
        
        Private columnW3_6 As Global.System.Data.DataColumn
        
        Private columnW3_7 As Global.System.Data.DataColumn
        
        Private columnW3_8 As Global.System.Data.DataColumn
        
        Private columnB1_1 As Global.System.Data.DataColumn
        
        Private columnB1_2 As Global.System.Data.DataColumn
        
        Private columnB1_3 As Global.System.Data.DataColumn
        
        Private columnB1_4 As Global.System.Data.DataColumn
        
        Private columnB1_5 As Global.System.Data.DataColumn
        
        Private columnB1_6 As Global.System.Data.DataColumn
        
        Private columnB1_7 As Global.System.Data.DataColumn
        
        Private columnB1_8 As Global.System.Data.DataColumn
        
        Private columnB2_1 As Global.System.Data.DataColumn
        
        Private columnB2_2 As Global.System.Data.DataColumn
        
        Private columnB2_3 As Global.System.Data.DataColumn
        
        Private columnB2_4 As Global.System.Data.DataColumn
        
        Private columnB2_5 As Global.System.Data.DataColumn
        
        Private columnB2_6 As Global.System.Data.DataColumn
        
        Private columnB2_7 As Global.System.Data.DataColumn
        
        Private columnB2_8 As Global.System.Data.DataColumn
        
        Private columnB3_1 As Global.System.Data.DataColumn
        
        Private columnB3_2 As Global.System.Data.DataColumn
        
        Private columnB3_3 As Global.System.Data.DataColumn
        
        Private columnB3_4 As Global.System.Data.DataColumn
        
        Private columnB3_5 As Global.System.Data.DataColumn
        
        Private columnB3_6 As Global.System.Data.DataColumn
        
        Private columnB3_7 As Global.System.Data.DataColumn
        
        Private columnB3_8 As Global.System.Data.DataColumn
        
        Private columnT1_1 As Global.System.Data.DataColumn
        
        Private columnT1_2 As Global.System.Data.DataColumn
        
        Private columnT1_3 As Global.System.Data.DataColumn
        
        Private columnT1_4 As Global.System.Data.DataColumn
        
        Private columnT1_5 As Global.System.Data.DataColumn
        
        Private columnT1_6 As Global.System.Data.DataColumn
        
        Private columnT1_7 As Global.System.Data.DataColumn
        
        Private columnT1_8 As Global.System.Data.DataColumn
        
        Private columnสรุปกำไร As Global.System.Data.DataColumn
        
        Private columnราคา As Global.System.Data.DataColumn
        
        Private columnSUM1 As Global.System.Data.DataColumn
        
        Private columnSUM2 As Global.System.Data.DataColumn
        
        Private columnยอดส่งออก As Global.System.Data.DataColumn
        
        Private columnยอดส่งออกหัก As Global.System.Data.DataColumn
        
        Private columnยอดถูก As Global.System.Data.DataColumn
        
        Private columnเหลิอเก็บจ่าย As Global.System.Data.DataColumn
        
        Private columnยอดส่งออกคงเหลือ As Global.System.Data.DataColumn
        
        Private columnรวมราคายอดเก็บ As Global.System.Data.DataColumn
        
        Private columnสรุปเก็บจ่าย As Global.System.Data.DataColumn
        
        Private columnสรุปเก็บจ่ายยอด As Global.System.Data.DataColumn
        
        Private columnหัวกระดาษ As Global.System.Data.DataColumn
        
        Private columnยอด3โต๊ดหน้า As Global.System.Data.DataColumn
        
        Private columnราคา3โต๊ดหน้า As Global.System.Data.DataColumn
        
        Private columnรวม3โต๊ดหน้า As Global.System.Data.DataColumn
        
        Private columnยอด2หน้ากลับ As Global.System.Data.DataColumn
        
        Private columnราคา2หน้ากลับ As Global.System.Data.DataColumn
        
        Private columnรวม2หน้ากลับ As Global.System.Data.DataColumn
        
        Private columnยอด2หลังกลับ As Global.System.Data.DataColumn
        
        Private columnราคา2หลังกลับ As Global.System.Data.DataColumn
        
        Private columnรวม2หลังกลับ As Global.System.Data.DataColumn
        
        Public Event ReportWInWinRowChanging As ReportWInWinRowChangeEventHandler
        
        Public Event ReportWInWinRowChanged As ReportWInWinRowChangeEventHandler
        
        Public Event ReportWInWinRowDeleting As ReportWInWinRowChangeEventHandler
        
        Public Event ReportWInWinRowDeleted As ReportWInWinRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportWInWin"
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
        Public ReadOnly Property D_2up1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2up1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3up1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3up1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_2down1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2down1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3down1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3down1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3down2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3down2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3down3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3down3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3down4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3down4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_2tod1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2tod1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_2tod2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2tod2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_2tod3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2tod3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_2tod4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2tod4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_2tod5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2tod5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_2tod6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_2tod6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3tod1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3tod1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3tod2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3tod2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3tod3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3tod3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3tod4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3tod4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3tod5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3tod5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_3tod6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_3tod6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_runUp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_runUp1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_runUp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_runUp2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_runUp3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_runUp3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_runDown1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_runDown1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property D_runDown2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnD_runDown2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W1_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW1_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W2_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW2_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property W3_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnW3_6
            End Get
        End Property
        
    End Class
    
End Class
