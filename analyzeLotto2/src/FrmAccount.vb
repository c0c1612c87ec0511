' Lets a user edit the current branch's bank accounts in a grid and writes them back to the
' database when the form closes. Load fills the grid from BANK_ACCOUNT rows whose BA_Branch2
' matches LottoModule.Branch_ID. Closing, including by Escape, calls save, which replaces that
' branch's rows with the grid contents. Enter and finished edits move focus to the next cell,
' wrapping to the next row after the last column.
Imports DevComponents.DotNetBar

Public Class FrmAccount

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Returning True keeps Escape from reaching the focused control; Close raises FormClosing,
        ' so Escape also saves.
        If keyData = Keys.Escape Then Me.Close() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FrmAccount_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        save()
    End Sub

    Private Sub FrmAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Rungrid()
    End Sub

    ''' <summary>
    ''' Position of the cell whose edit just ended, stored for Timer1_Tick to read after the edit
    ''' finishes.
    ''' </summary>
    Private rnow As Integer = 0
    Private cnow As Integer = 0
    Dim ISEDIT As Boolean = False

    Sub Rungrid()
        ' Only the current branch's accounts are read; save deletes and rewrites this same set.
        Dim ds As DataSet = connect("SELECT * FROM BANK_ACCOUNT WHERE BA_Branch2=" & LottoModule.Branch_ID)
        If ds.Tables(0).Rows.Count = 0 Then
            ' With no saved accounts, the grid gets ten empty rows to type into.
            Me.DataGridView1.Rows.Add(10)
            Exit Sub
        End If

        For y As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Rows are appended, so row y matches data row y only while the grid starts empty, as
            ' it does on Load.
            Me.DataGridView1.Rows.Add()
            Me.DataGridView1.Rows(y).Cells(0).Value = ds.Tables(0).Rows(y)("ชื้อบัญชี")
            Me.DataGridView1.Rows(y).Cells(1).Value = ds.Tables(0).Rows(y)("ธนาคาร")
            Me.DataGridView1.Rows(y).Cells(2).Value = ds.Tables(0).Rows(y)("สาขา")
            Me.DataGridView1.Rows(y).Cells(3).Value = ds.Tables(0).Rows(y)("จังหวัด")
            Me.DataGridView1.Rows(y).Cells(4).Value = ds.Tables(0).Rows(y)("BA_type")
            Me.DataGridView1.Rows(y).Cells(5).Value = ds.Tables(0).Rows(y)("เลขที่บัญชี")
        Next

    End Sub

    Sub save()
        ' Saving replaces rather than updates: the branch's rows are removed, then one row is
        ' inserted per grid row, blank rows included, each with a fresh id from get_id.
        connect("DELETE FROM BANK_ACCOUNT WHERE BA_Branch2=" & LottoModule.Branch_ID)
        For y As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            Dim q As String = "INSERT INTO BANK_ACCOUNT ( "
            q &= "id,"
            q &= "ชื้อบัญชี,"
            q &= "ธนาคาร,"
            q &= "สาขา,"
            q &= "จังหวัด,"
            q &= "BA_type,"
            q &= "เลขที่บัญชี,"
            q &= "BA_Branch2 "
            q &= ")"
            q &= "VALUES"
            q &= "("
            q &= get_id("BANK_ACCOUNT", "id")
            q = q & ",'" & SqlText(Me.DataGridView1.Rows(y).Cells(0).Value) & "'"
            q = q & ",'" & SqlText(Me.DataGridView1.Rows(y).Cells(1).Value) & "'"
            q = q & ",'" & SqlText(Me.DataGridView1.Rows(y).Cells(2).Value) & "'"
            q = q & ",'" & SqlText(Me.DataGridView1.Rows(y).Cells(3).Value) & "'"
            q = q & ",'" & SqlText(Me.DataGridView1.Rows(y).Cells(4).Value) & "'"
            q = q & ",'" & SqlText(Me.DataGridView1.Rows(y).Cells(5).Value) & "'"
            ' Tagging the row with the branch lets Rungrid find it on the next load.
            q = q & "," & Branch_ID
            q &= ")"
            connect(q)
        Next

    End Sub

    Private Shared Function SqlText(ByVal value As Object) As String
        Dim s As String = Convert.ToString(value)
        ' Nothing, a database null or empty text becomes an empty SQL string; other text is
        ' escaped for single quotes.
        If String.IsNullOrEmpty(s) Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(s)
    End Function

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' DataGridView does not allow the current cell to change inside CellEndEdit, so the move
        ' is deferred to the timer tick.
        rnow = e.RowIndex
        cnow = e.ColumnIndex
        Me.Timer1.Enabled = True
        ISEDIT = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        Dim colMax As Integer = Me.DataGridView1.ColumnCount
        Dim rowMax As Integer = Me.DataGridView1.RowCount

        ' With six columns, colMax is 6: an edit ending in column 5 jumps to column 0 of the next
        ' row, or stays put on the last row; an edit in column 2 moves to column 3.
        If cnow = colMax - 1 Then 'ถ้าเป็นช่องสุดท้าย
            If rnow < rowMax - 1 Then
                'ให้ลงแถวใหม่
                Me.DataGridView1.CurrentCell = Me.DataGridView1(0, rnow + 1)
            End If
        Else
            Me.DataGridView1.CurrentCell = Me.DataGridView1(cnow + 1, rnow)
        End If
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Enter gets the same movement as Timer1_Tick, and setting Handled stops the grid's
        ' default move down one row.
        If e.KeyCode = Keys.Enter Then 'ป้องกันการกระโดดแถว
            Dim colMax As Integer = Me.DataGridView1.ColumnCount
            Dim rowMax As Integer = Me.DataGridView1.RowCount
            Dim dgcurrent As DataGridViewCell = Me.DataGridView1.CurrentCell
            If dgcurrent.ColumnIndex = colMax - 1 Then
                If dgcurrent.RowIndex < rowMax - 1 Then
                    'ให้ลงแถวใหม่
                    Me.DataGridView1.CurrentCell = Me.DataGridView1(0, dgcurrent.RowIndex + 1)
                End If
            Else
                Me.DataGridView1.CurrentCell = Me.DataGridView1(dgcurrent.ColumnIndex + 1, dgcurrent.RowIndex)
            End If
            e.Handled = True
        End If

        ' Delete or Backspace clears the current cell, but never in the first column, which keeps
        ' its value.
        If (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) And Me.DataGridView1.CurrentCell.ColumnIndex > 0 Then 'กดปุ่มลบ
            Me.DataGridView1.CurrentCell.Value = ""
        End If

    End Sub

End Class
