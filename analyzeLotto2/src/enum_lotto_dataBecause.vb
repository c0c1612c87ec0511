''' <summary>
''' The columns of data_local.DataInDB that FrmLottoSP4 reads by position: N1, Price1, Mode,
''' Price2, Chanel, C_Com, C_Cust, C_Page, C_time, server_time, id.
''' </summary>
Public Enum enum_lotto_dataBecause
    type_money = 1
    PayMode = 2
    type_money_down = 3
    type_mode = 4
    user_sale = 6
    page_tag = 7
    mode = 9
End Enum
