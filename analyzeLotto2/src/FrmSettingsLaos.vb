' Edits the settings row of table lotto_rate_laos whose id is 'N1', shown in 24 text boxes: a base
' group and a matching group whose names end in _SEND. On load, LoadDA reads the row through
' connect and copies each column into its box. Up, Down and Enter move focus around a fixed ring
' of boxes, with the last _SEND box leading back to PRICE. The save button runs chk, which needs
' every box to hold numeric text, and only then calls save, which writes all 24 values back in one
' REPLACE between START TRANSACTION and COMMIT and closes the form. Escape and ButtonX2 close the
' form without writing.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
''' <summary>
''' The text boxes are the only state; values pass between them and the table only in LoadDA
''' (reading) and save (writing).
''' </summary>
Public Class FrmSettingsLaos

    ''' <summary>
    ''' First stop of the focus ring: Up wraps to PRICE_2_BACK_SEND, the last stop, and Enter or
    ''' Down go to PER. KeyData includes modifier keys, so Shift+Down or Ctrl+Enter match no branch
    ''' and leave focus where it is; since KeyData holds one value, at most one branch runs.
    ''' </summary>
    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_2_BACK_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) Then
            Me.PER.Focus()
        End If
        If (e.KeyData = Keys.Down) Then
            Me.PER.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ring step: Up goes back to PER, Enter or Down go on to PRICE_4_TOD.
    ''' </summary>
    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_4_FRONT.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PER.Focus()
        End If
        If (e.KeyData = Keys.Enter) Then
            Me.PRICE_4_TOD.Focus()
        End If
        If (e.KeyData = Keys.Down) Then
            Me.PRICE_4_TOD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ring step between PRICE_4_FRONT (Up) and PRICE_3_FRONT (Enter or Down).
    ''' </summary>
    Private Sub TextBoxX3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_4_TOD.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_4_FRONT.Focus()
        End If
        If (e.KeyData = Keys.Enter) Then
            Me.PRICE_3_FRONT.Focus()
        End If
        If (e.KeyData = Keys.Down) Then
            Me.PRICE_3_FRONT.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ring step between PRICE_4_TOD (Up) and PRICE_3_BACK (Enter or Down).
    ''' </summary>
    Private Sub TextBoxX4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_FRONT.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_4_TOD.Focus()
        End If
        If (e.KeyData = Keys.Enter) Then
            Me.PRICE_3_BACK.Focus()
        End If
        If (e.KeyData = Keys.Down) Then
            Me.PRICE_3_BACK.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ring step between PRICE_3_FRONT (Up) and PRICE_3_TOD (Enter or Down).
    ''' </summary>
    Private Sub TextBoxX5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_BACK.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_3_FRONT.Focus()
        End If
        If (e.KeyData = Keys.Enter) Then
            Me.PRICE_3_TOD.Focus()
        End If
        If (e.KeyData = Keys.Down) Then
            Me.PRICE_3_TOD.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ring step between PRICE_3_BACK (Up) and PRICE_2_FRONT (Enter or Down); the PRICE_3_TOD_F,
    ''' PRICE_2_KAB_F and PRICE_2_KAB_B boxes and their _SEND pairs are not on the ring and are
    ''' reached by mouse or Tab.
    ''' </summary>
    Private Sub TextBoxX6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_TOD.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_3_BACK.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_2_FRONT.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Does nothing, so closing never prompts: edits not yet written by save are dropped whether
    ''' the form closes through Escape, ButtonX2 or the window frame.
    ''' </summary>
    Private Sub FrmSettingsLaos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Fills the boxes from the table before the form is first shown.
    ''' </summary>
    Private Sub FrmWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDA()

    End Sub

    ''' <summary>
    ''' Copies row 0 of the query result into the 24 boxes, one column per box with the same name,
    ''' then puts the cursor on PRICE. Any exception, such as no matching row or a value that cannot
    ''' convert to text, is swallowed, so the form still opens and the user sees partial or empty
    ''' boxes instead of an error.
    ''' </summary>
    Public Sub LoadDA()
        Try
            ' Only Rows(0) is read below, so any further rows with the same id are ignored, and
            ' zero rows raise an index error that the Catch absorbs.
            Dim ds As DataSet = connect("SELECT * FROM `lotto_rate_laos` WHERE `id` = 'N1'")

            ' Assignments run top to bottom and stop at the first failure: if, say, the
            ' PRICE_3_FRONT column fails, PRICE through PRICE_4_TOD are already filled while
            ' PRICE_3_FRONT and every later box keep their designer text.
            Me.PRICE.Text = ds.Tables(0).Rows(0)("PRICE")

            Me.PER.Text = ds.Tables(0).Rows(0)("PER")

            Me.PRICE_4_FRONT.Text = ds.Tables(0).Rows(0)("PRICE_4_FRONT")

            Me.PRICE_4_TOD.Text = ds.Tables(0).Rows(0)("PRICE_4_TOD")

            Me.PRICE_3_FRONT.Text = ds.Tables(0).Rows(0)("PRICE_3_FRONT")

            Me.PRICE_3_BACK.Text = ds.Tables(0).Rows(0)("PRICE_3_BACK")

            Me.PRICE_3_TOD.Text = ds.Tables(0).Rows(0)("PRICE_3_TOD")

            Me.PRICE_2_FRONT.Text = ds.Tables(0).Rows(0)("PRICE_2_FRONT")

            Me.PRICE_2_BACK.Text = ds.Tables(0).Rows(0)("PRICE_2_BACK")

            Me.PRICE_3_TOD_F.Text = ds.Tables(0).Rows(0)("PRICE_3_TOD_F")

            Me.PRICE_2_KAB_F.Text = ds.Tables(0).Rows(0)("PRICE_2_KAB_F")

            Me.PRICE_2_KAB_B.Text = ds.Tables(0).Rows(0)("PRICE_2_KAB_B")

            '-------------------- กดส่ง ------------------------------
            Me.PRICE_SEND.Text = ds.Tables(0).Rows(0)("PRICE_SEND")

            Me.PER_SEND.Text = ds.Tables(0).Rows(0)("PER_SEND")

            Me.PRICE_4_FRONT_SEND.Text = ds.Tables(0).Rows(0)("PRICE_4_FRONT_SEND")

            Me.PRICE_4_TOD_SEND.Text = ds.Tables(0).Rows(0)("PRICE_4_TOD_SEND")

            Me.PRICE_3_FRONT_SEND.Text = ds.Tables(0).Rows(0)("PRICE_3_FRONT_SEND")

            Me.PRICE_3_BACK_SEND.Text = ds.Tables(0).Rows(0)("PRICE_3_BACK_SEND")

            Me.PRICE_3_TOD_SEND.Text = ds.Tables(0).Rows(0)("PRICE_3_TOD_SEND")

            Me.PRICE_2_FRONT_SEND.Text = ds.Tables(0).Rows(0)("PRICE_2_FRONT_SEND")

            Me.PRICE_2_BACK_SEND.Text = ds.Tables(0).Rows(0)("PRICE_2_BACK_SEND")

            Me.PRICE_3_TOD_F_SEND.Text = ds.Tables(0).Rows(0)("PRICE_3_TOD_F_SEND")

            Me.PRICE_2_KAB_F_SEND.Text = ds.Tables(0).Rows(0)("PRICE_2_KAB_F_SEND")

            Me.PRICE_2_KAB_B_SEND.Text = ds.Tables(0).Rows(0)("PRICE_2_KAB_B_SEND")

        Catch ex As Exception
        End Try
        ' Outside the Try, so focus moves to PRICE whether or not loading succeeded.
        Me.PRICE.Focus()
    End Sub


    ''' <summary>
    ''' Checks the boxes in a fixed order and stops at the first bad one, showing a message for that
    ''' field and returning False; True comes back only after all of them pass. Each field gets an
    ''' empty test before IsNumeric, so "" draws the must-be-filled message and "12a" the
    ''' must-be-a-number message.
    ''' </summary>
    Public Function chk() As Boolean
        If PRICE.Text = "" Then
            MessageBox.Show("ราคาจ่ายกรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE.Text) Then
            MessageBox.Show("ราคาจ่ายจะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PER.Text = "" Then
            MessageBox.Show("ส่วนลดกรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PER.Text) Then
            MessageBox.Show("ส่วนลดจะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        ' PER_SEND is tested here, next to PER, and again with the rest of the _SEND group further
        ' down.
        If PER_SEND.Text = "" Then
            MessageBox.Show("ส่วนลดกรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PER_SEND.Text) Then
            MessageBox.Show("ส่วนลดจะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_4_FRONT.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวบน (หน้า) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_4_FRONT.Text) Then
            MessageBox.Show("จ่าย 2 ตัวบน (หน้า) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_4_TOD.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวบน (หลัง) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_4_TOD.Text) Then
            MessageBox.Show("จ่าย 2 ตัวบน (หลัง) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_3_FRONT.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวบน (หน้า) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_FRONT.Text) Then
            MessageBox.Show("จ่าย 3 ตัวบน (หน้า) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_3_BACK.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวบน (หลัง) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_BACK.Text) Then
            MessageBox.Show("จ่าย 3 ตัวบน (หลัง) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_3_TOD.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ด กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_TOD.Text) Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ด จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_FRONT.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวหน้า กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_FRONT.Text) Then
            MessageBox.Show("จ่าย 2 ตัวหน้า จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_BACK.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวหลัง กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_BACK.Text) Then
            MessageBox.Show("จ่าย 2 ตัวหลัง จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_3_TOD_F.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ดหน้า กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_TOD_F.Text) Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ดหน้า จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_KAB_F.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวชนหน้า กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_KAB_F.Text) Then
            MessageBox.Show("จ่าย 2 ตัวชนหน้า จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_KAB_B.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวชนหลัง กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_KAB_B.Text) Then
            MessageBox.Show("จ่าย 2 ตัวชนหลัง จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        ' From here the _SEND boxes are checked; their messages reuse the texts of the matching
        ' base fields, so the same message can come from either group.
        If PRICE_SEND.Text = "" Then
            MessageBox.Show("ราคาจ่ายกรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_SEND.Text) Then
            MessageBox.Show("ราคาจ่ายจะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PER_SEND.Text = "" Then
            MessageBox.Show("ส่วนลดกรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PER_SEND.Text) Then
            MessageBox.Show("ส่วนลดจะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_4_FRONT_SEND.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวบน (หน้า) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_4_FRONT_SEND.Text) Then
            MessageBox.Show("จ่าย 2 ตัวบน (หน้า) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_4_TOD_SEND.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวบน (หลัง) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_4_TOD_SEND.Text) Then
            MessageBox.Show("จ่าย 2 ตัวบน (หลัง) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        '******* จ่าย 3 ตัว
        If PRICE_3_FRONT_SEND.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวบน (หน้า) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_FRONT_SEND.Text) Then
            MessageBox.Show("จ่าย 3 ตัวบน (หน้า) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_3_BACK_SEND.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวบน (หลัง) กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_BACK_SEND.Text) Then
            MessageBox.Show("จ่าย 3 ตัวบน (หลัง) จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_3_TOD_SEND.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ด กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_TOD_SEND.Text) Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ด จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_FRONT_SEND.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวหน้า กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_FRONT_SEND.Text) Then
            MessageBox.Show("จ่าย 2 ตัวหน้า จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_BACK_SEND.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวหลัง กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_BACK_SEND.Text) Then
            MessageBox.Show("จ่าย 2 ตัวหลัง จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_3_TOD_F_SEND.Text = "" Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ดหน้า กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_3_TOD_F_SEND.Text) Then
            MessageBox.Show("จ่าย 3 ตัวโต๊ดหน้า จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_KAB_F_SEND.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวชนหน้า กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_KAB_F_SEND.Text) Then
            MessageBox.Show("จ่าย 2 ตัวชนหน้า จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_KAB_B_SEND.Text = "" Then
            MessageBox.Show("จ่าย 2 ตัวชนหลัง กรุณาระบุครับ")
            Return False
        End If

        If Not IsNumeric(PRICE_2_KAB_B_SEND.Text) Then
            MessageBox.Show("จ่าย 2 ตัวชนหลัง จะต้องเป็นตัวเลขเท่านั้น")
            Return False
        End If

        ' Reached only when every box tested above holds non-empty numeric text.
        Return True
    End Function

    ''' <summary>
    ''' Writes all 24 boxes to the 'N1' row and closes the form. It does no checking of its own;
    ''' ButtonX1_Click runs chk first, and any other caller needs to do the same.
    ''' </summary>
    Public Sub save()
        ' Moving focus off the text box being edited lets that box's focus-change events run
        ' before its Text is read below.
        ButtonX1.Focus()
        Dim Q As String

        ' The statements are sent in order START TRANSACTION, REPLACE, COMMIT, so the REPLACE sits
        ' between the two.
        connect("START TRANSACTION;")

        ' REPLACE uses the id value to find the row to overwrite, so a save writes over the same
        ' row that LoadDA reads.
        Q = "REPLACE INTO `lotto_rate_laos`"
        ' Columns and values are matched by position, so this list and the VALUES list must keep
        ' the same order: 25 entries each, id first and then 24 boxes.
        Q = Q & "(`id`"
        Q = Q & ",`PRICE`"
        Q = Q & ",`PER`"
        Q = Q & ",`PRICE_4_FRONT`"
        Q = Q & ",`PRICE_4_TOD`"
        Q = Q & ",`PRICE_3_FRONT`"
        Q = Q & ",`PRICE_3_BACK`"
        Q = Q & ",`PRICE_3_TOD`"
        Q = Q & ",`PRICE_2_FRONT`"
        Q = Q & ",`PRICE_2_BACK`"
        ' PER_SEND comes before PRICE_SEND here, unlike the base pair and the form's order; the
        ' VALUES list uses the same order (PER_SEND at position 11, PRICE_SEND at 12).
        Q = Q & ",`PER_SEND`"
        Q = Q & ",`PRICE_SEND`"
        Q = Q & ",`PRICE_4_FRONT_SEND`"
        Q = Q & ",`PRICE_4_TOD_SEND`"
        Q = Q & ",`PRICE_3_FRONT_SEND`"
        Q = Q & ",`PRICE_3_BACK_SEND`"
        Q = Q & ",`PRICE_3_TOD_SEND`"
        Q = Q & ",`PRICE_2_FRONT_SEND`"
        Q = Q & ",`PRICE_2_BACK_SEND`"
        ' The three PRICE_3_TOD_F / PRICE_2_KAB_F / PRICE_2_KAB_B columns sit after the whole
        ' _SEND block at positions 20 to 22, and their _SEND pairs at 23 to 25.
        Q = Q & ",`PRICE_3_TOD_F`"
        Q = Q & ",`PRICE_2_KAB_F`"
        Q = Q & ",`PRICE_2_KAB_B`"
        Q = Q & ",`PRICE_3_TOD_F_SEND`"
        Q = Q & ",`PRICE_2_KAB_F_SEND`"
        Q = Q & ",`PRICE_2_KAB_B_SEND`"
        Q = Q & ")"
        Q = Q & " VALUES"
        Q = Q & "("
        ' Fixed key 'N1', the same id LoadDA selects.
        Q = Q & "'N1'"
        ' Each box's text goes in between single quotes, so values are sent as quoted literals;
        ' after chk they are numeric strings.
        Q = Q & ",'" & PRICE.Text & "'"
        Q = Q & ",'" & PER.Text & "'"
        Q = Q & ",'" & PRICE_4_FRONT.Text & "'"
        Q = Q & ",'" & PRICE_4_TOD.Text & "'"
        Q = Q & ",'" & PRICE_3_FRONT.Text & "'"
        Q = Q & ",'" & PRICE_3_BACK.Text & "'"
        Q = Q & ",'" & PRICE_3_TOD.Text & "'"
        Q = Q & ",'" & PRICE_2_FRONT.Text & "'"
        Q = Q & ",'" & PRICE_2_BACK.Text & "'"
        ' Position 11, pairing with the PER_SEND column above.
        Q = Q & ",'" & PER_SEND.Text & "'"
        Q = Q & ",'" & PRICE_SEND.Text & "'"
        Q = Q & ",'" & PRICE_4_FRONT_SEND.Text & "'"
        Q = Q & ",'" & PRICE_4_TOD_SEND.Text & "'"
        Q = Q & ",'" & PRICE_3_FRONT_SEND.Text & "'"
        Q = Q & ",'" & PRICE_3_BACK_SEND.Text & "'"
        Q = Q & ",'" & PRICE_3_TOD_SEND.Text & "'"
        Q = Q & ",'" & PRICE_2_FRONT_SEND.Text & "'"
        Q = Q & ",'" & PRICE_2_BACK_SEND.Text & "'"
        ' Position 20, pairing with PRICE_3_TOD_F; the VALUES list follows the column list here
        ' too.
        Q = Q & ",'" & PRICE_3_TOD_F.Text & "'"
        Q = Q & ",'" & PRICE_2_KAB_F.Text & "'"
        Q = Q & ",'" & PRICE_2_KAB_B.Text & "'"
        Q = Q & ",'" & PRICE_3_TOD_F_SEND.Text & "'"
        Q = Q & ",'" & PRICE_2_KAB_F_SEND.Text & "'"
        Q = Q & ",'" & PRICE_2_KAB_B_SEND.Text & "'"
        Q = Q & ")"
        ' The result of connect is not used here; only the statement's effect on the table
        ' matters.
        connect(Q)
        ' COMMIT is sent only after the REPLACE call has returned.
        connect("COMMIT;")

        ' The confirmation and Close happen only after all three connect calls return, so a closed
        ' form means the statements were sent.
        MessageBox.Show("แก้ไขข้อมูลแล้ว", "แก้ไขข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form from any focused control and is reported as handled; every other
    ''' key carries on to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' chk must pass before save runs; on the first failing field chk has already shown its message
    ''' and nothing is written.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If chk() Then
            save()
        End If
    End Sub


    ''' <summary>
    ''' Ring step between PRICE_3_TOD (Up) and PRICE_2_BACK (Enter or Down).
    ''' </summary>
    Private Sub N2_FRONT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_2_FRONT.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_3_TOD.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_2_BACK.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Last base box: Enter or Down cross into the _SEND group at PRICE_SEND, and Up returns to
    ''' PRICE_2_FRONT.
    ''' </summary>
    Private Sub N2_BACK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_2_BACK.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_2_FRONT.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_SEND.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Second ring stop: Up returns to PRICE, Enter or Down go to PRICE_4_FRONT.
    ''' </summary>
    Private Sub PER_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PER.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_4_FRONT.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving; FormClosing adds no prompt, so unsaved edits are lost.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This and the other empty TextChanged handlers have no effect; box contents matter only when
    ''' chk and save read them.
    ''' </summary>
    Private Sub PER_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PER.TextChanged

    End Sub

    ''' <summary>
    ''' Ring step between PRICE_SEND (Up) and PRICE_4_FRONT_SEND (Enter or Down), following the form
    ''' order rather than the column order used in save.
    ''' </summary>
    Private Sub PER_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PER_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_4_FRONT_SEND.Focus()
        End If
    End Sub

    Private Sub PER_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PER_SEND.TextChanged

    End Sub

    Private Sub PRICE_4_FRONT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_4_FRONT.TextChanged

    End Sub

    Private Sub PRICE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE.TextChanged

    End Sub

    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub

    Private Sub PRICE_2_BACK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_2_BACK.TextChanged

    End Sub

    ''' <summary>
    ''' First _SEND stop: Up goes back into the base group at PRICE_2_BACK, and Enter or Down go to
    ''' PER_SEND.
    ''' </summary>
    Private Sub PRICE_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_2_BACK.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PER_SEND.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Ring step between PER_SEND (Up) and PRICE_4_TOD_SEND (Enter or Down).
    ''' </summary>
    Private Sub PRICE_4_FRONT_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_4_FRONT_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PER_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_4_TOD_SEND.Focus()
        End If
    End Sub

    Private Sub PRICE_4_FRONT_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_4_FRONT_SEND.TextChanged

    End Sub

    ''' <summary>
    ''' Ring step between PRICE_4_FRONT_SEND (Up) and PRICE_3_FRONT_SEND (Enter or Down).
    ''' </summary>
    Private Sub PRICE_4_TOD_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_4_TOD_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_4_FRONT_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_3_FRONT_SEND.Focus()
        End If
    End Sub

    Private Sub PRICE_4_TOD_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_4_TOD_SEND.TextChanged

    End Sub

    ''' <summary>
    ''' Ring step between PRICE_4_TOD_SEND (Up) and PRICE_3_BACK_SEND (Enter or Down).
    ''' </summary>
    Private Sub PRICE_3_FRONT_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_FRONT_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_4_TOD_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_3_BACK_SEND.Focus()
        End If
    End Sub

    Private Sub PRICE_3_FRONT_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_3_FRONT_SEND.TextChanged

    End Sub

    ''' <summary>
    ''' Ring step between PRICE_3_FRONT_SEND (Up) and PRICE_3_TOD_SEND (Enter or Down).
    ''' </summary>
    Private Sub PRICE_3_BACK_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_BACK_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_3_FRONT_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_3_TOD_SEND.Focus()
        End If
    End Sub

    Private Sub PRICE_3_BACK_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_3_BACK_SEND.TextChanged

    End Sub

    ''' <summary>
    ''' Ring step between PRICE_3_BACK_SEND (Up) and PRICE_2_FRONT_SEND (Enter or Down).
    ''' </summary>
    Private Sub PRICE_3_TOD_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_TOD_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_3_BACK_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_2_FRONT_SEND.Focus()
        End If
    End Sub

    Private Sub PRICE_3_TOD_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_3_TOD_SEND.TextChanged

    End Sub

    ''' <summary>
    ''' Ring step between PRICE_3_TOD_SEND (Up) and PRICE_2_BACK_SEND (Enter or Down).
    ''' </summary>
    Private Sub PRICE_2_FRONT_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_2_FRONT_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_3_TOD_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE_2_BACK_SEND.Focus()
        End If
    End Sub

    Private Sub PRICE_2_FRONT_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_2_FRONT_SEND.TextChanged

    End Sub

    ''' <summary>
    ''' Last ring stop: Enter or Down wrap around to PRICE, closing the loop whose other end is
    ''' PRICE's Up handler.
    ''' </summary>
    Private Sub PRICE_2_BACK_SEND_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_2_BACK_SEND.KeyDown
        If (e.KeyData = Keys.Up) Then
            Me.PRICE_2_FRONT_SEND.Focus()
        End If
        If (e.KeyData = Keys.Enter) OrElse (e.KeyData = Keys.Down) Then
            Me.PRICE.Focus()
        End If
    End Sub

    Private Sub PRICE_2_BACK_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_2_BACK_SEND.TextChanged

    End Sub

    ''' <summary>
    ''' Empty, like the other TextChanged handlers; nothing is checked or stored while typing.
    ''' </summary>
    Private Sub PRICE_SEND_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_SEND.TextChanged

    End Sub
End Class
