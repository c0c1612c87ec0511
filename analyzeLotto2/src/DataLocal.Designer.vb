Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataLocal"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Private tablelocal As localDataTable
    
    Private tableReportF6 As ReportF6DataTable
    
    Private tableReportF61 As ReportF61DataTable
    
    Private tableDATA_SEND As DATA_SENDDataTable
    
    Private tableData_SEND_ALL As Data_SEND_ALLDataTable
    
    Private tableDataInDB As DataInDBDataTable
    
    Private tableDataInReport As DataInReportDataTable
    
    Private tableReportสรุป As ReportสรุปDataTable
    
    Private tableReport_1 As Report_1DataTable
    
    Private tableReportWInWin As ReportWInWinDataTable
    
    Private tableReportSlip1 As ReportSlip1DataTable
    
    Private tableDataKEEP2 As DataKEEP2DataTable
    
    Private tableData_SEND_ALL_2 As Data_SEND_ALL_2DataTable
    
    Private tableDataReport3 As DataReport3DataTable
    
    Private tableReportTOTAL As ReportTOTALDataTable
    
    Private tableDataInDB2 As DataInDB2DataTable
    
    Private tableDataInReport2 As DataInReport2DataTable
    
    Private tableDataInDBsemi As DataInDBsemiDataTable
    
    Private tableReport_1_laos As Report_1_laosDataTable
    
    Private tableDataSortNUM As DataSortNUMDataTable
    
    Private tableDataFindReport As DataFindReportDataTable
    
    Private tableDataInDB_SEMI_NEWW As DataInDB_SEMI_NEWWDataTable
    
    Private tableReportSlipLaos As ReportSlipLaosDataTable
    
    Private tableDataInReportEach As DataInReportEachDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("local")) Is Nothing) Then
                MyBase.Tables.Add(New localDataTable(ds.Tables("local")))
            End If
            If (Not (ds.Tables("ReportF6")) Is Nothing) Then
                MyBase.Tables.Add(New ReportF6DataTable(ds.Tables("ReportF6")))
            End If
            If (Not (ds.Tables("ReportF61")) Is Nothing) Then
                MyBase.Tables.Add(New ReportF61DataTable(ds.Tables("ReportF61")))
            End If
            If (Not (ds.Tables("DATA_SEND")) Is Nothing) Then
                MyBase.Tables.Add(New DATA_SENDDataTable(ds.Tables("DATA_SEND")))
            End If
            If (Not (ds.Tables("Data_SEND_ALL")) Is Nothing) Then
                MyBase.Tables.Add(New Data_SEND_ALLDataTable(ds.Tables("Data_SEND_ALL")))
            End If
            If (Not (ds.Tables("DataInDB")) Is Nothing) Then
                MyBase.Tables.Add(New DataInDBDataTable(ds.Tables("DataInDB")))
            End If
            If (Not (ds.Tables("DataInReport")) Is Nothing) Then
                MyBase.Tables.Add(New DataInReportDataTable(ds.Tables("DataInReport")))
            End If
            If (Not (ds.Tables("Reportสรุป")) Is Nothing) Then
                MyBase.Tables.Add(New ReportสรุปDataTable(ds.Tables("Reportสรุป")))
            End If
            If (Not (ds.Tables("Report_1")) Is Nothing) Then
                MyBase.Tables.Add(New Report_1DataTable(ds.Tables("Report_1")))
            End If
            If (Not (ds.Tables("ReportWInWin")) Is Nothing) Then
                MyBase.Tables.Add(New ReportWInWinDataTable(ds.Tables("ReportWInWin")))
            End If
            If (Not (ds.Tables("ReportSlip1")) Is Nothing) Then
                MyBase.Tables.Add(New ReportSlip1DataTable(ds.Tables("ReportSlip1")))
            End If
            If (Not (ds.Tables("DataKEEP2")) Is Nothing) Then
                MyBase.Tables.Add(New DataKEEP2DataTable(ds.Tables("DataKEEP2")))
            End If
            If (Not (ds.Tables("Data_SEND_ALL_2")) Is Nothing) Then
                MyBase.Tables.Add(New Data_SEND_ALL_2DataTable(ds.Tables("Data_SEND_ALL_2")))
            End If
            If (Not (ds.Tables("DataReport3")) Is Nothing) Then
                MyBase.Tables.Add(New DataReport3DataTable(ds.Tables("DataReport3")))
            End If
            If (Not (ds.Tables("ReportTOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New ReportTOTALDataTable(ds.Tables("ReportTOTAL")))
            End If
            If (Not (ds.Tables("DataInDB2")) Is Nothing) Then
                MyBase.Tables.Add(New DataInDB2DataTable(ds.Tables("DataInDB2")))
            End If
            If (Not (ds.Tables("DataInReport2")) Is Nothing) Then
                MyBase.Tables.Add(New DataInReport2DataTable(ds.Tables("DataInReport2")))
            End If
            If (Not (ds.Tables("DataInDBsemi")) Is Nothing) Then
                MyBase.Tables.Add(New DataInDBsemiDataTable(ds.Tables("DataInDBsemi")))
            End If
            If (Not (ds.Tables("Report_1_laos")) Is Nothing) Then
                MyBase.Tables.Add(New Report_1_laosDataTable(ds.Tables("Report_1_laos")))
            End If
            If (Not (ds.Tables("DataSortNUM")) Is Nothing) Then
                MyBase.Tables.Add(New DataSortNUMDataTable(ds.Tables("DataSortNUM")))
            End If
            If (Not (ds.Tables("DataFindReport")) Is Nothing) Then
                MyBase.Tables.Add(New DataFindReportDataTable(ds.Tables("DataFindReport")))
            End If
            If (Not (ds.Tables("DataInDB_SEMI_NEWW")) Is Nothing) Then
                MyBase.Tables.Add(New DataInDB_SEMI_NEWWDataTable(ds.Tables("DataInDB_SEMI_NEWW")))
            End If
            If (Not (ds.Tables("ReportSlipLaos")) Is Nothing) Then
                MyBase.Tables.Add(New ReportSlipLaosDataTable(ds.Tables("ReportSlipLaos")))
            End If
            If (Not (ds.Tables("DataInReportEach")) Is Nothing) Then
                MyBase.Tables.Add(New DataInReportEachDataTable(ds.Tables("DataInReportEach")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property local() As localDataTable
        Get
            Return Me.tablelocal
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportF6() As ReportF6DataTable
        Get
            Return Me.tableReportF6
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportF61() As ReportF61DataTable
        Get
            Return Me.tableReportF61
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DATA_SEND() As DATA_SENDDataTable
        Get
            Return Me.tableDATA_SEND
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Data_SEND_ALL() As Data_SEND_ALLDataTable
        Get
            Return Me.tableData_SEND_ALL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataInDB() As DataInDBDataTable
        Get
            Return Me.tableDataInDB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataInReport() As DataInReportDataTable
        Get
            Return Me.tableDataInReport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reportสรุป() As ReportสรุปDataTable
        Get
            Return Me.tableReportสรุป
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Report_1() As Report_1DataTable
        Get
            Return Me.tableReport_1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportWInWin() As ReportWInWinDataTable
        Get
            Return Me.tableReportWInWin
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportSlip1() As ReportSlip1DataTable
        Get
            Return Me.tableReportSlip1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataKEEP2() As DataKEEP2DataTable
        Get
            Return Me.tableDataKEEP2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Data_SEND_ALL_2() As Data_SEND_ALL_2DataTable
        Get
            Return Me.tableData_SEND_ALL_2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataReport3() As DataReport3DataTable
        Get
            Return Me.tableDataReport3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportTOTAL() As ReportTOTALDataTable
        Get
            Return Me.tableReportTOTAL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataInDB2() As DataInDB2DataTable
        Get
            Return Me.tableDataInDB2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataInReport2() As DataInReport2DataTable
        Get
            Return Me.tableDataInReport2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataInDBsemi() As DataInDBsemiDataTable
        Get
            Return Me.tableDataInDBsemi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Report_1_laos() As Report_1_laosDataTable
        Get
            Return Me.tableReport_1_laos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataSortNUM() As DataSortNUMDataTable
        Get
            Return Me.tableDataSortNUM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataFindReport() As DataFindReportDataTable
        Get
            Return Me.tableDataFindReport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataInDB_SEMI_NEWW() As DataInDB_SEMI_NEWWDataTable
        Get
            Return Me.tableDataInDB_SEMI_NEWW
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReportSlipLaos() As ReportSlipLaosDataTable
        Get
            Return Me.tableReportSlipLaos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataInReportEach() As DataInReportEachDataTable
        Get
            Return Me.tableDataInReportEach
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataLocal = CType(MyBase.Clone,DataLocal)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
End Class
