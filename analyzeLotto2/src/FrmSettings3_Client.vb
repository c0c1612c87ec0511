''' <summary>
''' Modal settings dialog for sound, copy and delay options. On load it calls each load routine,
''' then fills the checkboxes and the delay box from the shared globals. The Save button validates
''' the delay text and then calls save(), which stores each option and updates its global before the
''' form closes. Escape and the close button close it without saving.
''' </summary>
Public Class FrmSettings3_Client

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape is handled here before any focused control sees it, so the form closes with
        ' nothing saved; returning True marks the key as handled.
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Sub save()
        savesaveSound(CheckBoxX12.Checked)
        USE_SAVE_SOUND = CheckBoxX12.Checked

        saveNormalSound(CheckBoxSound.Checked)
        USE_SOUND_THREAD = CheckBoxSound.Checked

        savesaveบนล่าง(CheckBoxX13.Checked)
        ระบบบนไม่เอาตัวล่าง = CheckBoxX13.Checked

        คัดลอกโต๊ดเป็นกลับ = CheckBox21.Checked
        คัดลอก2กลับเป็นโต๊ด = CheckBox22.Checked

        saveคัดลอก1(CheckBox21.Checked)
        saveคัดลอก2(CheckBox22.Checked)

        ' CInt relies on ButtonX1 having already checked the delay text.
        saveDelay(CInt(TextBoxDelay.Text))

        save19(CheckBox19.Checked)

    End Sub
    Private Sub FrmSettings2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FrmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True


        ' The load calls all run before the assignments below, which copy the shared globals into
        ' the controls.
        loadSaveSound()

        loadNormalSound()

        loadSaveบนล่าง()

        load19()

        loadคัดลอก1()
        loadคัดลอก2()


        CheckBoxX12.Checked = USE_SAVE_SOUND

        CheckBoxX13.Checked = ระบบบนไม่เอาตัวล่าง

        CheckBox19.Checked = Lotto_not

        TextBoxDelay.Text = CStr(delayKey)


        CheckBoxSound.Checked = USE_SOUND_THREAD
        CheckBox21.Checked = คัดลอกโต๊ดเป็นกลับ
        CheckBox22.Checked = คัดลอก2กลับเป็นโต๊ด

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Checks run in order: empty, then non-numeric, then not positive. For example, "0" is
        ' numeric but is rejected as not positive, while "2.5" passes and CInt rounds it to 2.
        If TextBoxDelay.Text = "" Then
            MessageBox.Show("กรุณาใส่จำนวนรอบการคำนวณใหม่ (1000 ต่อ 1 วิ)", "คำแนะนำ", MessageBoxButtons.OK, MessageBoxIcon.Error)


        ElseIf Not IsNumeric(TextBoxDelay.Text) Then
            MessageBox.Show("กรุณาใส่จำนวนรอบการคำนวณใหม่ (1000 ต่อ 1 วิ)", "คำแนะนำ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf CInt(TextBoxDelay.Text) <= 0 Then
            MessageBox.Show("จำนวนรอบข้อมูล ใหม่ต้องเป็น(บวก) เท่านั้น (เลขคำนวณใหม่ ค่าสูงไม่ดี ทำให้โปรแกรมค้าง)", "คำแนะนำ", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else

            save()

            MessageBox.Show("บันทึกเสร็จแล้ว", "บันทึก", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Using disposes the test form once its modal dialog returns.
        Using f As New FormTestSound
            f.ShowDialog()
        End Using
    End Sub
End Class
