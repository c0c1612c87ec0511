' Helpers on the lottery form that stop worker threads or playing sound, and that check bet
' amounts against per-type limits. Each chk_ method takes the amount and the number as strings and
' does nothing unless the amount is numeric and above its limit. When it is above, a Yes/No error
' box repeats until the user answers Yes, and that answer is written to LOG with the number,
' limit, amount, person and sheet. Every loop pass also calls chkWhileLoop with WhilecountTotal
' and a label, and the check stops early when it returns False. chk_group uses the same loop with
' no amount test.
Imports System.Threading

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Dim Dataปิด As DataSet
    ''' <summary>
    ''' Calls Abort on tr and swallows any exception it raises, so a call when tr cannot be aborted
    ''' returns quietly.
    ''' </summary>
    Private Sub CancelThreadRows()
        Try
            tr.Abort()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Join runs only if Abort did not throw, and it blocks the caller until t has ended. Any
    ''' exception from either call is swallowed.
    ''' </summary>
    Private Sub CancelThread()
        Try
            t.Abort()
            t.Join()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Stops whatever sound My.Computer.Audio is playing. No thread is involved despite the method
    ''' name.
    ''' </summary>
    Private Sub CancelThreadSound()
        My.Computer.Audio.Stop()
    End Sub

    ''' <summary>
    ''' Checks a two-digit top bet against Block2UP. The six methods after this one follow the same
    ''' steps with their own limit and label.
    ''' </summary>
    Sub chk_2up(ByVal price As String, ByVal num As String)
        ' An empty amount and a non-numeric amount both return before CDbl, so CDbl never sees
        ' text it cannot convert.
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        ' Only an amount strictly above the limit warns. With Block2UP at 100, "150" shows the
        ' dialog, while "100" and "99" pass silently.
        If CDbl(price) > Block2UP Then
            Dim checkAlert As Boolean = False
            ' Whilecount is cleared before each warning loop starts.
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                ' NotGOTO is set on every pass, right before the dialog opens.
                NotGOTO = True
                ' Button2 makes No the default, so pressing Enter does not confirm. Any answer
                ' other than Yes keeps checkAlert False and the dialog comes back.
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & Block2UP & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    ' The confirmed over-limit bet is logged with the number, the limit, the
                    ' amount, the person code and the sheet, with True as LOG's second argument.
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & Block2UP & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                ' This runs after every answer, including Yes. A False result leaves the method at
                ' once, even if the user never confirmed.
                If Not chkWhileLoop(WhilecountTotal, "ระบบเตือนความจำ2บน") Then Exit Sub
            End While
        End If
    End Sub

    ''' <summary>
    ''' Same check as chk_2up, using Block3UP and its own label.
    ''' </summary>
    Sub chk_3up(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        If CDbl(price) > Block3UP Then
            Dim checkAlert As Boolean = False
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                NotGOTO = True
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & Block3UP & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & Block3UP & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                If Not chkWhileLoop(WhilecountTotal, "ระบบเตือนความจำ3บน") Then Exit Sub
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same check, using Block2down.
    ''' </summary>
    Sub chk_2down(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        If CDbl(price) > Block2down Then
            Dim checkAlert As Boolean = False
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                NotGOTO = True
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & Block2down & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & Block2down & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                If Not chkWhileLoop(WhilecountTotal, "ระบบเตือนความจำ2ล่าง") Then Exit Sub
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same check, using Block3down.
    ''' </summary>
    Sub chk_3down(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        If CDbl(price) > Block3down Then
            Dim checkAlert As Boolean = False
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                NotGOTO = True
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & Block3down & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & Block3down & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                If Not chkWhileLoop(WhilecountTotal, "ระบบเตือนความจำ3ล่าง") Then Exit Sub
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same check, using Block2tod.
    ''' </summary>
    Sub chk_2tod(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        If CDbl(price) > Block2tod Then
            Dim checkAlert As Boolean = False
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                NotGOTO = True
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & Block2tod & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & Block2tod & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                If Not chkWhileLoop(WhilecountTotal, "ระบบเตือนความจำ2โต๊ด") Then Exit Sub
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same check, using Block3tod, with one extra length rule.
    ''' </summary>
    Sub chk_3tod(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        ' When LottoModule.ใช้ระบบ45โต๊ด is on, numbers longer than three characters skip the
        ' limit check completely. For example, "1234" returns with no warning, while "123" is
        ' still compared with Block3tod.
        If LottoModule.ใช้ระบบ45โต๊ด Then
            If num.Length > 3 Then Exit Sub
        End If
        If CDbl(price) > Block3tod Then
            Dim checkAlert As Boolean = False
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                NotGOTO = True
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & Block3tod & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & Block3tod & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                If Not chkWhileLoop(WhilecountTotal, "เตือน3โต๊ด") Then Exit Sub
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same check, using BlockRunUp.
    ''' </summary>
    Sub chk_runup(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        If CDbl(price) > BlockRunUp Then
            Dim checkAlert As Boolean = False
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                NotGOTO = True
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & BlockRunUp & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & BlockRunUp & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                If Not chkWhileLoop(WhilecountTotal, "ระบบเตือนความจำRunบน") Then Exit Sub
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same check, using BlockRunDown.
    ''' </summary>
    Sub chk_rundown(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If IsNumeric(price) = False Then Exit Sub
        If CDbl(price) > BlockRunDown Then
            Dim checkAlert As Boolean = False
            Whilecount = Nothing
            While (Not checkAlert)
                Dim result As Boolean 'dialog box here
                NotGOTO = True
                result = MessageBox.Show("เบอร์: " & num & " ราคาแทง: " & BlockRunDown & " แทง: " & price, "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
                If result = True Then
                    LOG("เบอร์: " & num & " สำหรับให้แม่บันทัก ราคาแทง: " & BlockRunDown & " แทง: " & price & " บุคคล: " & รหัสบุคคล & "ชุดที่: " & แผ่นที่, True)
                    checkAlert = True
                End If
                If Not chkWhileLoop(WhilecountTotal, "ระบบเตือนความจำRunล่าง") Then Exit Sub
            End While
        End If
    End Sub

    ''' <summary>
    ''' Has no parameters and no limit test, so every call shows the warning loop. The user is asked
    ''' to keep answering until Yes.
    ''' </summary>
    Sub chk_group()
        Dim checkAlert As Boolean = False
        Whilecount = Nothing
        While (Not checkAlert)
            Dim result As Boolean 'dialog box here
            NotGOTO = True
            ' The Yes answer is not logged here, unlike in the per-type checks. It only ends the
            ' loop.
            result = MessageBox.Show("คำเตือน! เจ้ามือผิดปรกติ ควรส่งแผ่น", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes
            If result = True Then
                checkAlert = True
            End If
            ' Uses the same chkWhileLoop exit as the other checks, under its own label.
            If Not chkWhileLoop(WhilecountTotal, "เตือนกลุ่ม") Then Exit Sub
        End While
    End Sub
End Class
