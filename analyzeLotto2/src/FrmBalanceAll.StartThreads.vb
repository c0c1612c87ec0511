Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports System.Threading

Partial Public Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' A new Thread is built on every call because a Thread object can be started only once.
    ''' </summary>
    Sub StartThread1()
        '--------เริ่มต้น--------
        th1 = New Thread(AddressOf Load0to2499) '--ชื่อThread คือ th
        ' Background threads do not keep the process alive, so closing the app ends them without
        ' waiting for their work to finish.
        th1.IsBackground = True
        ' Lowest priority lets the UI thread win CPU time while the four threads run together.
        th1.Priority = ThreadPriority.Lowest
        th1.Start() '-------กำหนดสถานะ Start เพื่อเริ่มการทำงาน-----------

    End Sub
    ''' <summary>
    ''' Same pattern as StartThread1, differing only in the method run and the field it fills.
    ''' </summary>
    Sub StartThread2()
        '--------เริ่มต้น--------
        th2 = New Thread(AddressOf Load2500to4999) '--ชื่อThread คือ th
        th2.IsBackground = True
        th2.Priority = ThreadPriority.Lowest
        th2.Start() '-------กำหนดสถานะ Start เพื่อเริ่มการทำงาน-----------

    End Sub
    Sub StartThread3()
        '--------เริ่มต้น--------
        th3 = New Thread(AddressOf Load5000to7499) '--ชื่อThread คือ th
        th3.IsBackground = True
        th3.Priority = ThreadPriority.Lowest
        th3.Start() '-------กำหนดสถานะ Start เพื่อเริ่มการทำงาน-----------

    End Sub
    Sub StartThread4()
        '--------เริ่มต้น--------
        th4 = New Thread(AddressOf Load7500to9999) '--ชื่อThread คือ th
        th4.IsBackground = True
        th4.Priority = ThreadPriority.Lowest
        th4.Start() '-------กำหนดสถานะ Start เพื่อเริ่มการทำงาน-----------

    End Sub

End Class
