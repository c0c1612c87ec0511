''' <summary>
''' The sources that the risk window hands to FormGarphTOP.STTR. Each holds its own name.
''' </summary>
Public Class FLOWBATCH
    Public Const PER As String = "PER"
    Public Const RUNDOWN As String = "RUNDOWN"
    Public Const RUNUP As String = "RUNUP"
    Public Const _3TOP As String = "_3TOP"
End Class
