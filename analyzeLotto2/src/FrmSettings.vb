' Shows and edits the values of the `setting` table: one set of numeric boxes, a parallel set
' whose names end in _PER, and a free-text name. On Load, LOADSettings copies the first row of the
' table into the boxes, and a one-shot timer then puts the cursor in T2UP_PER. The KeyDown
' handlers link eighteen of the boxes into a ring that Up, Down and Enter move through, and KKK
' sets non-numeric entries in those boxes to 0 when they lose focus. Closing the form by Escape,
' by A_OK or by the window raises FormClosing, which calls save; save builds one UPDATE from the
' box texts and passes it to connect.
Option Explicit On

Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient

Public Class FrmSettings
    ''' <summary>
    ''' Runs before the focused box sees the key, so Escape saves and closes whichever box has
    ''' focus. Returning True marks the key as handled, and every other key goes to the base class.
    ''' Me.Close also raises FormClosing, which calls save a second time.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Escape Then
            save()
            Me.Close()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Sub save()
        ' Moving focus raises LostFocus on the box that had it, so KKK checks that box before its
        ' text is read. If T2UP_PER already has focus, the first call does nothing, and the move
        ' to T3UP_PER is what makes it lose focus.
        T2UP_PER.Focus()
        T3UP_PER.Focus()
        T2UP_PER.Focus()
        ' The statement has no WHERE clause, so it writes every row of `setting`. LOADSettings
        ' reads only row 0, so the table is expected to hold one row.
        Dim qery As String = "UPDATE `setting` set "
        ' EscapeString escapes quote characters in the box text so that each value stays inside
        ' its single-quoted literal. For example, a name typed as O'Neil cannot end the string
        ' early.
        qery += " `T2UP_PER`='" + MySqlHelper.EscapeString(T2UP_PER.Text) + "'"
        qery += ", `T3UP_PER`='" + MySqlHelper.EscapeString(T3UP_PER.Text) + "'"
        qery += ", `T2UP`='" + MySqlHelper.EscapeString(T2UP.Text) + "'"
        qery += ", `T3UP`='" + MySqlHelper.EscapeString(T3UP.Text) + "'"
        qery += ", `T2DOwn`='" + MySqlHelper.EscapeString(T2DOwn.Text) + "'"
        qery += ", `T3Down`='" + MySqlHelper.EscapeString(T3Down.Text) + "'"
        qery += ", `Ttod`='" + MySqlHelper.EscapeString(Ttod.Text) + "'"
        qery += ", `TrunUP`='" + MySqlHelper.EscapeString(TrunUP.Text) + "'"
        qery += ", `TrunDown`='" + MySqlHelper.EscapeString(TrunDown.Text) + "'"

        qery += ", `Ttod2`='" + MySqlHelper.EscapeString(Ttod2.Text) + "'"
        qery += ", `Tother`='" + MySqlHelper.EscapeString(Tother.Text) + "'"
        qery += ", `T4tod`='" + MySqlHelper.EscapeString(T4tod.Text) + "'"
        qery += ", `T5tod`='" + MySqlHelper.EscapeString(T5tod.Text) + "'"

        qery += ", `T2UP_PER`='" + MySqlHelper.EscapeString(T2UP_PER.Text) + "'"
        qery += ", `T3UP_PER`='" + MySqlHelper.EscapeString(T3UP_PER.Text) + "'"
        qery += ", `T2DOwn_PER`='" + MySqlHelper.EscapeString(T2DOwn_PER.Text) + "'"
        qery += ", `T3Down_PER`='" + MySqlHelper.EscapeString(T3Down_PER.Text) + "'"
        qery += ", `Ttod_PER`='" + MySqlHelper.EscapeString(Ttod_PER.Text) + "'"
        qery += ", `TrunUP_PER`='" + MySqlHelper.EscapeString(TrunUP_PER.Text) + "'"
        qery += ", `TrunDown_PER`='" + MySqlHelper.EscapeString(TrunDown_PER.Text) + "'"
        qery += ", `Ttod2_PER`='" + MySqlHelper.EscapeString(Ttod2_PER.Text) + "'"
        qery += ", `Tother_PER`='" + MySqlHelper.EscapeString(Tother_PER.Text) + "'"
        qery += ", `T4tod_PER`='" + MySqlHelper.EscapeString(T4tod_PER.Text) + "'"
        qery += ", `T5tod_PER`='" + MySqlHelper.EscapeString(T5tod_PER.Text) + "'"

        ' Tothername is not one of the boxes KKK handles, so its text is written as typed, whether
        ' or not it is numeric.
        qery += ", `Tothername`='" + MySqlHelper.EscapeString(Tothername.Text) + "'"

        ' connect receives the whole statement as a single string. It is also the call that
        ' LOADSettings uses to get its DataSet.
        connect(qery)
        Dim frm As String = "select * from thlot   order by  thlot.`รหัส`  Desc limit 0,1 "

        ' The query string is passed to LOG with True after the update has been sent. save does
        ' not read anything back from it.
        LOG(frm, True)

    End Sub
    ''' <summary>
    ''' Runs on every close of the form, so the OK button, Escape and the window's close box all end
    ''' up saving.
    ''' </summary>
    Private Sub FrmSettings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        save()



    End Sub

    Private Sub FrmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The timer is switched on before the values load, so its first tick comes after Load has
        ' returned and the form is on screen.
        Timer1.Enabled = True
        LOADSettings()

    End Sub
    ''' <summary>
    ''' Reads only Rows(0) of the first table, so an empty `setting` table makes the first line
    ''' throw. With Option Strict off, each field is converted to text implicitly, and a database
    ''' null would fail that conversion.
    ''' </summary>
    Public Sub LOADSettings()
        Dim ds As DataSet = connect("SELECT * FROM `setting`")
        T2UP_PER.Text = ds.Tables(0).Rows(0)("T2UP_PER")
        T3UP_PER.Text = ds.Tables(0).Rows(0)("T3UP_PER")

        T2DOwn_PER.Text = ds.Tables(0).Rows(0)("T2DOwn_PER")
        T3Down_PER.Text = ds.Tables(0).Rows(0)("T3Down_PER")
        Ttod_PER.Text = ds.Tables(0).Rows(0)("Ttod_PER")
        TrunUP_PER.Text = ds.Tables(0).Rows(0)("TrunUP_PER")
        TrunDown_PER.Text = ds.Tables(0).Rows(0)("TrunDown_PER")
        Ttod2_PER.Text = ds.Tables(0).Rows(0)("Ttod2_PER")
        Tother_PER.Text = ds.Tables(0).Rows(0)("Tother_PER")
        T4tod_PER.Text = ds.Tables(0).Rows(0)("T4tod_PER")
        T5tod_PER.Text = ds.Tables(0).Rows(0)("T5tod_PER")

        T2UP.Text = ds.Tables(0).Rows(0)("T2UP")
        T3UP.Text = ds.Tables(0).Rows(0)("T3UP")
        T2DOwn.Text = ds.Tables(0).Rows(0)("T2DOwn")
        T3Down.Text = ds.Tables(0).Rows(0)("T3Down")
        Ttod.Text = ds.Tables(0).Rows(0)("Ttod")
        TrunUP.Text = ds.Tables(0).Rows(0)("TrunUP")
        TrunDown.Text = ds.Tables(0).Rows(0)("TrunDown")
        Ttod2.Text = ds.Tables(0).Rows(0)("Ttod2")
        Tother.Text = ds.Tables(0).Rows(0)("Tother")
        T4tod.Text = ds.Tables(0).Rows(0)("T4tod")
        T5tod.Text = ds.Tables(0).Rows(0)("T5tod")

        ' ToString turns a null Tothername into blank text instead of failing the way the implicit
        ' conversions above would.
        Tothername.Text = ds.Tables(0).Rows(0)("Tothername").ToString

        ' A Focus call made during Load, before the form is visible, may not take effect.
        ' Timer1_Tick repeats this call once the form is shown.
        T2UP_PER.Focus()
    End Sub
    ''' <summary>
    ''' Handles LostFocus for the eighteen ring boxes but not for T4tod, T5tod, their _PER boxes or
    ''' Tothername. sender is late-bound, which works because the senders are text boxes. Text that
    ''' is already numeric is left unchanged, so "3.50" stays "3.50". Text like "12a" becomes "0".
    ''' </summary>
    Private Sub KKK(ByVal sender As Object, ByVal e As EventArgs) Handles _
        TrunDown.LostFocus, TrunDown_PER.LostFocus, TrunUP.LostFocus, TrunUP_PER.LostFocus, _
        T2UP.LostFocus, T2UP_PER.LostFocus, T3UP.LostFocus, T3UP_PER.LostFocus, T2DOwn.LostFocus, T2DOwn_PER.LostFocus, _
        T3Down.LostFocus, T3Down_PER.LostFocus, Ttod.LostFocus, Ttod_PER.LostFocus, _
        Ttod2.LostFocus, Ttod2_PER.LostFocus, _
        Tother.LostFocus, Tother_PER.LostFocus
        If Not IsNumeric(sender.Text) Then
            sender.Text = 0

        End If

    End Sub

    ''' <summary>
    ''' The ring runs down the _PER column from T2UP_PER to Tother_PER, then down the plain column
    ''' from T2UP to Tother, and then back to T2UP_PER. Up walks the ring in reverse. Because
    ''' KeyData is compared as a whole, Shift+Down or Ctrl+Enter do not move focus.
    ''' </summary>
    Private Sub Tallper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2UP_PER.KeyDown

        If e.KeyData = Keys.Up Then
            ' Up from the first box wraps to Tother, the last box of the ring.
            Tother.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            T3UP_PER.Focus()
        End If
    End Sub

    Private Sub TokPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3UP_PER.KeyDown

        If e.KeyData = Keys.Up Then
            T2UP_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            T2DOwn_PER.Focus()
        End If
    End Sub

    Private Sub T2UP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2UP.KeyDown

        If e.KeyData = Keys.Up Then
            ' Up from the top of the plain column goes back to the last _PER box, which mirrors
            ' Tother_PER's Down.
            Tother_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            T3UP.Focus()
        End If
    End Sub

    Private Sub T3UP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3UP.KeyDown

        If e.KeyData = Keys.Up Then
            T2UP.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            T2DOwn.Focus()
        End If
    End Sub

    Private Sub T2DOwn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2DOwn.KeyDown

        If e.KeyData = Keys.Up Then
            T3UP.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            T3Down.Focus()
        End If
    End Sub

    Private Sub T3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3Down.KeyDown

        If e.KeyData = Keys.Up Then
            T2DOwn.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            Ttod.Focus()
        End If
    End Sub

    Private Sub Ttod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod.KeyDown

        If e.KeyData = Keys.Up Then
            T3Down.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            TrunUP.Focus()
        End If
    End Sub
    Private Sub TrunUP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunUP.KeyDown

        If e.KeyData = Keys.Up Then
            Ttod.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            TrunDown.Focus()
        End If
    End Sub

    Private Sub TrunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunDown.KeyDown

        If e.KeyData = Keys.Up Then
            TrunUP.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            Ttod2.Focus()
        End If
    End Sub
    Private Sub Ttod2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod2.KeyDown

        If e.KeyData = Keys.Up Then
            TrunDown.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            ' Tother is the last box in the ring. The T4tod and T5tod boxes are never reached by
            ' these key handlers.
            Tother.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A one-shot timer: it disables itself on the first tick, so focus is set once after the form
    ''' appears and is not taken back later.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        T2UP_PER.Focus()


    End Sub

    Private Sub Ttod2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttod2.TextChanged
    End Sub

    Private Sub Tallper_TextChanged(ByVal sender _
        As System.Object, ByVal e As _
        System.EventArgs) Handles T2UP_PER.TextChanged
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub T2UP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2UP.TextChanged
    End Sub

    Private Sub T3UP_PER_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T3UP_PER.TextChanged

    End Sub

    Private Sub T2DOwn_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T2DOwn_PER.KeyDown

        If e.KeyData = Keys.Up Then
            T3UP_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            T3Down_PER.Focus()
        End If
    End Sub

    Private Sub T3Down_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3Down_PER.KeyDown

        If e.KeyData = Keys.Up Then
            T2DOwn_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            Ttod_PER.Focus()
        End If
    End Sub

    Private Sub Ttod_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod_PER.KeyDown

        If e.KeyData = Keys.Up Then
            T3Down_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            TrunUP_PER.Focus()
        End If
    End Sub
    Private Sub TrunUP_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunUP_PER.KeyDown

        If e.KeyData = Keys.Up Then
            Ttod_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            TrunDown_PER.Focus()
        End If
    End Sub

    Private Sub TrunDown_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TrunDown_PER.KeyDown

        If e.KeyData = Keys.Up Then
            TrunUP_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            Ttod2_PER.Focus()
        End If
    End Sub
    Private Sub Ttod2_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod2_PER.KeyDown

        If e.KeyData = Keys.Up Then
            TrunDown_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            Tother_PER.Focus()
        End If
    End Sub
    Private Sub Tother_PER_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tother_PER.KeyDown

        If e.KeyData = Keys.Up Then
            Ttod2_PER.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            ' Down or Enter from the last _PER box continues into the plain column instead of
            ' wrapping within the _PER boxes.
            T2UP.Focus()
        End If
    End Sub
    Private Sub Tother_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tother.KeyDown

        If e.KeyData = Keys.Up Then
            Ttod2.Focus()

        End If
        If e.KeyData = Keys.Down Or e.KeyData = Keys.Return Then
            ' Down or Enter from Tother closes the ring back at T2UP_PER.
            T2UP_PER.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saving happens in FormClosing, so this only needs to close the form.
    ''' </summary>
    Private Sub A_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_OK.Click
        Me.Close()

    End Sub
End Class
