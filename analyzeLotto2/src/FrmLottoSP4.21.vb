' The form writes the local draw rows to a dated text file of SQL replace statements, taking pwri,
' iwri and note from the server's online.save_win rows whose no equals the row's bookno. After a
' backup completes, it counts it on Button21 and resets COUNT_BACKUP and COUNT_KEY. It also sets
' the price label from the trial flag and docks PanelEx6 at the top or bottom to match the stored
' position.
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Const BACKUP_PATH As String = "\Backup"
    Private ReadOnly LT_Name As String = Application.ProductName

    Public Sub Auto_Backup(ByVal art As Boolean)
        debugSMS(" start Auto backup function ")
        Dim ds As DataSet
        Dim filename As String
        Dim o As System.IO.StreamWriter

        Dim wri, pwri, iWri, note As String
        Try
            If System.IO.Directory.Exists(Path & BACKUP_PATH) = False Then
                System.IO.Directory.CreateDirectory(Path & BACKUP_PATH)
            End If
            ' One file per com_use text per day; passing False to the StreamWriter overwrites an
            ' earlier backup from the same day.
            filename = Path & BACKUP_PATH & "\auto." & com_use.Text & "." & Format(Date.Now, "yyyy-MM-dd") & ".txt"
            o = New System.IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)

            o.AutoFlush = True
            wri = ""
            ds = LottoModule.connect("select * from online.save_win;")
            For i As Integer = 0 To LottoModule.data_local.DataInDB.Rows.Count - 1
                pwri = "" : iWri = "" : note = ""
                ' The first save_win row whose no matches this bookno wins; with no match, pwri,
                ' iWri and note stay empty strings in the written line.
                For j As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    If ds.Tables(0).Rows(j).Item("no") = LottoModule.data_local.DataInDB.Rows(i).Item("bookno") Then
                        pwri = ds.Tables(0).Rows(j).Item("no")
                        iWri = ds.Tables(0).Rows(j).Item("iwri")
                        note = ds.Tables(0).Rows(j).Item("note")
                        Exit For
                    End If
                Next
                o.WriteLine("replace into lotto2.lotto_num values(" & LottoModule.data_local.DataInDB.Rows(i).Item("no") & ",'" & LottoModule.data_local.DataInDB.Rows(i).Item("num1") & "','" & LottoModule.data_local.DataInDB.Rows(i).Item("num2") & "','" & LottoModule.data_local.DataInDB.Rows(i).Item("num3") & "','" & LottoModule.data_local.DataInDB.Rows(i).Item("num4") & "','" & LottoModule.data_local.DataInDB.Rows(i).Item("num5") & "','" & LottoModule.data_local.DataInDB.Rows(i).Item("num6") & "'," & LottoModule.data_local.DataInDB.Rows(i).Item("bookno") & ",'" & LottoModule.data_local.DataInDB.Rows(i).Item("iwri") & "'," & pwri & ",'" & iWri & "','" & note & "")
            Next
            o.Close()
            ' The counters change only after every row is written; any exception skips them and
            ' shows nothing.
            Me.COUNT_BACKUP_OK = Me.COUNT_BACKUP_OK + 1
            Me.COUNT_BACKUP = 0
            Me.COUNT_KEY = 0
            Me.Button21.Text = "Auto backup " & Me.COUNT_BACKUP_OK & " time"
            If art = True Then MessageBox.Show("Complete Backup to Server" & vbCrLf & filename, LT_Name, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Catch ex As Exception
            ' The writer is still Nothing if the directory or file step failed.
            If o IsNot Nothing Then o.Close()
        End Try

    End Sub


    Public Sub setShowPrice()
        Me.Label39.Text = "10"
        ' Non-trial users see 3,000; trial users keep 10.
        If LottoModule.ISTrial = False Then
            Me.Label39.Text = "3,000"
        End If
    End Sub

    Public Sub setpositionCust()

        ' A matching position docks the panel at the bottom, so the button offers to move it up.
        If position = LottoModule.numberPosition Then
            Me.ButtonPosition.Text = "Move Pannel Up"
            Me.ButtonPosition.Image = My.Resources.up
            Me.PanelEx6.Dock = DockStyle.Bottom
        Else
            Me.ButtonPosition.Text = "Move Panel Down"
            Me.ButtonPosition.Image = My.Resources.down
            Me.PanelEx6.Dock = DockStyle.Top
        End If

    End Sub

End Class
