Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2426))) Is Nothing) Then
                MyBase.Tables.Add(New localDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2426))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2440))) Is Nothing) Then
                MyBase.Tables.Add(New ReportF6DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2440))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2460))) Is Nothing) Then
                MyBase.Tables.Add(New ReportF61DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2460))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2482))) Is Nothing) Then
                MyBase.Tables.Add(New DATA_SENDDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2482))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2504))) Is Nothing) Then
                MyBase.Tables.Add(New Data_SEND_ALLDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2504))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2534))) Is Nothing) Then
                MyBase.Tables.Add(New DataInDBDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2534))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2554))) Is Nothing) Then
                MyBase.Tables.Add(New DataInReportDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2554))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2582))) Is Nothing) Then
                MyBase.Tables.Add(New ReportสรุปDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2582))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2606))) Is Nothing) Then
                MyBase.Tables.Add(New Report_1DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2606))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2626))) Is Nothing) Then
                MyBase.Tables.Add(New ReportWInWinDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2626))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2654))) Is Nothing) Then
                MyBase.Tables.Add(New ReportSlip1DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2654))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2680))) Is Nothing) Then
                MyBase.Tables.Add(New DataKEEP2DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2680))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2702))) Is Nothing) Then
                MyBase.Tables.Add(New Data_SEND_ALL_2DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2702))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2736))) Is Nothing) Then
                MyBase.Tables.Add(New DataReport3DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2736))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2762))) Is Nothing) Then
                MyBase.Tables.Add(New ReportTOTALDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2762))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2788))) Is Nothing) Then
                MyBase.Tables.Add(New DataInDB2DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2788))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2810))) Is Nothing) Then
                MyBase.Tables.Add(New DataInReport2DataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2810))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2840))) Is Nothing) Then
                MyBase.Tables.Add(New DataInDBsemiDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2840))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2868))) Is Nothing) Then
                MyBase.Tables.Add(New Report_1_laosDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2868))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2898))) Is Nothing) Then
                MyBase.Tables.Add(New DataSortNUMDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2898))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2924))) Is Nothing) Then
                MyBase.Tables.Add(New DataFindReportDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2924))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2956))) Is Nothing) Then
                MyBase.Tables.Add(New DataInDB_SEMI_NEWWDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2956))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(2996))) Is Nothing) Then
                MyBase.Tables.Add(New ReportSlipLaosDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(2996))))
            End If
            If (Not (ds.Tables(StringDecoding.EncodedStrings.Read(3028))) Is Nothing) Then
                MyBase.Tables.Add(New DataInReportEachDataTable(ds.Tables(StringDecoding.EncodedStrings.Read(3028))))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablelocal = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2426)),localDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelocal) Is Nothing) Then
                Me.tablelocal.InitVars
            End If
        End If
        Me.tableReportF6 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2440)),ReportF6DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportF6) Is Nothing) Then
                Me.tableReportF6.InitVars
            End If
        End If
        Me.tableReportF61 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2460)),ReportF61DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportF61) Is Nothing) Then
                Me.tableReportF61.InitVars
            End If
        End If
        Me.tableDATA_SEND = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2482)),DATA_SENDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDATA_SEND) Is Nothing) Then
                Me.tableDATA_SEND.InitVars
            End If
        End If
        Me.tableData_SEND_ALL = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2504)),Data_SEND_ALLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableData_SEND_ALL) Is Nothing) Then
                Me.tableData_SEND_ALL.InitVars
            End If
        End If
        Me.tableDataInDB = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2534)),DataInDBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataInDB) Is Nothing) Then
                Me.tableDataInDB.InitVars
            End If
        End If
        Me.tableDataInReport = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2554)),DataInReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataInReport) Is Nothing) Then
                Me.tableDataInReport.InitVars
            End If
        End If
        Me.tableReportสรุป = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2582)),ReportสรุปDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportสรุป) Is Nothing) Then
                Me.tableReportสรุป.InitVars
            End If
        End If
        Me.tableReport_1 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2606)),Report_1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReport_1) Is Nothing) Then
                Me.tableReport_1.InitVars
            End If
        End If
        Me.tableReportWInWin = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2626)),ReportWInWinDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportWInWin) Is Nothing) Then
                Me.tableReportWInWin.InitVars
            End If
        End If
        Me.tableReportSlip1 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2654)),ReportSlip1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportSlip1) Is Nothing) Then
                Me.tableReportSlip1.InitVars
            End If
        End If
        Me.tableDataKEEP2 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2680)),DataKEEP2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataKEEP2) Is Nothing) Then
                Me.tableDataKEEP2.InitVars
            End If
        End If
        Me.tableData_SEND_ALL_2 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2702)),Data_SEND_ALL_2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableData_SEND_ALL_2) Is Nothing) Then
                Me.tableData_SEND_ALL_2.InitVars
            End If
        End If
        Me.tableDataReport3 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2736)),DataReport3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataReport3) Is Nothing) Then
                Me.tableDataReport3.InitVars
            End If
        End If
        Me.tableReportTOTAL = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2762)),ReportTOTALDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportTOTAL) Is Nothing) Then
                Me.tableReportTOTAL.InitVars
            End If
        End If
        Me.tableDataInDB2 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2788)),DataInDB2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataInDB2) Is Nothing) Then
                Me.tableDataInDB2.InitVars
            End If
        End If
        Me.tableDataInReport2 = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2810)),DataInReport2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataInReport2) Is Nothing) Then
                Me.tableDataInReport2.InitVars
            End If
        End If
        Me.tableDataInDBsemi = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2840)),DataInDBsemiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataInDBsemi) Is Nothing) Then
                Me.tableDataInDBsemi.InitVars
            End If
        End If
        Me.tableReport_1_laos = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2868)),Report_1_laosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReport_1_laos) Is Nothing) Then
                Me.tableReport_1_laos.InitVars
            End If
        End If
        Me.tableDataSortNUM = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2898)),DataSortNUMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataSortNUM) Is Nothing) Then
                Me.tableDataSortNUM.InitVars
            End If
        End If
        Me.tableDataFindReport = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2924)),DataFindReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataFindReport) Is Nothing) Then
                Me.tableDataFindReport.InitVars
            End If
        End If
        Me.tableDataInDB_SEMI_NEWW = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2956)),DataInDB_SEMI_NEWWDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataInDB_SEMI_NEWW) Is Nothing) Then
                Me.tableDataInDB_SEMI_NEWW.InitVars
            End If
        End If
        Me.tableReportSlipLaos = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(2996)),ReportSlipLaosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportSlipLaos) Is Nothing) Then
                Me.tableReportSlipLaos.InitVars
            End If
        End If
        Me.tableDataInReportEach = CType(MyBase.Tables(StringDecoding.EncodedStrings.Read(3028)),DataInReportEachDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataInReportEach) Is Nothing) Then
                Me.tableDataInReportEach.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = StringDecoding.EncodedStrings.Read(3064)
        Me.Prefix = ""
        Me.Namespace = StringDecoding.EncodedStrings.Read(3086)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablelocal = New localDataTable()
        MyBase.Tables.Add(Me.tablelocal)
        Me.tableReportF6 = New ReportF6DataTable()
        MyBase.Tables.Add(Me.tableReportF6)
        Me.tableReportF61 = New ReportF61DataTable()
        MyBase.Tables.Add(Me.tableReportF61)
        Me.tableDATA_SEND = New DATA_SENDDataTable()
        MyBase.Tables.Add(Me.tableDATA_SEND)
        Me.tableData_SEND_ALL = New Data_SEND_ALLDataTable()
        MyBase.Tables.Add(Me.tableData_SEND_ALL)
        Me.tableDataInDB = New DataInDBDataTable()
        MyBase.Tables.Add(Me.tableDataInDB)
        Me.tableDataInReport = New DataInReportDataTable()
        MyBase.Tables.Add(Me.tableDataInReport)
        Me.tableReportสรุป = New ReportสรุปDataTable()
        MyBase.Tables.Add(Me.tableReportสรุป)
        Me.tableReport_1 = New Report_1DataTable()
        MyBase.Tables.Add(Me.tableReport_1)
        Me.tableReportWInWin = New ReportWInWinDataTable()
        MyBase.Tables.Add(Me.tableReportWInWin)
        Me.tableReportSlip1 = New ReportSlip1DataTable()
        MyBase.Tables.Add(Me.tableReportSlip1)
        Me.tableDataKEEP2 = New DataKEEP2DataTable()
        MyBase.Tables.Add(Me.tableDataKEEP2)
        Me.tableData_SEND_ALL_2 = New Data_SEND_ALL_2DataTable()
        MyBase.Tables.Add(Me.tableData_SEND_ALL_2)
        Me.tableDataReport3 = New DataReport3DataTable()
        MyBase.Tables.Add(Me.tableDataReport3)
        Me.tableReportTOTAL = New ReportTOTALDataTable()
        MyBase.Tables.Add(Me.tableReportTOTAL)
        Me.tableDataInDB2 = New DataInDB2DataTable()
        MyBase.Tables.Add(Me.tableDataInDB2)
        Me.tableDataInReport2 = New DataInReport2DataTable()
        MyBase.Tables.Add(Me.tableDataInReport2)
        Me.tableDataInDBsemi = New DataInDBsemiDataTable()
        MyBase.Tables.Add(Me.tableDataInDBsemi)
        Me.tableReport_1_laos = New Report_1_laosDataTable()
        MyBase.Tables.Add(Me.tableReport_1_laos)
        Me.tableDataSortNUM = New DataSortNUMDataTable()
        MyBase.Tables.Add(Me.tableDataSortNUM)
        Me.tableDataFindReport = New DataFindReportDataTable()
        MyBase.Tables.Add(Me.tableDataFindReport)
        Me.tableDataInDB_SEMI_NEWW = New DataInDB_SEMI_NEWWDataTable()
        MyBase.Tables.Add(Me.tableDataInDB_SEMI_NEWW)
        Me.tableReportSlipLaos = New ReportSlipLaosDataTable()
        MyBase.Tables.Add(Me.tableReportSlipLaos)
        Me.tableDataInReportEach = New DataInReportEachDataTable()
        MyBase.Tables.Add(Me.tableDataInReportEach)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializelocal() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportF6() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportF61() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDATA_SEND() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeData_SEND_ALL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataInDB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataInReport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportสรุป() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReport_1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportWInWin() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportSlip1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataKEEP2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeData_SEND_ALL_2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataReport3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportTOTAL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataInDB2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataInReport2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataInDBsemi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReport_1_laos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataSortNUM() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataFindReport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataInDB_SEMI_NEWW() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReportSlipLaos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDataInReportEach() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
