Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' Backs up the connected MySQL database as an SQL script in the Backup folder beside the program,
''' and restores a chosen script. Each script drops, recreates and refills every table.
''' </summary>
Public Class FormSQLBackup

    ''' <summary>
    ''' Writes a backup of every table of the connected database; the views (VIEW_BUY, VIEW_BUY_BACK)
    ''' hold no rows of their own and stay as Create_MysqlDatabase made them. mode ("0", "1" or "2",
    ''' the database mode of the caller) goes into the file name; showMessage reports the file.
    ''' </summary>
    Public Sub blank(ByVal mode As String, ByVal showMessage As Boolean)
        Directory.CreateDirectory(Path & "Backup")
        Dim file As String = Path & "Backup\SQLBackup" & mode & "_" & Format(Date.Now, "yyyyMMdd_HHmmss") & ".sql"
        Using w As New StreamWriter(file, False, System.Text.Encoding.UTF8)
            For Each t As DataRow In connect("SHOW FULL TABLES WHERE Table_type = 'BASE TABLE'").Tables(0).Rows
                Dim name As String = t(0).ToString
                w.WriteLine("DROP TABLE IF EXISTS `" & name & "`;")
                w.WriteLine(connect("SHOW CREATE TABLE `" & name & "`").Tables(0).Rows(0)(1).ToString & ";")
                ' The columns are named, so that INVISIBLE ones (MEMBER's, lotto's) are kept too.
                Dim columns As String = String.Join(",", connect("SHOW COLUMNS FROM `" & name & "`").Tables(0).Rows.Cast(Of DataRow).Select(Function(c) "`" & c(0).ToString & "`"))
                For Each r As DataRow In connect("SELECT " & columns & " FROM `" & name & "`").Tables(0).Rows
                    Dim values As New List(Of String)
                    For Each v As Object In r.ItemArray
                        values.Add(SqlValue(v))
                    Next
                    w.WriteLine("INSERT INTO `" & name & "` (" & columns & ") VALUES (" & String.Join(",", values) & ");")
                Next
            Next
        End Using
        If showMessage Then MessageBox.Show("สำรองฐานข้อมูลไว้ที่ " & file, "สำรองฐานข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' One column value as it is written in the script.
    ''' </summary>
    Private Function SqlValue(ByVal v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return "NULL"
        If TypeOf v Is Date Then Return "'" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Byte() Then Return "0x" & BitConverter.ToString(CType(v, Byte())).Replace("-", "")
        If TypeOf v Is String OrElse TypeOf v Is TimeSpan OrElse TypeOf v Is Guid Then Return "'" & MySqlHelper.EscapeString(v.ToString) & "'"
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub FormSQLBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        If Directory.Exists(Path & "Backup") Then
            For Each f As String In Directory.GetFiles(Path & "Backup", "*.sql")
                ListBox1.Items.Add(f)
            Next
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        If MessageBox.Show("ข้อมูลปัจจุบันจะถูกแทนที่ด้วย " & ListBox1.SelectedItem.ToString & " ต้องการกู้คืนหรือไม่", "กู้คืนฐานข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        If conn_MYSQL Is Nothing OrElse conn_MYSQL.State <> ConnectionState.Open Then connectmysql()
        Dim script As New MySqlScript(conn_MYSQL, File.ReadAllText(ListBox1.SelectedItem.ToString, System.Text.Encoding.UTF8))
        script.Execute()
        MessageBox.Show("กู้คืนฐานข้อมูลเรียบร้อยแล้ว", "กู้คืนฐานข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
