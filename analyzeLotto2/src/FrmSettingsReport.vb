' Edits the report settings in the settings_report table: two combo box indices and two check box
' states. Load fills the controls, and each combo selection shows a matching preview picture. save
' writes the four values back and logs the change; Escape, the OK button and FormClosing all call
' it. Escape and OK call save and then Close, which raises FormClosing, so the update is sent
' twice on those paths.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports DevComponents.DotNetBar
Imports System.Runtime.CompilerServices
Imports DevComponents.DotNetBar.Validator
#End Region
Public Class FrmSettingsReport
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Returning True consumes Escape so it goes no further, and the settings are saved before the
    ''' form closes.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            save()
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Sub save()
        Dim st$
        ' With no WHERE clause, every row of settings_report gets these values; SelectedIndex is
        ' -1 when nothing is selected.
        st = "UPDATE settings_report SET cb1=" & ComboBox1.SelectedIndex & ",cb2=" & ComboBox2.SelectedIndex & ",sb1=" & CheckBox1.Checked & ",sb2=" & CheckBox2.Checked

        Call connect(st)
        Call LOG("Cập nhật cấu hình báo cáo.", True)
    End Sub

    Private Sub FrmSettings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        save()
    End Sub

    Private Sub FrmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
        LOADSettings()
    End Sub

    Sub LOADSettings()

        ' Only the first row is read; each field has its own Try, so a missing row, a missing
        ' column or a value that won't convert affects only that control.
        Dim ds As DataSet = connect("select * from settings_report")

        Try
            ' Setting SelectedIndex raises SelectedIndexChanged, which also sets the preview
            ' image.
            ComboBox1.SelectedIndex = ds.Tables(0).Rows(0)("cb1")
        Catch ex As Exception
            ComboBox1.SelectedIndex = 0
        End Try

        Try
            ComboBox2.SelectedIndex = ds.Tables(0).Rows(0)("cb2")
        Catch ex As Exception
            ComboBox2.SelectedIndex = 0
        End Try

        Try
            ' If this fails, the check box keeps its designer default, while the combo boxes fall
            ' back to index 0.
            CheckBox1.Checked = ds.Tables(0).Rows(0)("sb1")
        Catch ex As Exception

        End Try

        Try
            CheckBox2.Checked = ds.Tables(0).Rows(0)("sb2")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub KKK(ByVal sender As Object, ByVal e As System.EventArgs)
        ' sender is late-bound, so any control with a Text property works; text that is not
        ' numeric is reset to 0.
        If Not IsNumeric(sender.Text) Then
            sender.Text = 0
        End If
    End Sub

    Private Sub A_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_OK.Click
        save()
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' Indices 0 to 5 map to the six RE_NEW images; -1 or any other index clears the
            ' picture.
            If ComboBox1.SelectedIndex = 0 Then
                PictureBox1.Image = My.Resources.RE_NEW1
            ElseIf ComboBox1.SelectedIndex = 1 Then
                PictureBox1.Image = My.Resources.RE_NEW2
            ElseIf ComboBox1.SelectedIndex = 2 Then
                PictureBox1.Image = My.Resources.RE_NEW3
            ElseIf ComboBox1.SelectedIndex = 3 Then
                PictureBox1.Image = My.Resources.RE_NEW4
            ElseIf ComboBox1.SelectedIndex = 4 Then
                PictureBox1.Image = My.Resources.RE_NEW5
            ElseIf ComboBox1.SelectedIndex = 5 Then
                PictureBox1.Image = My.Resources.RE_NEW6
            Else
                PictureBox1.Image = Nothing
            End If
        Catch ex As Exception
            PictureBox1.Image = Nothing

        End Try

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try
            ' This list has three preview images; any other index, including -1, clears the
            ' picture.
            If ComboBox2.SelectedIndex = 0 Then
                PictureBox2.Image = My.Resources.RE_T1
            ElseIf ComboBox2.SelectedIndex = 1 Then
                PictureBox2.Image = My.Resources.RE_T2
            ElseIf ComboBox2.SelectedIndex = 2 Then
                PictureBox2.Image = My.Resources.RE_T3
            Else
                PictureBox2.Image = Nothing
            End If
        Catch ex As Exception
            PictureBox2.Image = Nothing
        End Try

    End Sub
End Class
