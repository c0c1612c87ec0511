' Stops the form's worker threads and sound, checks entered prices against threshold fields, and
' handles keyboard shortcuts. Each chk_ method takes a price and a number as strings and ignores
' blank or non-numeric prices. When the price exceeds that method's field (Block2UP, Block3down,
' BlockRunUp and so on), it sets NotGOTO and repeats a warning dialog until the user picks Yes,
' then writes a LOG entry. ProcessCmdKey shows or hides the quick-entry panel and resizes DG to
' match. SUM restarts the worker thread t only when keychange is set, cancelling the old thread
' first.
Imports System.Data.OleDb
Imports System.Management
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel.XlBorderWeight
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlColorIndex
Imports Microsoft.Office.Interop.Excel.XlPaperSize
Imports System.Drawing.Printing
Imports System.ServiceProcess
Imports System.Threading
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports System.Security.Principal
Imports Microsoft.Win32


Imports System.Math
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Raises the tcr flag, then uses Join(0) as a non-blocking check for whether tr has already
    ''' ended, and aborts it only if it is still running. Unlike CancelThread, it does not wait
    ''' after Abort, so tr may still be unwinding when this returns.
    ''' </summary>
    Private Sub CancelThreadRows()
        If Not tr Is Nothing Then
            tcr = True
            If Not tr.Join(0) Then
                tr.Abort()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets tc and aborts t only if Join(0) shows it is still alive. The Join after Abort blocks
    ''' until the thread has actually ended, so a caller such as SUM can start a new thread without
    ''' two running at once.
    ''' </summary>
    Private Sub CancelThread()
        If Not t Is Nothing Then
            tc = True
            If Not t.Join(0) Then
                t.Abort()
                t.Join()
            End If
        End If
    End Sub

    Private Sub CancelThreadSound()

        ' Stops any sound started through My.Computer.Audio. If nothing is playing, the call has
        ' no effect.
        My.Computer.Audio.Stop()
    End Sub

    ''' <summary>
    ''' A blank or non-numeric price returns silently, with no check. For example, if Block2UP is
    ''' 100, then "abc" returns at once and "100" passes, but "150" opens the dialog.
    ''' </summary>
    Public Sub chk_2up(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > Block2UP Then
            Dim goto_ As Boolean = False
' The label and GoTo form a loop. The dialog keeps coming back until the user answers Yes.
check:
            Me.NotGOTO = True
            ' No (Button2) is the default, so pressing Enter re-shows the warning. Only an
            ' explicit Yes leaves the loop.
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & Block2UP & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ " & price, "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                ' The entry is written only on Yes, so there is one log line per over-limit check,
                ' not one per dialog shown.
                LOG("ใส่เลข " & num & "  ยอดอั้น " & Block2UP & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub

    ''' <summary>
    ''' Same flow as chk_2up, but the limit is Block3UP. The dialog text here does not add the
    ''' price, although the log line does.
    ''' </summary>
    Public Sub chk_3up(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > Block3UP Then
            Dim goto_ As Boolean = False
check:
            Me.NotGOTO = True
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & Block3UP & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ ", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                LOG("ใส่เลข " & num & "  ยอดอั้น " & Block3UP & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub
    ''' <summary>
    ''' Same flow as chk_2up, checked against Block2down.
    ''' </summary>
    Public Sub chk_2down(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > Block2down Then
          Dim  goto_ As Boolean = False
check:
            Me.NotGOTO = True
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & Block2down & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ ", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                LOG("ใส่เลข " & num & "  ยอดอั้น " & Block2down & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub

    ''' <summary>
    ''' Same flow as chk_2up, checked against Block3down.
    ''' </summary>
    Public Sub chk_3down(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > Block3down Then
            Dim goto_ As Boolean = False
check:
            Me.NotGOTO = True
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & Block3down & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ ", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                LOG("ใส่เลข " & num & "  ยอดอั้น " & Block3down & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub

    ''' <summary>
    ''' Same flow as chk_2up, checked against Block2tod.
    ''' </summary>
    Public Sub chk_2tod(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > Block2tod Then
            Dim goto_ As Boolean = False
check:
            Me.NotGOTO = True
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & Block2tod & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ ", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                LOG("ใส่เลข " & num & "  ยอดอั้น " & Block2tod & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub

    ''' <summary>
    ''' Same flow as chk_2up, checked against Block3tod.
    ''' </summary>
    Public Sub chk_3tod(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > Block3tod Then
            Dim goto_ As Boolean = False
check:
            Me.NotGOTO = True
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & Block3tod & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ ", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                LOG("ใส่เลข " & num & "  ยอดอั้น " & Block3tod & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub

    ''' <summary>
    ''' Same flow as chk_2up, checked against BlockRunUp.
    ''' </summary>
    Public Sub chk_runup(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > BlockRunUp Then
            Dim goto_ As Boolean = False
check:
            Me.NotGOTO = True
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & BlockRunUp & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ ", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                LOG("ใส่เลข " & num & "  ยอดอั้น " & BlockRunUp & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub


    ''' <summary>
    ''' Same flow as chk_2up, checked against BlockRunDown.
    ''' </summary>
    Public Sub chk_rundown(ByVal price As String, ByVal num As String)
        If price = "" Then Return
        If IsNumeric(price) = False Then Return
        If CDbl(price) > BlockRunDown Then
            Dim goto_ As Boolean = False
check:
            Me.NotGOTO = True
            If MessageBox.Show("ใส่เลข " & num & "  ยอดอั้น " & BlockRunDown & " กรุณาเปลี่ยนยอด" & "  ยอดที่ท่านระบุคือ ", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                LOG("ใส่เลข " & num & "  ยอดอั้น " & BlockRunDown & "  ยอดใส่ผิด :[[ " & price & " ]]  " & " ผู้ใช้รหัส " & Me.รหัสบุคคล & " ตัวแทน " & Me.แผ่นที่ & " ยกเลิกใส่ต่อ", True)
                goto_ = True
            End If
            If goto_ = False Then GoTo check
        End If
    End Sub
    ''' <summary>
    ''' Unlike the price checks, this runs unconditionally and writes no log. It only sets NotGOTO
    ''' and repeats its warning until the user answers Yes.
    ''' </summary>
    Public Sub chk_group()

        Dim goto_ As Boolean = False
check:
        Me.NotGOTO = True
        If MessageBox.Show("ยอดที่ท่านจะใส่ ของ 3 ตัว บน แทง กับ สลับ เลข ต่างกัน กรุณาตรวจสอบความถูกต้อง ชื่อของบุคคล หรือแผ่นที่", "ข้อความแจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            goto_ = True
        End If
        If goto_ = False Then GoTo check
    End Sub


    ''' <summary>
    ''' Intercepts keys before the focused control sees them. Returning True consumes the key, and
    ''' anything unmatched goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        ' Cleared on every key press, whichever branch follows.
        ISCLICK = False
        ' End and PageDown both open quick entry. The Visible test makes sure DG shrinks by 105
        ' only once, so repeated presses do not keep reducing its height.
        If keyData = System.Windows.Forms.Keys.End Or keyData = System.Windows.Forms.Keys.PageDown Then

            If Panel_กรอกอย่างง่าย.Visible = False Then
                Panel_กรอกอย่างง่าย.Visible = True
                DG.Size = New Size(DG.Width, DG.Height - 105)
                ButtonX3.Visible = False
            End If
            Tnum.Focus()
            Return True
        End If
        ' Reverses the End/PageDown layout. The +105 undoes the earlier -105, so the two branches
        ' must change the height by the same amount.
        If keyData = Keys.PageUp Then

            If Panel_กรอกอย่างง่าย.Visible = True Then
                Panel_กรอกอย่างง่าย.Visible = False
                DG.Size = New Size(DG.Width, DG.Height + 105)
                ButtonX3.Visible = True
            End If

            ' Runs whether or not the panel was visible, so PageUp moves to the last row even when
            ' the layout is already expanded.
            GOTO_LAST_ROW(True)
            Return True

        End If
        ' Matches Ctrl+F exactly. Adding Shift or Alt changes keyData, so the key falls through to
        ' the base class.
        If keyData = (Keys.Control Or Keys.F) Then
            TimerFind.Enabled = True
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Does nothing unless keychange is set. Clearing the flag first means a second call before the
    ''' next change is a no-op. CancelThread waits for the old thread to end before StartThread
    ''' runs.
    ''' </summary>
    Public Sub SUM()
        If keychange = False Then Exit Sub
        keychange = False
        CancelThread()
        StartThread()
    End Sub
End Class
