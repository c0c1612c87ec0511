''' <summary>
''' A small entry dialog that collects four numeric values in the text boxes Tup1, Tdown1, Tup2 and
''' Tdown2. On load a one-shot timer moves focus to Tup1 and checks Lup1's text; if it holds either
''' of two marker words, the dialog shows an error and cancels through Button2's handler, which
''' blanks all four boxes and closes. Enter walks focus from Tup1 to Tdown1, Tup2, Tdown2 and then
''' runs Button1's check. Leaving Tup1 copies its value into whichever of the other three boxes are
''' still empty. Button1 closes the form only when every enabled box is filled and numeric.
''' </summary>
Public Class FrmSP_บนล่างกลับ

    Private Sub FrmImportEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The startup work runs in Timer1_Tick rather than here, so focus and any message box
        ' happen after Load has returned.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Each box is checked in a fixed order: Tup1, Tdown1, Tup2, then Tdown2. The first box that is
    ''' empty or not numeric gets an error and focus, and the form stays open. Disabled boxes are
    ''' skipped entirely. For example, "07" passes while "7a" fails.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If (Tup1.Enabled = True) Then
            If (Tup1.Text = "") Then
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tup1.Focus()
                Exit Sub
            End If
            If (IsNumeric(Tup1.Text) = False) Then ' เช็คต้องเป็น ตัวเลข อาจจะเป็่น เลข สองตัว
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tup1.Focus()
                Exit Sub
            End If
        End If
        If (Tdown1.Enabled = True) Then
            If (Tdown1.Text = "") Then
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tdown1.Focus()
                Exit Sub
            End If
            If (IsNumeric(Tdown1.Text) = False) Then ' เช็คต้องเป็น ตัวเลข อาจจะเป็่น เลข สองตัว
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tdown1.Focus()
                Exit Sub
            End If
        End If
        If (Tup2.Enabled = True) Then
            If (Tup2.Text = "") Then
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tup2.Focus()
                Exit Sub
            End If
            If (IsNumeric(Tup2.Text) = False) Then ' เช็คต้องเป็น ตัวเลข อาจจะเป็่น เลข สองตัว
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tup2.Focus()
                Exit Sub
            End If
        End If
        If (Tdown2.Enabled = True) Then
            If (Tdown2.Text = "") Then
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tdown2.Focus()
                Exit Sub
            End If
            If (IsNumeric(Tdown2.Text) = False) Then ' เช็คต้องเป็น ตัวเลข อาจจะเป็่น เลข สองตัว
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล กรุณาลงข้อมูล ใหม่ด้วย", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Tdown2.Focus()
                Exit Sub
            End If
        End If
        ' The typed values are left in place on close, unlike Button2, which blanks them first.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel blanks all four boxes before closing, so empty text is what a cancelled dialog leaves
    ''' behind. Timer1_Tick also calls this with Nothing arguments, which the handler never reads.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Tup1.Text = ""
        Tup2.Text = ""
        Tdown1.Text = ""
        Tdown2.Text = ""
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this tick run only once per load.
        Timer1.Enabled = False
        Tup1.Focus()

        ' Both branches end the same way, with the error message and then a cancel. The check for
        ' "ล่าง" comes first, and "ตัดโต๊ด" is checked only when it is absent.
        If (Lup1.Text.IndexOf("ล่าง") <> -1) Then
            MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล จะ ตัดโต๊ด ชุดนี้ ยังไง จะ ไม่ปิดหน้าต่าง นี้ ไม่เอา นะ", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Button2_Click(Nothing, Nothing)
        Else
            If (Lup1.Text.IndexOf("ตัดโต๊ด") <> -1) Then
                MessageBox.Show("ท่าน ยังไม่ ได้ลงข้อมูล จะ ตัดโต๊ด ชุดนี้ ยังไง จะ ไม่ปิดหน้าต่าง นี้ ไม่เอา นะ", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Button2_Click(Nothing, Nothing)
            Else
            End If
        End If

    End Sub

    Private Sub Tup1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tup1.KeyDown
        If (e.KeyData = Keys.Enter) Then
            Tdown1.Focus()
        End If
    End Sub

    Private Sub Tdown1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tdown1.KeyDown
        If (e.KeyData = Keys.Enter) Then
            Tup2.Focus()
        End If
    End Sub

    Private Sub Tup2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tup2.KeyDown
        If (e.KeyData = Keys.Enter) Then
            Tdown2.Focus()
        End If
    End Sub

    Private Sub Tdown2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tdown2.KeyDown
        If (e.KeyData = Keys.Enter) Then
            ' Pressing Enter in the last box acts like clicking Button1. If a box fails the check,
            ' focus jumps back to the first bad box.
            Button1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Tup1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tup1.LostFocus
        ' Pressing Enter in Tup1 also moves focus away and fires this, so the copies are already
        ' in place when Tdown1 gets focus. For example, typing "45" and leaving fills only the
        ' still-empty boxes with "45" and leaves boxes that hold values unchanged.
        If (Tup2.Text = "") Then
            Tup2.Text = Tup1.Text
        End If
        If (Tdown1.Text = "") Then
            Tdown1.Text = Tup1.Text
        End If
        If (Tdown2.Text = "") Then
            Tdown2.Text = Tup1.Text
        End If
    End Sub

    Private Sub Tup1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tup1.TextChanged

    End Sub


End Class
