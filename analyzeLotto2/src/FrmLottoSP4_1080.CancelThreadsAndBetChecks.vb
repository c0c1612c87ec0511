' Holds two kinds of helpers for the lotto form: ones that stop the form's worker threads and
' sound, and ones that check a bet amount against a per-type limit. Each chk_ method takes the
' amount as text and the bet number, skips text that is empty or not numeric, and compares the
' value with its own limit field (Block2UP, Block3UP, Block2down and so on). Above the limit, it
' blocks in a Yes/No warning loop and logs the accepted over-limit bet with the user ID and sheet
' number. chk_group shows the same warning loop for a bet that hits several groups, with no amount
' check and no log.
Imports analyze_Lotto2.FrmLottoSP4_1080.Num_Group
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports C1.Win.C1FlexGrid
Imports NetFwTypeLib
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Threading"
    ''' <summary>
    ''' Sets the cancel flag tcr, then aborts the rows thread tr if it has not finished; unlike
    ''' CancelThread, it does not wait for the abort to complete.
    ''' </summary>
    Private Sub CancelThreadRows()
        If Not tr Is Nothing Then
            tcr = True
            ' Join(0) returns at once: True if the thread has already ended, False if it is still
            ' running.
            If Not tr.Join(0) Then
                tr.Abort()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CancelThreadRows but for thread t and flag tc, and it waits after aborting;
    ''' if t is Nothing, nothing happens.
    ''' </summary>
    Private Sub CancelThread()
        If Not t Is Nothing Then
            tc = True
            ' Join(0) does not wait. If the thread is still running it is aborted and waited for,
            ' and tc is set before that check.
            If Not t.Join(0) Then
                t.Abort()
                t.Join()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stops any sound playing through My.Computer.Audio; it touches no thread.
    ''' </summary>
    Private Sub CancelThreadSound()
        My.Computer.Audio.Stop()
    End Sub
#End Region


#Region "button2"
    ''' <summary>
    ''' Warns when a 2up amount is above Block2UP, e.g. with Block2UP = 100, "150" prompts and "100"
    ''' does not, since the test is strictly greater than.
    ''' </summary>
    Sub chk_2up(ByVal price As String, ByVal num As String)
        ' An empty amount means no bet of this type, so there is nothing to check.
        If price = "" Then Exit Sub
        ' This guard keeps CDbl below from throwing on text such as "abc".
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > Block2UP Then
            Dim f As Boolean = False
            ' The loop ends only when the user answers Yes; answering No shows the same dialog
            ' again, so the method always returns with the over-limit bet accepted.
            Do While f = False
CANCEL:
                ' NotGOTO is set to True before every prompt, including repeated ones.
                NotGOTO = True
                ' Button2 (No) is the default, so pressing Enter does not accept the bet.
                If MessageBox.Show("เลข " & num & " แทงเกิน " & Block2UP & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' The log entry records the bet type, limit, actual amount, user ID
                    ' (รหัสบุคคล) and sheet number (แผ่นที่).
                    LOG("เลข " & num & " 2up แทงเกิน " & Block2UP & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same check as chk_2up, using the limit Block3UP and the tag 3up in the log.
    ''' </summary>
    Sub chk_3up(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > Block3UP Then
            Dim f As Boolean = False
            Do While f = False
CANCEL:
                NotGOTO = True
                If MessageBox.Show("เลข " & num & " แทงเกิน " & Block3UP & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LOG("เลข " & num & " 3up แทงเกิน " & Block3UP & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same check as chk_2up, using the limit Block2down and the tag 2down in the log.
    ''' </summary>
    Sub chk_2down(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > Block2down Then
            Dim f As Boolean = False
            Do While f = False
CANCEL:
                NotGOTO = True
                If MessageBox.Show("เลข " & num & " แทงเกิน " & Block2down & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LOG("เลข " & num & " 2down แทงเกิน " & Block2down & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same check as chk_2up, using the limit Block3down and the tag 3down in the log.
    ''' </summary>
    Sub chk_3down(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > Block3down Then
            Dim f As Boolean = False
            Do While f = False
CANCEL:
                NotGOTO = True
                If MessageBox.Show("เลข " & num & " แทงเกิน " & Block3down & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LOG("เลข " & num & " 3down แทงเกิน " & Block3down & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same check as chk_2up, using the limit Block2tod and the tag 2tod in the log.
    ''' </summary>
    Sub chk_2tod(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > Block2tod Then
            Dim f As Boolean = False
            Do While f = False
CANCEL:
                NotGOTO = True
                If MessageBox.Show("เลข " & num & " แทงเกิน " & Block2tod & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LOG("เลข " & num & " 2tod แทงเกิน " & Block2tod & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same check as chk_2up, using the limit Block3tod and the tag 3tod in the log.
    ''' </summary>
    Sub chk_3tod(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > Block3tod Then
            Dim f As Boolean = False
            Do While f = False
CANCEL:
                NotGOTO = True
                If MessageBox.Show("เลข " & num & " แทงเกิน " & Block3tod & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LOG("เลข " & num & " 3tod แทงเกิน " & Block3tod & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same check as chk_2up, using the limit BlockRunUp and the tag runup in the log.
    ''' </summary>
    Sub chk_runup(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > BlockRunUp Then
            Dim f As Boolean = False
            Do While f = False
CANCEL:
                NotGOTO = True
                If MessageBox.Show("เลข " & num & " แทงเกิน " & BlockRunUp & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LOG("เลข " & num & " runup แทงเกิน " & BlockRunUp & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same check as chk_2up, using the limit BlockRunDown and the tag rundown in the log.
    ''' </summary>
    Sub chk_rundown(ByVal price As String, ByVal num As String)
        If price = "" Then Exit Sub
        If Not IsNumeric(price) Then Exit Sub
        If CDbl(price) > BlockRunDown Then
            Dim f As Boolean = False
            Do While f = False
CANCEL:
                NotGOTO = True
                If MessageBox.Show("เลข " & num & " แทงเกิน " & BlockRunDown & " บาทแน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LOG("เลข " & num & " rundown แทงเกิน " & BlockRunDown & " จริงจำนวน " & price & " User ID : " & รหัสบุคคล & " แผ่นที่ : " & แผ่นที่ & "", True)
                    f = True
                End If
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Always prompts, because it takes no amount, and returns only after Yes; unlike the chk_
    ''' amount checks, it writes no log entry.
    ''' </summary>
    Sub chk_group()
        Dim f As Boolean = False
        Do While f = False
CANCEL:
            NotGOTO = True
            If MessageBox.Show("ถูกหลายกอง แน่ใจที่จะแทง ?", "คำเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                f = True
            End If
        Loop
    End Sub
#End Region
End Class
