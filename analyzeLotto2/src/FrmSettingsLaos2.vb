' Settings dialog that edits a set of numeric prices and percentages held in text boxes. LoadDA
' fills nine of those boxes from the first row of the laos_setting2 table. The KeyDown handlers
' chain the boxes so that Enter or Down moves to the next field and Up moves back. The OK button
' runs chk and closes the form with isok set to True only if every field passes. Escape or the
' other button closes the form with isok still False, so the caller can read isok after the form
' closes to tell a confirmed edit from a cancel.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Public Class FrmSettingsLaos2
    ''' <summary>
    ''' Result flag for the caller. It is reset on Load and set to True only in ButtonX1_Click,
    ''' after chk succeeds.
    ''' </summary>
    Public isok As Boolean = False

    ''' <summary>
    ''' The chain starts at PRICE, so there is no Up handling here. KeyData includes modifier keys,
    ''' so Shift+Enter or Ctrl+Down does not match and does not move focus.
    ''' </summary>
    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE.KeyDown
        If e.KeyData = Keys.Enter Then
            PER.Focus()
        End If

        If e.KeyData = Keys.Down Then
            PER.Focus()
        End If
    End Sub

    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_4_FRONT.KeyDown
        If e.KeyData = Keys.Up Then
            PER.Focus()
        End If

        If e.KeyData = Keys.Enter Then
            PRICE_4_TOD.Focus()
        End If
        If e.KeyData = Keys.Down Then
            PRICE_4_TOD.Focus()
        End If

    End Sub

    Private Sub TextBoxX3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_4_TOD.KeyDown
        If e.KeyData = Keys.Up Then
            PRICE_4_FRONT.Focus()
        End If

        If e.KeyData = Keys.Enter Then
            PRICE_3_FRONT.Focus()
        End If
        If e.KeyData = Keys.Down Then
            PRICE_3_FRONT.Focus()
        End If
    End Sub

    Private Sub TextBoxX4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_FRONT.KeyDown
        If e.KeyData = Keys.Up Then
            PRICE_4_TOD.Focus()
        End If

        If e.KeyData = Keys.Enter Then
            PRICE_3_BACK.Focus()
        End If
        If e.KeyData = Keys.Down Then
            PRICE_3_BACK.Focus()
        End If

    End Sub

    Private Sub TextBoxX5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_BACK.KeyDown
        If e.KeyData = Keys.Up Then
            PRICE_3_FRONT.Focus()
        End If

        If e.KeyData = Keys.Enter Then
            PRICE_3_TOD.Focus()
        End If
        If e.KeyData = Keys.Down Then
            PRICE_3_TOD.Focus()
        End If
    End Sub

    Private Sub TextBoxX6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_3_TOD.KeyDown
        If e.KeyData = Keys.Up Then
            PRICE_3_BACK.Focus()
        End If

        ' Or evaluates both comparisons, which is harmless here because neither has side effects.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            PRICE_2_FRONT.Focus()
        End If
    End Sub

    Private Sub FrmSettingsLaos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub FrmWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the flag each time the form loads, so a form instance shown again does not report
        ' an earlier confirmation.
        isok = False
    End Sub
    ''' <summary>
    ''' The form does not call this itself; the caller runs it to pre-fill the fields from stored
    ''' settings.
    ''' </summary>
    Public Sub LoadDA()

        Try
            ' "limit 1" and Rows(0) mean only the first stored row is used. If the table is empty,
            ' Rows(0) throws and the catch leaves every box unchanged.
            Dim ds As DataSet = LottoModule.connect("select * from laos_setting2 limit 1")
            ' Boxes are assigned one at a time, so if a column is missing or a value is DBNull,
            ' the boxes before it are already filled and the rest keep their old text.
            PRICE.Text = ds.Tables(0).Rows(0)("PRICE")
            PER.Text = ds.Tables(0).Rows(0)("PER")
            PRICE_4_FRONT.Text = ds.Tables(0).Rows(0)("PRICE_4_FRONT")
            PRICE_4_TOD.Text = ds.Tables(0).Rows(0)("PRICE_4_TOD")
            PRICE_3_FRONT.Text = ds.Tables(0).Rows(0)("PRICE_3_FRONT")
            PRICE_3_BACK.Text = ds.Tables(0).Rows(0)("PRICE_3_BACK")
            PRICE_3_TOD.Text = ds.Tables(0).Rows(0)("PRICE_3_TOD")
            PRICE_2_FRONT.Text = ds.Tables(0).Rows(0)("PRICE_2_FRONT")
            PRICE_2_BACK.Text = ds.Tables(0).Rows(0)("PRICE_2_BACK")

        Catch ex As Exception

        End Try
        ' Focus is put on the first field whether or not the load succeeded.
        PRICE.Focus()
    End Sub

    ''' <summary>
    ''' Fields are checked in a fixed order, and the first failure shows one message and returns
    ''' False, so the user sees one problem per click. For example, if PRICE is "abc", the IsNumeric
    ''' check fails, its message is shown, and PER and all later fields are not looked at.
    ''' </summary>
    Public Function chk() As Boolean
        If PRICE.Text = "" Then
            MessageBox.Show("กรุณาใส่ราคาแทง")
            Return False
        End If
        ' IsNumeric accepts any text that VB can convert to a number, so decimals such as "12.5"
        ' pass. No range or sign check follows, so negative values are also accepted.
        If Not IsNumeric(PRICE.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If
        If PER.Text = "" Then
            MessageBox.Show("กรุณาใส่ เปอร์เซ็น")
            Return False
        End If
        If Not IsNumeric(PER.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If
        If PRICE_4_FRONT.Text = "" Then
            MessageBox.Show("กรุณาใส่ เปอร์เซ็น เลขหน้า")
            Return False
        End If
        If Not IsNumeric(PRICE_4_FRONT.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_4_TOD.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขท้าย 4 ตัว")
            Return False
        End If
        If Not IsNumeric(PRICE_4_TOD.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If
        If PRICE_3_FRONT.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขท้าย 3 ตัว เลขหน้า")
            Return False
        End If
        If Not IsNumeric(PRICE_3_FRONT.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If
        If PRICE_3_BACK.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขท้าย 3 ตัว เลขหลัง")
            Return False
        End If
        If Not IsNumeric(PRICE_3_BACK.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If
        If PRICE_3_TOD.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขท้าย 3 ตัว โต๊ด")
            Return False
        End If
        If Not IsNumeric(PRICE_3_TOD.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_FRONT.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขหน้า 3 ตัวตรง")
            Return False
        End If
        If Not IsNumeric(PRICE_2_FRONT.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If
        If PRICE_2_BACK.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขหลัง 3 ตัวตรง")
            Return False
        End If
        If Not IsNumeric(PRICE_2_BACK.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If

        ' The last three boxes checked here are neither set by LoadDA nor part of the arrow-key
        ' chain. They are still required to be non-empty and numeric.
        If PRICE_3_TOD_F.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขโต๊ด 2 ตัว")
            Return False
        End If
        If Not IsNumeric(PRICE_3_TOD_F.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_KAB_F.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขคอมบน ")
            Return False
        End If
        If Not IsNumeric(PRICE_2_KAB_F.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If

        If PRICE_2_KAB_B.Text = "" Then
            MessageBox.Show("กรุณาใส่ เลขคอมล่าง")
            Return False
        End If
        If Not IsNumeric(PRICE_2_KAB_B.Text) Then
            MessageBox.Show("เฉพาะตัวเลขเท่านั้น")
            Return False
        End If


        Return True


    End Function
    ''' <summary>
    ''' Runs before the focused control sees the key, so Escape closes the dialog from any field.
    ''' Returning True marks the key as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
        ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            ' Closing here leaves isok False, so Escape acts as a cancel.
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The form stays open on a failed check, so the user can correct the field named in the
        ' message.
        If chk() Then
            isok = True
            Me.Close()
        End If
    End Sub

    Private Sub N2_FRONT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_2_FRONT.KeyDown
        If e.KeyData = Keys.Up Then
            PRICE_3_TOD.Focus()
        End If

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            PRICE_2_BACK.Focus()
        End If
    End Sub

    ''' <summary>
    ''' PRICE_2_BACK is the end of the chain. Only Up is handled here, so Enter or Down leaves focus
    ''' where it is.
    ''' </summary>
    Private Sub N2_BACK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRICE_2_BACK.KeyDown
        If e.KeyData = Keys.Up Then
            PRICE_2_FRONT.Focus()
        End If
    End Sub

    Private Sub PER_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PER.KeyDown
        If e.KeyData = Keys.Up Then
            PRICE.Focus()
        End If

        ' This link joins the top two fields to the 4-digit fields, continuing the chain PRICE,
        ' PER, PRICE_4_FRONT.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            PRICE_4_FRONT.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without running chk, so isok keeps the False value set on Load.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub PER_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PER.TextChanged

    End Sub

    Private Sub PRICE_4_FRONT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_4_FRONT.TextChanged

    End Sub

    Private Sub PRICE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE.TextChanged

    End Sub

    Private Sub PanelEx2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx2.Click

    End Sub

    Private Sub PRICE_2_BACK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRICE_2_BACK.TextChanged

    End Sub
End Class
