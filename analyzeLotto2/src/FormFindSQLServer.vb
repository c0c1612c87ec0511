' Lets the user pick an SQL Server instance found on the network and hands the chosen name back
' through SQL_SERVER. Load clears the list and starts Timer1, whose one-shot tick runs the search
' after the form is shown. A caller sets SQL_MODE before showing the form and reads SQL_SERVER
' after it closes; an empty value means nothing was chosen.
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class FormFindSQLServer
    Public SQL_MODE As String = ""
    Public SQL_SERVER As String = ""


    Private Sub FormFindSQLServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SQL_SERVER = ""
        ListView1.Items.Clear()
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled at once so the search runs only once per load.
        Timer1.Enabled = False
        Me.PanelEx1.Visible = True
        Me.Cursor = Cursors.WaitCursor
        ' Lets the busy panel paint before the enumeration blocks the UI thread.
        Application.DoEvents()

        Dim DataSources As DataTable
        ' For any other SQL_MODE the list stays empty and the error below is shown.
        If Me.SQL_MODE = "MS SQL Server" Then
            DataSources = SqlClient.SqlClientFactory.Instance.CreateDataSourceEnumerator.GetDataSources
            For i As Integer = 0 To DataSources.Rows.Count - 1
                ' Column 0 of the enumerator's table is the server name.
                Dim T As String = DataSources.Rows.Item(i).Item(0).ToString
                ListView1.Items.Add(T)
                ' Index i matches the row just added only because Load emptied the list first.
                ListView1.Items(i).ImageIndex = 0
            Next
        Else
        End If


        Me.PanelEx1.Visible = False
        Me.Cursor = Cursors.Default

        If ListView1.Items.Count = 0 Then
            MessageBox.Show("NO SQL Server Data", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' A single result is accepted even when nothing is selected.
        If ListView1.Items.Count = 1 Then
            Me.SQL_SERVER = ListView1.Items(0).SubItems(0).Text
            Me.Close()
            Exit Sub
        End If

        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("Please Select Any Item", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.SQL_SERVER = ListView1.SelectedItems(0).SubItems(0).Text
        Me.Close()
        Exit Sub
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.SQL_SERVER = ""
        Me.Close()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        ' Passes Nothing for sender and e, which ButtonX1_Click never reads.
        ButtonX1_Click(Nothing, Nothing)
    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub PanelEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx1.Click

    End Sub
End Class
