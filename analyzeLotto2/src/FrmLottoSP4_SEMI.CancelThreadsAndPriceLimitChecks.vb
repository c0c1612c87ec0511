' Stops the form's background threads and warns when a stake is over a per-category limit.
' CancelThread and CancelThreadSound each raise a flag field, then abort their thread if it has
' not already ended. SUM uses CancelThread to stop the current worker, clears the running totals
' and calls StartThread so the totals are built again. The chk_ methods share one pattern: blank
' or non-numeric input is ignored, and an amount over the matching Block limit field opens a
' Yes/No box that reopens until Yes is chosen.
Imports System.Data.SqlClient
Imports System.Threading



Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Same steps as CancelThread, but for the ts thread and its tcs flag; the flag is set before
    ''' the abort so a thread that checks it can end on its own.
    ''' </summary>
    Private Sub CancelThreadSound()
        Try
            tcs = True
            ' Join(0) does not wait: it returns True only if the thread has already ended, so only
            ' a running thread is aborted. Any exception from Join or Abort, for example on a
            ' thread never started, is caught and dropped, so the call returns normally.
            If Not ts.Join(0) Then
                ts.Abort()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CancelThread()
        Try
            tc = True
            ' As in CancelThreadSound: tc is raised first, Join(0) tests without blocking whether
            ' t has ended, and only a still-running t is aborted, with errors swallowed.
            If Not t.Join(0) Then
                t.Abort()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Empty and non-numeric input return at once with no warning. For example, with Block2UP at
    ''' 300, "500" opens the box, "300" does not, and "abc" is skipped.
    ''' </summary>
    Public Sub chk_2up(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > Block2UP Then
            Dim closebox As Boolean = False
            ' No is the default button and leaves closebox False, so the same box reappears; the
            ' loop ends only on Yes, and the method never rejects the amount itself.
            While closebox = False
                If MessageBox.Show("จำนวน2ตัว ฏต. แทงได้สูงสุด " & Block2UP & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as chk_2up, tested against Block3UP.
    ''' </summary>
    Public Sub chk_3up(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > Block3UP Then
            Dim closebox As Boolean = False
            While closebox = False
                If MessageBox.Show("จำนวน3ตัว ฏต. แทงได้สูงสุด " & Block3UP & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as chk_2up, tested against Block2down.
    ''' </summary>
    Public Sub chk_2down(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > Block2down Then
            Dim closebox As Boolean = False
            While closebox = False
                If MessageBox.Show("จำนวน2ตัว ฏล. แทงได้สูงสุด " & Block2down & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as chk_2up, tested against Block3down.
    ''' </summary>
    Public Sub chk_3down(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > Block3down Then
            Dim closebox As Boolean = False
            While closebox = False
                If MessageBox.Show("จำนวน3ตัว ฏล. แทงได้สูงสุด " & Block3down & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as chk_2up, tested against Block2tod.
    ''' </summary>
    Public Sub chk_2tod(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > Block2tod Then
            Dim closebox As Boolean = False
            While closebox = False
                If MessageBox.Show("จำนวน2ตัว ฏ. แทงได้สูงสุด " & Block2tod & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Takes no input and makes no test, unlike the price checks: the caller decides the count is
    ''' wrong, and the box repeats until Yes is chosen.
    ''' </summary>
    Public Sub chk_group()
        Dim closebox As Boolean = False
        While closebox = False
            If MessageBox.Show("จำนวนเลข ไม่ถูกต้อง เลือก Yes เพื่อแทงใหม่", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                closebox = True
            End If
        End While
    End Sub
    ''' <summary>
    ''' Same pattern as chk_2up, tested against Block3tod.
    ''' </summary>
    Public Sub chk_3tod(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > Block3tod Then
            Dim closebox As Boolean = False
            While closebox = False
                If MessageBox.Show("จำนวน3ตัว ฏ. แทงได้สูงสุด " & Block3tod & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as chk_2up, tested against BlockRunUp.
    ''' </summary>
    Public Sub chk_runup(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > BlockRunUp Then
            Dim closebox As Boolean = False
            While closebox = False
                If MessageBox.Show("เลขวิ่งบน แทงได้สูงสุด " & BlockRunUp & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as chk_2up, tested against BlockRunDown.
    ''' </summary>
    Public Sub chk_rundown(ByVal price As String)
        If price = "" Then
            Exit Sub
        End If
        If IsNumeric(price) = False Then
            Exit Sub
        End If
        If price > BlockRunDown Then
            Dim closebox As Boolean = False
            While closebox = False
                If MessageBox.Show("เลขวิ่งล่าง แทงได้สูงสุด " & BlockRunDown & " บาท เลือก Yes เพื่อแทงต่อ", "แทงต่อ", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    closebox = True
                End If
            End While
        End If
    End Sub
    ''' <summary>
    ''' Escape closes the form. Every key, Escape included, then goes to the base handler, so menu
    ''' shortcuts still work.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function




    ''' <summary>
    ''' Runs only when keychange is set; clearing it right away makes later calls return at once
    ''' until the flag is raised again.
    ''' </summary>
    Public Sub SUM()
        If keychange = False Then
            Exit Sub
        End If
        ' The current worker is signalled and, if still running, aborted before the totals are
        ' cleared and StartThread runs again.
        CancelThread()

        keychange = False
        ' Three groups of eight accumulators, one per bet kind, are zeroed: the plain T totals,
        ' the _cT set and the _pT set.
        L2upT = 0
        L3upT = 0
        L2downT = 0
        L3downT = 0
        L2todT = 0
        L3todT = 0
        LrunUpT = 0
        LrunDownT = 0

        L2up_cT = 0
        L3up_cT = 0
        L2down_cT = 0
        L3down_cT = 0
        L2tod_cT = 0
        L3tod_cT = 0
        LrunUp_cT = 0
        LrunDown_cT = 0
        L2up_pT = 0
        L3up_pT = 0
        L2down_pT = 0
        L3down_pT = 0
        L2tod_pT = 0
        L3tod_pT = 0
        LrunUp_pT = 0
        LrunDown_pT = 0


        ' Starts a new pass from the zeroed totals.
        Call StartThread()
    End Sub

End Class
