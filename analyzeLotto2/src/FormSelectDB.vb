Imports System.IO
''' <summary>
''' The database choice at start: lists the saved connections, one a line of the file that
''' LottoModule.ReadDB_2018 keeps, each in its "server|user|password|database" form. OK hands the
''' chosen line on in Return_Select_DB and sets ISOK; Cancel leaves ISOK False.
''' </summary>
Public Class FormSelectDB

    Public ISOK As Boolean = False
    Public Return_Select_DB As String = ""

    Private Function ListFile() As String
        Return LottoModule.Path & ProtectedStrings.StringStore.GetString(108684)
    End Function

    Private Sub FormSelectDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ISOK = False
        ListBox1.Items.Clear()
        If File.Exists(ListFile()) Then
            For Each line As String In File.ReadAllLines(ListFile(), System.Text.Encoding.Default)
                If line <> "" Then ListBox1.Items.Add(line)
            Next
        End If
        ' The last choice stays selected, else the last line (ReadDB also takes the last line).
        ListBox1.SelectedIndex = If(ListBox1.Items.Contains(Return_Select_DB), ListBox1.Items.IndexOf(Return_Select_DB), ListBox1.Items.Count - 1)
    End Sub

    Private Sub SaveList()
        Dim lines As New List(Of String)
        For Each item As Object In ListBox1.Items
            lines.Add(item.ToString)
        Next
        File.WriteAllLines(ListFile(), lines, System.Text.Encoding.Default)
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        If TextBoxDB.Text = "" Then Exit Sub
        ListBox1.SelectedIndex = ListBox1.Items.Add(TextBoxDB.Text)
        TextBoxDB.Text = ""
        SaveList()
    End Sub

    Private Sub ButtonFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFind.Click
        ' Lists the SQL Servers of the network; the one chosen starts the new line.
        Dim frm As New FormFindSQLServer
        frm.SQL_MODE = "MS SQL Server"
        frm.ShowDialog()
        If frm.SQL_SERVER <> "" Then TextBoxDB.Text = frm.SQL_SERVER & "|"
    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        If ListBox1.SelectedIndex = -1 Then Exit Sub
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        SaveList()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click, ListBox1.DoubleClick
        ' No line chosen gives "", which ReadDB_2018 takes as the default local database.
        Return_Select_DB = If(ListBox1.SelectedItem Is Nothing, "", ListBox1.SelectedItem.ToString)
        ISOK = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ISOK = False
        Me.Close()
    End Sub
End Class
