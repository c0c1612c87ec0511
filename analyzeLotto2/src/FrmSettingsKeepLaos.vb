''' <summary>
''' Loads five price values from the first row of takaff_keep_laotery into text boxes. The user
''' edits them, and they are written back with a single update. Five buttons show the payout
''' settings stored per group in takaff_keep_laotery_detail. Each button opens FrmSettings2_1_LAOS
''' modally with a group key and the matching price, then repaints all five buttons. Enter walks
''' PRICE4ตรง, PRICE3ตรง, then ButtonX1, and Escape closes the form.
''' </summary>
Public Class FrmSettingsKeepLaos

    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE4ตรง.KeyDown
        If e.KeyData = Keys.Enter Then
            PRICE3ตรง.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Focus moves to ButtonX1, whose click saves, so Enter can be pressed through both boxes to
    ''' reach save.
    ''' </summary>
    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE3ตรง.KeyDown
        If e.KeyData = Keys.Enter Then
            ButtonX1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fills the text boxes and then paints the buttons, so both show database values as soon as
    ''' the form opens.
    ''' </summary>
    Private Sub FrmWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDA()
        Call List_เก็บรายตัว()
    End Sub
    Public Sub LoadDA()
        ' Fixes the culture to en-US, so number-to-text conversion and IsNumeric parsing follow
        ' en-US number formats.
        My.Application.ChangeCulture("en-US")

        Try
            ' Only row 0 is read. If there are no rows or a column is absent, the Catch leaves the
            ' boxes with whatever text they already hold.
            Dim dsProduct As DataSet = connect("select * from takaff_keep_laotery")
            ''กำหนดรายช่อง
            With dsProduct.Tables(0).Rows(0)
                PRICE4ตรง.Text = .Item("price_4ตรง").ToString
                PRICE3ตรง.Text = .Item("price_3ตรง").ToString
                PRICE2หน้า.Text = .Item("price_2หน้า").ToString
                PRICE2หลัง.Text = .Item("price_2หลัง").ToString
                PRICE3โต๊ด.Text = .Item("price_3โต๊ด").ToString
            End With
        Catch ex As Exception
        End Try
        ' Runs whether or not the load succeeded, putting the caret at the start of the Enter
        ' chain.
        PRICE4ตรง.Focus()
    End Sub
    ''' <summary>
    ''' Stops at the first failing check, shows its message and returns False. IsNumeric rejects
    ''' empty text, so none of the five boxes may be empty. For example, PRICE2หน้า = "abc" fails at
    ''' its IsNumeric check.
    ''' </summary>
    Public Function chk() As Boolean
        If PRICE4ตรง.Text = "" Then MessageBox.Show(" ว่างไม่ได้ นะครับท่าน ") : Return False
        If IsNumeric(PRICE4ตรง.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False

        If IsNumeric(PRICE2หน้า.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False
        If IsNumeric(PRICE2หลัง.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False
        If IsNumeric(PRICE3โต๊ด.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False


        If PRICE3ตรง.Text = "" Then MessageBox.Show(" ว่างไม่ได้ นะครับท่าน ") : Return False
        If IsNumeric(PRICE3ตรง.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False
        If IsNumeric(PRICE2หน้า.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False
        If IsNumeric(PRICE2หลัง.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False
        If IsNumeric(PRICE3โต๊ด.Text) = False Then MessageBox.Show(" เฉพาะตัวเลขเท่านั้น") : Return False

        Return True
    End Function
    Public Sub save()

        ' Nothing is sent to the database when validation fails, and the form stays open for
        ' correction.
        If chk() = False Then Exit Sub
        connect("start transaction")
        ' With no WHERE clause, every row of the table gets the same five values, matching LoadDA
        ' which reads only the first row.
        Dim strSave As String =
        "update takaff_keep_laotery set " &
        "price_4ตรง = '" & PRICE4ตรง.Text & "', " &
        "price_3ตรง = '" & PRICE3ตรง.Text & "', " &
        "price_2หน้า = '" & PRICE2หน้า.Text & "', " &
        "price_2หลัง = '" & PRICE2หลัง.Text & "', " &
        "price_3โต๊ด = '" & PRICE3โต๊ด.Text & "' "

        strSave &= "  ; "
        connect(strSave)
        ' The success message and Close follow the connect call unconditionally.
        MessageBox.Show("บันทึกเรียบร้อย", "ผ่าน(บันทึก)", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Catching Escape here closes the form even while a text box has focus. Returning True ends
    ''' handling of the key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Call save()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles B_4UP despite its name. The dialog receives the current PRICE4ตรง text, including
    ''' unsaved edits, and the buttons are repainted after it closes.
    ''' </summary>
    Private Sub B_3UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4UP.Click
        FrmSettings2_1_LAOS.Link_Group = "ตรง 4"
        FrmSettings2_1_LAOS.Label12.Text = PRICE4ตรง.Text
        FrmSettings2_1_LAOS.ShowDialog()
        Call List_เก็บรายตัว()
    End Sub
    ''' <summary>
    ''' Each call starts from the default text and colour, then scans every detail row. A row whose
    ''' Link_Group equals one of five keys shows its PRICE in red on that key's button. Unknown keys
    ''' are ignored, and when keys repeat the last row wins. For example, a row with "ตรง 3" and
    ''' PRICE 500 sets B_3UP to "จ่าย : 500 บาท".
    ''' </summary>
    Public Sub List_เก็บรายตัว()
        ' The reset matters because this runs again after each dialog. Without it, a group with no
        ' detail row left would keep old red text.
        B_4UP.Text = "[ตั้งค่าจ่าย]"
        B_3UP.Text = "[ตั้งค่าจ่าย]"
        B_3TOD.Text = "[ตั้งค่าจ่าย]"
        B_2BACK.Text = "[ตั้งค่าจ่าย]"
        B_2FORNT.Text = "[ตั้งค่าจ่าย]"
        B_4UP.ForeColor = SystemColors.ControlText
        B_3UP.ForeColor = SystemColors.ControlText
        B_3TOD.ForeColor = SystemColors.ControlText
        B_2BACK.ForeColor = SystemColors.ControlText
        B_2FORNT.ForeColor = SystemColors.ControlText

        Dim ds As DataSet = connect("select * from takaff_keep_laotery_detail ")
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i).Item("Link_Group") = "ตรง 4" Then
                B_4UP.Text = "จ่าย : " & ds.Tables(0).Rows(i).Item("PRICE") & " บาท"
                B_4UP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("Link_Group") = "ตรง 3" Then
                B_3UP.Text = "จ่าย : " & ds.Tables(0).Rows(i).Item("PRICE") & " บาท"
                B_3UP.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("Link_Group") = "3 ตัวโต๊ด" Then
                B_3TOD.Text = "จ่าย : " & ds.Tables(0).Rows(i).Item("PRICE") & " บาท"
                B_3TOD.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("Link_Group") = "2 ตัวหลัง" Then
                B_2BACK.Text = "จ่าย : " & ds.Tables(0).Rows(i).Item("PRICE") & " บาท"
                B_2BACK.ForeColor = Color.Red
            ElseIf ds.Tables(0).Rows(i).Item("Link_Group") = "2 ตัวหน้า" Then
                B_2FORNT.Text = "จ่าย : " & ds.Tables(0).Rows(i).Item("PRICE") & " บาท"
                B_2FORNT.ForeColor = Color.Red
            End If

        Next

    End Sub
    ''' <summary>
    ''' Same flow as the B_4UP handler, using key "ตรง 3" and PRICE3ตรง.
    ''' </summary>
    Private Sub B_3UP_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3UP.Click
        FrmSettings2_1_LAOS.Link_Group = "ตรง 3"
        FrmSettings2_1_LAOS.Label12.Text = PRICE3ตรง.Text
        FrmSettings2_1_LAOS.ShowDialog()
        Call List_เก็บรายตัว()
    End Sub
    ''' <summary>
    ''' Same flow, using key "3 ตัวโต๊ด" and PRICE3โต๊ด.
    ''' </summary>
    Private Sub B_3TOD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3TOD.Click
        FrmSettings2_1_LAOS.Link_Group = "3 ตัวโต๊ด"
        FrmSettings2_1_LAOS.Label12.Text = PRICE3โต๊ด.Text
        FrmSettings2_1_LAOS.ShowDialog()
        Call List_เก็บรายตัว()
    End Sub
    ''' <summary>
    ''' Same flow, using key "2 ตัวหลัง" and PRICE2หลัง.
    ''' </summary>
    Private Sub B_2BACK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2BACK.Click
        FrmSettings2_1_LAOS.Link_Group = "2 ตัวหลัง"
        FrmSettings2_1_LAOS.Label12.Text = PRICE2หลัง.Text
        FrmSettings2_1_LAOS.ShowDialog()
        Call List_เก็บรายตัว()
    End Sub
    ''' <summary>
    ''' Same flow, using key "2 ตัวหน้า" and PRICE2หน้า. The key must match the one List_เก็บรายตัว
    ''' tests for B_2FORNT.
    ''' </summary>
    Private Sub B_2FORNT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2FORNT.Click
        FrmSettings2_1_LAOS.Link_Group = "2 ตัวหน้า"
        FrmSettings2_1_LAOS.Label12.Text = PRICE2หน้า.Text
        FrmSettings2_1_LAOS.ShowDialog()
        Call List_เก็บรายตัว()
    End Sub

End Class
