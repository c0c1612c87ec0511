''' <summary>
''' The report kinds that the risk window hands to BeforeReport. Each holds its own name.
''' </summary>
Public Class FLOW_TYPE
    Public Const _2TOP As String = "_2TOP"
    Public Const _3TOP As String = "_3TOP"
    Public Const _RunBOTTOM As String = "_RunBOTTOM"
    Public Const _RunTOP As String = "_RunTOP"
End Class
