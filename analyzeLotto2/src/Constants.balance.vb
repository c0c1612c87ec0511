' The queries and columns of the bets bought that FrmLottoMainF5_NEW.AUTOIN reads, each holding
' its own name.
Partial Public Class Constants
    ''' <summary>
    ''' Each value repeats its constant's name, so a value and its name must be changed together;
    ''' SELECT_BTOD and SELECT_BTOD_1 differ only by their suffix.
    ''' </summary>
    Public Const SELECT_BTOD As String = "SELECT_BTOD"
    Public Const SELECT_BTOD_1 As String = "SELECT_BTOD_1"
    Public Const ณ_ปัจจุบัน As String = "ณ_ปัจจุบัน"

    ''' <summary>
    ''' The nested classes group names by table, so callers write Constants.TDateLast.SELECT_ALL.
    ''' </summary>
    Public Class TCustomer
        Public Const SELECT_DATASET As String = "SELECT_DATASET"
    End Class

    Public Class TDateLast
        Public Const SELECT_ALL As String = "SELECT_ALL"
        Public Const WHERE_DO_NOT_ANALYZE As String = "WHERE_DO_NOT_ANALYZE"
    End Class

    Public Class Data
        Public Const findcustData As String = "findcustData"
    End Class

    Public Class TableCustM
        Public Const CONST_45BTOD As String = "CONST_45BTOD"
    End Class

    ''' <summary>
    ''' NUMBER_BACK2 and NUMBER_BACK2_BELOW, like the three-digit pair, differ only by their suffix,
    ''' so each must keep it when copied.
    ''' </summary>
    Public Class TDataBuy
        Public Const RUN_DATE As String = "RUN_DATE"
        Public Const PAGE As String = "PAGE"
        Public Const CUSTOMER_NAME As String = "CUSTOMER_NAME"
        Public Const NUMBER_BACK2 As String = "NUMBER_BACK2"
        Public Const NUMBER_BACK3 As String = "NUMBER_BACK3"
        Public Const NUMBER_BACK2_BELOW As String = "NUMBER_BACK2_BELOW"
        Public Const NUMBER_BACK3_BELOW As String = "NUMBER_BACK3_BELOW"
        Public Const NUMBER_BNMUN As String = "NUMBER_BNMUN"
        Public Const UNDER As String = "UNDER"
        Public Const VBTOD As String = "VBTOD"
    End Class
End Class
