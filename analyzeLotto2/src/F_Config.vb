''' <summary>
''' The Link_Group codes that FrmSettings2 hands to FrmSettings2_UN. Each pair is a two-digit and
''' a three-digit list, in the order FrmSettings2_UN's Load tells them apart; the run pair opens
''' the one-digit list.
''' </summary>
Public Module F_Config
    Public Const UP2 As String = "6"
    Public Const UP3 As String = "6ต๋อง"
    Public Const DN2 As String = "60"
    Public Const DN3 As String = "60ต๋อง"
    Public Const TOD2 As String = "603"
    Public Const TOD3 As String = "603ต๋อง"
    Public Const RUNUP As String = "67"
    Public Const RUNDOWN As String = "67b"
End Module
