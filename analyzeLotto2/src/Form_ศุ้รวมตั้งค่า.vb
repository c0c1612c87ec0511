''' <summary>
''' A dialog that collects three values in Tสู้บน, Tสู้2ล่าง and Tสู้3ล่าง and keeps TT2 showing
''' their sum as any of them changes. Button1, or Enter in Tสู้บน, sets IS_OK and closes only when
''' CHK passes. Button2 clears IS_OK and closes. After the form closes, the caller reads IS_OK to
''' learn whether the input was accepted.
''' </summary>
Public Class Form_ศุ้รวมตั้งค่า
    Public IS_OK As Boolean = False

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CHK() = True Then
            IS_OK = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only Tสู้บน is checked. Empty or non-numeric text shows a message and returns False, so the
    ''' form stays open.
    ''' </summary>
    Public Function CHK() As Boolean

        If Me.Tสู้บน.Text = "" Then
            MessageBox.Show("กรุณาตั้งค่าราคาเคาะ ตั้งแต่ 1 จนถึง 2 หลัก", "Hi-brivavo", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End If

        If Not IsNumeric(Me.Tสู้บน.Text) Then
            MessageBox.Show("กรุณาตั้งค่าราคาเคาะ ตั้งแต่ 1 จนถึง 2 หลักเท่านั้น", "Hi-brivavo", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End If
        Return True
    End Function

    Private Sub Form_ศุ้รวมตั้งค่า_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Tสู้บน_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tสู้บน.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Nothing is safe to pass here because Button1_Click uses neither argument.
            Me.Button1_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub Tสู้บน_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tสู้บน.TextChanged, Tสู้2ล่าง.TextChanged, Tสู้3ล่าง.TextChanged
        ' Each change recomputes the total from all three boxes, not just the one that changed.
        TT2.Text = Cdec2(Tสู้บน.Text, False) + Cdec2(Tสู้2ล่าง.Text, False) + Cdec2(Tสู้3ล่าง.Text, False)
    End Sub

    Private Sub Form_ศุ้รวมตั้งค่า_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IS_OK = False
        ' Focus is set on the timer's first tick, after loading has finished.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so that it acts only once.
        Timer1.Enabled = False
        Tสู้บน.Focus()
        Tสู้บน.SelectAll()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        IS_OK = False
        Me.Close()
    End Sub
End Class
