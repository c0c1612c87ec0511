''' <summary>
''' Settings form that loads one row of data_setting2 and several separately stored flags into its
''' controls, then writes them back on save. On load, LOADSettings fills controls from row 0 and
''' copies some of them into shared variables. LoadColor paints the two labels from the shared color
''' values. The load helpers fill further shared variables, which are then copied into controls.
''' save() fixes invalid numbers, builds one UPDATE from the controls and label colors, and copies
''' values into shared variables. It also calls per-setting save helpers and runs the statement
''' last.
''' </summary>
Public Class FrmSettings3

    ''' <summary>
    ''' Escape closes without saving and is reported as handled; other keys go on to the base
    ''' handling and reach the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close() ' this will close the form
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Callers must validate TextBoxDelay first, because CInt on it further down throws on
    ''' non-numeric text; ButtonX1 does this before calling.
    ''' </summary>
    Public Sub save()

        ' Bad entries are replaced with defaults before anything is written. For example, a timer
        ' of "abc" becomes 30 and "-5" passes IsNumeric but fails the <= 0 check, also becoming
        ' 30. TextARTgroup only gets the numeric fallback of 0, so a negative value is kept.
        If IsNumeric(TextARTgroup.Text) = False Then TextARTgroup.Text = 0
        If TextARTgroup.Text = "" Then TextARTgroup.Text = 0

        If IsNumeric(TextBoxTimer.Text) = False Then TextBoxTimer.Text = 30
        If TextBoxTimer.Text = "" Then TextBoxTimer.Text = 30
        If CDec(TextBoxTimer.Text) <= 0 Then TextBoxTimer.Text = 30

        If IsNumeric(TextBoxTimer2.Text) = False Then TextBoxTimer2.Text = 10
        If TextBoxTimer2.Text = "" Then TextBoxTimer2.Text = 10
        If CDec(TextBoxTimer2.Text) <= 0 Then TextBoxTimer2.Text = 10


        ' Every value is concatenated as quoted text, with Boolean Checked values rendered as True
        ' or False. There is no WHERE clause, so every row of data_setting2 receives these values.
        Dim Sql As String = "UPDATE data_setting2 SET "
        Sql &= "Column31='" & Me.CheckBoxX2.Checked & "' "
        Sql &= ",Column35='" & Me.CheckBoxX4.Checked & "' "
        Sql &= ",Column42='" & Me.CheckBoxX5.Checked & "' "
        Sql &= ",Column50='" & Me.CheckBoxX6.Checked & "' "
        Sql &= ",Column52='" & Me.CheckBoxX7.Checked & "' "
        Sql &= ",Column55='" & Me.CheckBoxX8.Checked & "' "
        Sql &= ",Column57='" & Me.CheckBoxX9.Checked & "' "
        Sql &= ",Column60='" & Me.CheckBoxX10.Checked & "' "
        ' The combo's SelectedIndex is stored rather than its text, and it is -1 when nothing is
        ' selected.
        Sql &= ",Column62='" & Me.Combo_ปัดเลข.SelectedIndex & "' "
        Sql &= ",Column63='" & Me.TextARTgroup.Text & "' "
        Sql &= ",Column64='" & Me.TextBoxTimer.Text & "' "
        Sql &= ",Column68='" & Me.TextBoxTimer2.Text & "' "
        ' The label fore colors serve as the storage for the chosen colors, written as separate
        ' 0–255 channels.
        Sql &= ",Column72='" & Label1.ForeColor.R & "' "
        Sql &= ",Column73='" & Label1.ForeColor.G & "' "
        Sql &= ",Column74='" & Label1.ForeColor.B & "' "
        Sql &= ",Column75='" & Label2.ForeColor.R & "' "
        Sql &= ",Column76='" & Label2.ForeColor.G & "' "
        Sql &= ",Column77='" & Label2.ForeColor.B & "' "
        Sql &= ",Column78='" & CheckBoxX11.Checked & "' "
        Sql &= ",Column80='" & CheckBoxGarph.Checked & "' "
        Sql &= ",Column81='" & convert1.Checked & "' "
        Sql &= ",Column82='" & convert2.Checked & "' "
        Sql &= ",Column83='" & convert3.Checked & "' "
        Sql &= ",Column84='" & convert4.Checked & "' "
        Sql &= ",Column85='" & Check3upto3tod.Checked & "' "
        Sql &= ",Column86='" & Check3todto3up.Checked & "' "
        Sql &= ",Column87='" & CheckBoxkeep0.Checked & "' "
        ไม่แสดงยอดเก็บ0 = CheckBoxkeep0.Checked
        ' Column29 is stored as '1' or '0' rather than True or False, because LOADSettings
        ' compares it with 1.
        If Me.CheckBoxX1.Checked = True Then
            Sql &= ",Column29='1' "
            SUMTOD = 1
        Else
            Sql &= ",Column29='0' "
            SUMTOD = 0
        End If
        Sql &= ",Column91='" & Me.CheckBoxChangeAuto.Checked & "' "
        ปิดระบบดูเลขในหน้ากรอกตัวเลข = Me.CheckBoxChangeAuto.Checked
        แปลงเลข_2โต๊ด = Me.convert1.Checked
        แปลงเลข_วิ่งบน = Me.convert2.Checked
        แปลงเลข_วิ่งล่าง = Me.convert3.Checked
        แปลงเลข_3โต๊ด = Me.convert4.Checked
        Auto_3UPto3TOD = Me.Check3upto3tod.Checked
        Auto_3TODto3UP = Me.Check3todto3up.Checked
        ตัดแบบรวม = CheckBoxX7.Checked
        ShowRows = Me.CheckBoxX11.Checked
        เรียงเลข = CheckBoxX6.Checked
        ปุ่มแทรกแถว = Me.CheckBoxX8.Checked
        ' This takes TextBoxTimer2's text after the defaulting above, so it is never empty or
        ' non-positive here.
        TimeCount = Me.TextBoxTimer2.Text

        แสดงสีตามรายชื่อ = Me.CheckBoxX10.Checked

        ให้ตัดยอดรายบุคคลได้ = Me.CheckBoxcutCust.Checked
        ' Some settings bypass the UPDATE and are persisted through their own save helpers, each
        ' paired with its shared variable.
        savecutcust(CheckBoxcutCust.Checked)

        ปัดเลข = Combo_ปัดเลข.SelectedIndex

        savesaveSound(Me.CheckBoxX12.Checked)
        USE_SAVE_SOUND = Me.CheckBoxX12.Checked
        GarphCUTMode = Me.CheckBoxGarph.Checked
        saveNormalSound(Me.CheckBoxautoSound.Checked)
        USE_SOUND_THREAD = Me.CheckBoxautoSound.Checked
        savesaveบนล่าง(Me.CheckBoxX13.Checked)
        ระบบบนไม่เอาตัวล่าง = Me.CheckBoxX13.Checked
        คัดลอกโต๊ดเป็นกลับ = Me.CheckBox21.Checked
        คัดลอก2กลับเป็นโต๊ด = Me.CheckBox22.Checked
        saveคัดลอก1(Me.CheckBox21.Checked)
        saveคัดลอก2(Me.CheckBox22.Checked)
        savecalthread(Me.CheckBox26.Checked)

        ใช่คำนวนแบบใหม่ = Me.CheckBox26.Checked

        ' CInt rounds a fractional entry, so "2.6" is saved as 3.
        saveDelay(CInt(Me.TextBoxDelay.Text))
        save19(Me.CheckBox19.Checked)


        If Me.CheckBoxX1.Checked = True Then
            SUMTOD = 1
        Else
            SUMTOD = 0
        End If
        ' The statement runs only after all shared variables and helper saves are done.
        connect(Sql)
    End Sub
    Private Sub FrmSettings2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub
    ''' <summary>
    ''' Order matters here. The load helpers set the shared variables that the assignments below
    ''' copy into controls, so they must run before those assignments.
    ''' </summary>
    Private Sub FrmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        LOADSettings()
        LoadColor()

        loadSaveSound()
        loadNormalSound()
        loadSaveบนล่าง()
        load19()
        loadคัดลอก1()
        loadคัดลอก2()
        loadcalthread()
        loadcutcust()
        Me.CheckBoxcutCust.Checked = ให้ตัดยอดรายบุคคลได้
        ' The cut-customer flag is written back right after loading it.
        savecutcust(CheckBoxcutCust.Checked)


        Me.CheckBoxX12.Checked = USE_SAVE_SOUND
        Me.CheckBoxX13.Checked = ระบบบนไม่เอาตัวล่าง

        Me.CheckBoxautoSound.Checked = USE_SOUND_THREAD
        Me.CheckBox19.Checked = Lotto_not

        Me.TextBoxDelay.Text = delayKey

        ' Setting a SelectedIndex outside -1 through item count minus one throws
        ' ArgumentOutOfRangeException.
        Me.Combo_ปัดเลข.SelectedIndex = ปัดเลข
        Me.CheckBox21.Checked = คัดลอกโต๊ดเป็นกลับ
        Me.CheckBox22.Checked = คัดลอก2กลับเป็นโต๊ด
        Me.CheckBox26.Checked = ใช่คำนวนแบบใหม่
        Me.CheckBoxGarph.Checked = GarphCUTMode
    End Sub


    Sub LoadColor()
        ' CByte converts the stored channel values, for example "99" to 99. A value outside 0–255
        ' throws OverflowException.
        Label1.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Label2.ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
    End Sub
    Sub LOADSettings()
        ' Only the first row is read, so an empty table throws when the row is accessed. Boolean
        ' columns convert from their stored True/False text.
        Dim db As DataSet = connect("SELECT * FROM data_setting2")

        If db.Tables(0).Rows(0).Item("Column29") = 1 Then
            Me.CheckBoxX1.Checked = True
        Else
            Me.CheckBoxX1.Checked = False
        End If
        Me.TextARTgroup.Text = db.Tables(0).Rows(0).Item("Column63")
        Me.TextBoxTimer.Text = db.Tables(0).Rows(0).Item("Column64")
        Me.TextBoxTimer2.Text = db.Tables(0).Rows(0).Item("Column68")

        Me.CheckBoxX2.Checked = db.Tables(0).Rows(0).Item("Column31")
        Me.CheckBoxX4.Checked = db.Tables(0).Rows(0).Item("Column35")
        Me.CheckBoxX5.Checked = db.Tables(0).Rows(0).Item("Column42")
        Me.CheckBoxX6.Checked = db.Tables(0).Rows(0).Item("Column50")
        Me.CheckBoxX7.Checked = db.Tables(0).Rows(0).Item("Column52")
        Me.CheckBoxX8.Checked = db.Tables(0).Rows(0).Item("Column55")
        Me.CheckBoxX9.Checked = db.Tables(0).Rows(0).Item("Column57")
        Me.CheckBoxX10.Checked = db.Tables(0).Rows(0).Item("Column60")
        Me.CheckBoxX11.Checked = db.Tables(0).Rows(0).Item("Column78")
        ' These four columns are read inside Try blocks, and if reading one fails its checkbox
        ' keeps its designer value.
        Try : Me.convert1.Checked = db.Tables(0).Rows(0).Item("Column81") : Catch ex As Exception : End Try
        Try : Me.convert2.Checked = db.Tables(0).Rows(0).Item("Column82") : Catch ex As Exception : End Try
        Try : Me.convert3.Checked = db.Tables(0).Rows(0).Item("Column83") : Catch ex As Exception : End Try
        Try : Me.convert4.Checked = db.Tables(0).Rows(0).Item("Column84") : Catch ex As Exception : End Try

        Me.CheckBoxChangeAuto.Checked = db.Tables(0).Rows(0).Item("Column91")
        ปิดระบบดูเลขในหน้ากรอกตัวเลข = Me.CheckBoxChangeAuto.Checked
        แปลงเลข_2โต๊ด = Me.convert1.Checked
        แปลงเลข_วิ่งบน = Me.convert2.Checked
        แปลงเลข_วิ่งล่าง = Me.convert3.Checked
        แปลงเลข_3โต๊ด = Me.convert4.Checked
        Me.Check3upto3tod.Checked = db.Tables(0).Rows(0).Item("Column85")
        Me.Check3todto3up.Checked = db.Tables(0).Rows(0).Item("Column86")
        Me.CheckBoxkeep0.Checked = db.Tables(0).Rows(0).Item("Column87")
        ไม่แสดงยอดเก็บ0 = db.Tables(0).Rows(0).Item("Column87")


    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    ''' <summary>
    ''' Only the delay field is checked before saving. "" and "abc" show the number prompt, and "0"
    ''' or "0.4" (CInt gives 0) show the must-be-greater-than-0 error. A valid entry such as "5"
    ''' saves, confirms and closes the form.
    ''' </summary>
    Private Sub ButtonX1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If Me.TextBoxDelay.Text = "" Then
            MessageBox.Show("กรอก ตัวเลข", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf IsNumeric(Me.TextBoxDelay.Text) = False Then
            MessageBox.Show("กรอก ตัวเลข", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf CInt(Me.TextBoxDelay.Text) <= 0 Then
            MessageBox.Show("ตัวเลข ต้อง มากกว่า 0", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            save()
            MessageBox.Show("บันทึกเรียบร้อย", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Opens the header settings form modally over this one.
        FrmSettingsHead.ShowDialog()
    End Sub

    ''' <summary>
    ''' A picker change only updates the shared color values and repaints the label. The database
    ''' gets the color when save reads it back from the label.
    ''' </summary>
    Private Sub ColorPickerDropDown1_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1.SelectedColorChanged
        Color1_R = C1.SelectedColor.R
        Color1_G = C1.SelectedColor.G
        Color1_B = C1.SelectedColor.B
        LoadColor()
    End Sub

    Private Sub C2_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C2.SelectedColorChanged
        Color2_R = C2.SelectedColor.R
        Color2_G = C2.SelectedColor.G
        Color2_B = C2.SelectedColor.B
        LoadColor()
    End Sub

    ''' <summary>
    ''' Resets both colors to fixed defaults, assigned as text that LoadColor converts with CByte.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Color1_R = "0"
        Color1_G = "99"
        Color1_B = "0"
        Color2_R = "184"
        Color2_G = "31"
        Color2_B = "112"
        LoadColor()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Using disposes the test form once its dialog closes.
        Using F As New FormTestSound
            F.ShowDialog()
        End Using

    End Sub

    Private Sub CheckBoxChangeAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxChangeAuto.CheckedChanged

    End Sub
End Class
