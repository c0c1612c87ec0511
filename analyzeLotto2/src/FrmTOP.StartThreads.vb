' Starts the form's data loaders on background threads. StartThread1 to StartThread8 each run one
' loader on its own lowest-priority thread. StartThreadAll1 and StartThreadAll2 each run a group
' of four loaders in sequence on a single thread. Thread references are kept in the form's fields
' thALL1, thALL2 and th1 to th8.
Imports MySql.Data.MySqlClient
Imports System.Math
Imports PrintableListView

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Method Function วิ่งบน ล่าง"

    ''' <summary>
    ''' Unlike StartThread1 to StartThread8, the two grouped threads keep the default Normal
    ''' priority.
    ''' </summary>
    Public Sub StartThreadAll1()
        thALL1 = New System.Threading.Thread(AddressOf thLOAD_บน)
        ' As a background thread it does not keep the process alive once the last foreground
        ' thread ends, so closing the app does not wait for loading to finish.
        thALL1.IsBackground = True
        thALL1.Start()

    End Sub

    Public Sub StartThreadAll2()
        thALL2 = New System.Threading.Thread(AddressOf thLOAD_ล่าง)
        thALL2.IsBackground = True
        thALL2.Start()

    End Sub
    ''' <summary>
    ''' Each call replaces the th1 reference with a new thread, and a th1 thread started earlier is
    ''' not stopped.
    ''' </summary>
    Public Sub StartThread1()
        th1 = New System.Threading.Thread(AddressOf thLOAD2UP)
        th1.IsBackground = True
        th1.Priority = System.Threading.ThreadPriority.Lowest
        th1.Start()

    End Sub

    Public Sub StartThread2()
        th2 = New System.Threading.Thread(AddressOf thLoad2Down)
        th2.IsBackground = True
        th2.Priority = System.Threading.ThreadPriority.Lowest
        th2.Start()

    End Sub
    Public Sub StartThread3()
        th3 = New System.Threading.Thread(AddressOf thLoad3UP)
        th3.IsBackground = True
        th3.Priority = System.Threading.ThreadPriority.Lowest
        th3.Start()

    End Sub
    Public Sub StartThread4()
        th4 = New System.Threading.Thread(AddressOf thLoad3Down)
        th4.IsBackground = True
        th4.Priority = System.Threading.ThreadPriority.Lowest
        th4.Start()

    End Sub
    Public Sub StartThread5()
        th5 = New System.Threading.Thread(AddressOf thLoad3Tod)
        th5.IsBackground = True
        th5.Priority = System.Threading.ThreadPriority.Lowest
        th5.Start()

    End Sub
    Public Sub StartThread6()
        th6 = New System.Threading.Thread(AddressOf thLoad2Tod)
        th6.IsBackground = True
        th6.Priority = System.Threading.ThreadPriority.Lowest
        th6.Start()

    End Sub
    Public Sub StartThread7()
        th7 = New System.Threading.Thread(AddressOf thLoadRunUp)
        th7.IsBackground = True
        th7.Priority = System.Threading.ThreadPriority.Lowest
        th7.Start()

    End Sub
    Public Sub StartThread8()
        th8 = New System.Threading.Thread(AddressOf thLoadRunDown)
        th8.IsBackground = True
        th8.Priority = System.Threading.ThreadPriority.Lowest
        th8.Start()

    End Sub


    ''' <summary>
    ''' Runs on thALL1. The four loaders execute one after another on that thread, so each starts
    ''' only after the previous one returns.
    ''' </summary>
    Public Sub thLOAD_บน()
        thLOAD2UP()
        thLoad3UP()
        thLoad2Tod()
        thLoadRunUp()
    End Sub
    ''' <summary>
    ''' Runs on thALL2 and likewise calls its loaders sequentially, with thLoad3Tod running last
    ''' after thLoadRunDown.
    ''' </summary>
    Public Sub thLOAD_ล่าง()

        thLoad2Down()
        thLoad3Down()

        thLoadRunDown()
        thLoad3Tod()

    End Sub

#End Region

End Class
