Partial Module MYSQL

    ' The queries of FrmLottoMainF5's customer load: the page count, the customer, and the count of
    ' a customer's drilled numbers (the two marker kinds and the end that both share).
    Public Const max_row As String = "max_row"
    Public Const select_รายชื่อแม่ให้หวย As String = "select_รายชื่อแม่ให้หวย"
    Public Const ดูว่าแม่เสือยิงเจาะกี่ตัว As String = "ดูว่าแม่เสือยิงเจาะกี่ตัว"
    Public Const ดูแม่เสือที่เฟืองยิงเจาะกี่ตัว As String = "ดูแม่เสือที่เฟืองยิงเจาะกี่ตัว"
    Public Const โครงเจาะวิ่ง As String = "โครงเจาะวิ่ง"

End Module
