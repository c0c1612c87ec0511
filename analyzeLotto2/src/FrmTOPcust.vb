' A form for one customer, named by SELECT_CUST, that shows number lists beside a row-number list,
' Lno. Run fills the lists: L3up, L3down and L3tod get 0 to 999, L2up, L2down and L2tod get 0 to
' 99, and LrunUp and LrunDown get 0 to 9. Each row has an empty second column. Loading the form
' copies the stored keep values from the database into text boxes and starts Timer1. Sort orders
' any of these lists by that second column, and F1 and Escape act as shortcuts across the whole
' form.
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Win32

Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' F1 and Escape return True, so they count as handled and do not reach the focused control;
    ''' every other key goes to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.F1 Then
            PrintALL()
        ElseIf keyData = Keys.Escape Then
            Me.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        Return True
    End Function
    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' Marking the wheel event handled keeps Lno from scrolling by itself, so only the sent
        ' arrow keys move it.
        Dim HandledMouse As HandledMouseEventArgs = DirectCast(e, HandledMouseEventArgs)
        HandledMouse.Handled = True
        Lno.Focus()

        ' Each wheel notch becomes ten Up or Down presses. SendKeys goes to the focused control,
        ' so Lno takes focus first. A zero delta takes the Down branch.
        If (e.Delta > 0) Then
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
        Else
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
            SendKeys.Send("{Down}")
        End If
    End Sub
    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The window title and Label1 get the same caption followed by the selected customer.
        Me.Text = "ตีเลขลูกค้า " & SELECT_CUST
        Label1.Text = "ตีเลขลูกค้า " & SELECT_CUST

        ' Settings load before Timer1 starts, so the keep text boxes are already filled when the
        ' timer first fires.
        LoadSettings()
        Timer1.Enabled = True
    End Sub
    Public Sub Run()
        ' Every list gets 1000 rows so that row n lines up across all lists and with Lno, which
        ' shows n + 1. Example: n = 5 gives Lno "6", L3up "005" and L2up "05".
        For n As Integer = 0 To 999
            ' For rows 100 to 999, the three-digit lists get the plain number, which already has
            ' three digits. The two-digit lists get blank rows, so they still have 1000 rows.
            If n <= 99 Then
                Lno.Items.Add(n + 1)
                L3up.Items.Add(Format((n), "000"))
                ' Each row gets one empty subitem, which gives it a second column. Sort orders by
                ' that column.
                L3up.Items(n).SubItems.Add("")
                L3down.Items.Add(Format((n), "000"))
                L3down.Items(n).SubItems.Add("")
                L3tod.Items.Add(Format((n), "000"))
                L3tod.Items(n).SubItems.Add("")


                Dim L2upNum As Integer = L2up.Items.Count
                L2up.Items.Add(Format((n), "00"))
                L2up.Items(n).SubItems.Add("")

                Dim L2downNum As Integer = L2down.Items.Count
                L2down.Items.Add(Format((n), "00"))
                L2down.Items(n).SubItems.Add("")

                Dim L2todNum As Integer = L2tod.Items.Count
                L2tod.Items.Add(Format((n), "00"))
                L2tod.Items(n).SubItems.Add("")
            Else
                Lno.Items.Add(n + 1)
                L3up.Items.Add(Format((n), "00"))
                L3up.Items(n).SubItems.Add("")
                L3down.Items.Add(Format((n), "00"))
                L3down.Items(n).SubItems.Add("")
                L3tod.Items.Add(Format((n), "00"))
                L3tod.Items(n).SubItems.Add("")

                Dim L2upNum As Integer = L2up.Items.Count
                L2up.Items.Add("")
                L2up.Items(n).SubItems.Add("")

                Dim L2downNum As Integer = L2down.Items.Count
                L2down.Items.Add("")
                L2down.Items(n).SubItems.Add("")

                Dim L2todNum As Integer = L2tod.Items.Count
                L2tod.Items.Add("")
                L2tod.Items(n).SubItems.Add("")
            End If
        Next

        ' The single-digit lists get only ten rows, 0 to 9, so they do not line up with Lno past
        ' row 10.
        For n2 As Integer = 0 To 9
            Dim LrunUpNum As Integer = LrunUp.Items.Count
            LrunUp.Items.Add(Format((n2), "0"))
            LrunUp.Items(n2).SubItems.Add("")

            Dim LrunDownNum As Integer = LrunDown.Items.Count
            LrunDown.Items.Add(Format((n2), "0"))
            LrunDown.Items(n2).SubItems.Add("")


        Next

    End Sub
    Sub LoadSettings()
        Dim ds As DataSet
        Dim SQL As String

        ' Reads the settings row whose no column is '1'. An empty result makes Rows(0) throw.
        SQL = "select * from Fixwin_main Where [no]= '1'"
        ds = connect(SQL)

        ' Each column value is assigned straight to Text, so a NULL in the database would fail the
        ' conversion.
        Keep2Up.Text = ds.Tables(0).Rows(0)("keep2up")
        Keep2Down.Text = ds.Tables(0).Rows(0)("keep2down")
        Keep3Up.Text = ds.Tables(0).Rows(0)("keep3up")
        Keep3Down.Text = ds.Tables(0).Rows(0)("keep3down")
        Keep2tod.Text = ds.Tables(0).Rows(0)("keep2tod")
        Keep3tod.Text = ds.Tables(0).Rows(0)("keep3tod")
        KeepRunUp.Text = ds.Tables(0).Rows(0)("keeprunup")
        KeepRunDown.Text = ds.Tables(0).Rows(0)("keeprundown")
    End Sub


    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        ' Index 1 is the empty subitem column that Run adds to every row, not the number column.
        Dim sortBy As Integer = 1
        Dim ic As ColumnHeader = LV.Columns(sortBy)
        Dim order As Windows.Forms.SortOrder = Windows.Forms.SortOrder.Descending
        Dim lvwColumnSorter As ListViewComparer = New ListViewComparer(sortBy, order)
        ' Setting the sorter and then calling Sort reorders the list descending by that column.
        LV.ListViewItemSorter = lvwColumnSorter
        LV.Sort()
    End Sub

End Class
