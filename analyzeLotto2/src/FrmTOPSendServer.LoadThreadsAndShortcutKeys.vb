' Starts eight background loader threads and maps keyboard shortcuts for the form. Each
' StartThread routine runs one loader method on its own thread and keeps the thread in a matching
' th field. ProcessCmdKey sends F1 through F10 to the form's routines, uses F11 to show or hide
' both list views, and uses Escape to close the form.
Imports System.Threading
Imports ADODB
Imports System.Data.SqlClient
Imports System.Windows.Forms


Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Every StartThread routine follows this pattern and replaces any earlier thread reference in
    ''' its field. Background threads do not keep the process alive once the foreground threads end.
    ''' </summary>
    Sub StartThread1()
        th1 = New Thread(AddressOf thLOAD2UP)
        th1.IsBackground = True
        th1.Priority = ThreadPriority.Normal
        th1.Start()
    End Sub
    Sub StartThread2()
        th2 = New Thread(AddressOf thLoad2Down)
        th2.IsBackground = True
        th2.Priority = ThreadPriority.Normal
        th2.Start()
    End Sub
    Sub StartThread3()
        th3 = New Thread(AddressOf thLoad3UP)
        th3.IsBackground = True
        th3.Priority = ThreadPriority.Normal
        th3.Start()
    End Sub
    Sub StartThread4()
        th4 = New Thread(AddressOf thLoad3Down)
        th4.IsBackground = True
        th4.Priority = ThreadPriority.Normal
        th4.Start()
    End Sub
    Sub StartThread5()
        th5 = New Thread(AddressOf thLoad3Tod)
        th5.IsBackground = True
        th5.Priority = ThreadPriority.Normal
        th5.Start()
    End Sub
    Sub StartThread6()
        th6 = New Thread(AddressOf thLoad2Tod)
        th6.IsBackground = True
        th6.Priority = ThreadPriority.Normal
        th6.Start()
    End Sub
    Sub StartThread7()
        th7 = New Thread(AddressOf thLoadRunUp)
        th7.IsBackground = True
        th7.Priority = ThreadPriority.Normal
        th7.Start()
    End Sub
    Sub StartThread8()
        th8 = New Thread(AddressOf thLoadRunDown)
        th8.IsBackground = True
        th8.Priority = ThreadPriority.Normal
        th8.Start()
    End Sub

    ''' <summary>
    ''' Keys the form handles are reported as handled; all other keys go to the base
    ''' ProcessCmdKey.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        ' While PanelEx1 is visible, every key goes to the base handler, so none of the shortcuts
        ' below fire.
        If PanelEx1.Visible = True Then
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        If keyData = Keys.F1 Then
            ตัดยอด()
        ElseIf keyData = Keys.F2 Then
            ตัดยอด2บน()
        ElseIf keyData = Keys.F3 Then
            ตัดยอด3บน()
        ElseIf keyData = Keys.F4 Then
            ตัดยอด2ล่าง()
        ElseIf keyData = Keys.F5 Then
            ตัดยอด3ล่าง()
        ElseIf keyData = Keys.F6 Then
            ตัดยอด2โต๊ด()
        ElseIf keyData = Keys.F7 Then
            ตัดยอด3โต๊ด()
        ElseIf keyData = Keys.F8 Then
            ตัดยอดวิ่งบน()
        ElseIf keyData = Keys.F9 Then
            ตัดยอดวิ่งล่าง()
        ElseIf keyData = Keys.F10 Then
            F10กระจายเลข()
        ElseIf keyData = Keys.F11 Then
            ' Only ListViewAfter's state is tested, and both views are then set to its opposite,
            ' so the two views end up in step.
            If ListViewAfter.Visible = True Then
                ListViewAfter.Visible = False
                ListViewBefore.Visible = False
            Else
                ListViewAfter.Visible = True
                ListViewBefore.Visible = True
            End If

        ElseIf keyData = Keys.Escape Then
            Me.Close()
        Else
            ' Keys with no mapping get default processing, and the base result is returned.
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        ' A mapped key ran, so True marks it as handled and stops further processing.
        Return True
    End Function

End Class
