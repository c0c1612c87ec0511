' Writes priced entries into three keep tables and prepares this form's list views and settings.
' The three insert routines follow one pattern: they skip an empty or non-positive price, pass
' every value through SqlText, and hand the built INSERT text to connect. On load, the form resets
' the checkboxes on Formถามกระจาย, clears the before and after lists, fills the keep text boxes
' from TOP_Setting and enables Timer1. Run seeds the number lists with zero totals. Sort and
' Sort_NUM each reorder a given list view once, by its second or first column.
Imports System.Math
Imports System.Data.Odbc

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Doubles each single quote, so O'K becomes O''K and the value stays inside the quoted SQL
    ''' literal the insert routines build.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Adds one row to KEEP_V2, with all six values stored as quoted text.
    ''' </summary>
    Sub INSERT_KEEP(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String, ByVal ccount As String, ByVal ddate As String)
        ' An empty price is skipped here, before CDec gets a chance to throw on it.
        If Sprice = "" Then
            Exit Sub
        End If
        ' Zero and negative prices write nothing. Other non-numeric text makes CDec throw before
        ' any insert.
        If CDec(Sprice) > 0 Then
            connect("INSERT INTO KEEP_V2(kp_num_id,kp_num_mode,kp_num_detail,kp_num_price,kp_count_all,kp_date) VALUES('" & SqlText(SID) & "','" & SqlText(Smode) & "','" & SqlText(SNUM) & "','" & SqlText(Sprice) & "','" & SqlText(ccount) & "','" & SqlText(ddate) & "')")
        End If
    End Sub

    ''' <summary>
    ''' Uses the same guard and quoting as INSERT_KEEP, but writes four columns to KEEP_BE_DIV.
    ''' </summary>
    Sub INSERT_ก่อนกระจาย(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String)
        If Sprice = "" Then
            Exit Sub
        End If
        If CDec(Sprice) > 0 Then
            connect("INSERT INTO KEEP_BE_DIV(kp_be_num_id,kp_be_num_mode,kp_be_num_detail,kp_be_num_price) " & _
                    "VALUES('" & SqlText(SID) & "','" & SqlText(Smode) & "','" & SqlText(SNUM) & "','" & SqlText(Sprice) & "')")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors INSERT_ก่อนกระจาย, but targets KEEP_AF_DIV.
    ''' </summary>
    Sub INSERT_หลังกระจาย(ByVal SID As String, ByVal Smode As String, ByVal SNUM As String, ByVal Sprice As String)
        If Sprice = "" Then
            Exit Sub
        End If
        If CDec(Sprice) > 0 Then
            connect("INSERT INTO KEEP_AF_DIV(kp_af_num_id,kp_af_num_mode,kp_af_num_detail,kp_af_num_price) " & _
            "VALUES('" & SqlText(SID) & "','" & SqlText(Smode) & "','" & SqlText(SNUM) & "','" & SqlText(Sprice) & "')")
        End If
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both checkboxes on Formถามกระจาย are unticked and re-enabled each time this form loads.
        Formถามกระจาย.CheckBox1.Checked = False
        Formถามกระจาย.CheckBox2.Checked = False
        Formถามกระจาย.CheckBox1.Enabled = True
        Formถามกระจาย.CheckBox2.Enabled = True

        Me.TextBoxX13.Visible = False
        Me.ListViewAfter.Items.Clear()
        Me.ListViewBefore.Items.Clear()
        ' LoadSettings finishes before Timer1 is enabled, so the keep boxes are already filled
        ' when the timer starts.
        LoadSettings()

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds 1000 rows per list. The count list gets 1 to 1000, and the three-digit lists get
    ''' "000" to "999", each with a "0" subitem. The lists must start empty, because Items(ii) is
    ''' taken to be the row just added.
    ''' </summary>
    Sub Run()
        Me.ProgressBarX1.Value = 0
        ' The maximum matches the 1000 loop passes, so the bar ends full.
        Me.ProgressBarX1.Maximum = 1000

        For ii = 0 To 999
            Me.ProgressBarX1.Value += 1

            ' The two-digit lists get "00" to "99" during the first 100 passes. For example, ii =
            ' 7 gives "07" there and "007" in the three-digit lists.
            If ii <= 99 Then

                With Me.Lno
                    .Items.Add(ii + 1)
                End With

                With Me.L3up
                    .Items.Add(Format(ii, "000"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L3down
                    .Items.Add(Format(ii, "000"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L3tod
                    .Items.Add(Format(ii, "000"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L2up
                    Dim RowNo As Integer = .Items.Count

                    .Items.Add(Format(ii, "00"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L2down
                    Dim RowNo As Integer = .Items.Count

                    .Items.Add(Format(ii, "00"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L2tod
                    Dim RowNo As Integer = .Items.Count

                    .Items.Add(Format(ii, "00"))
                    .Items(ii).SubItems.Add("0")
                End With

            Else
                With Me.Lno
                    .Items.Add(ii + 1)
                End With

                With Me.L3up
                    .Items.Add(Format(ii, "000"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L3down
                    .Items.Add(Format(ii, "000"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L3tod
                    .Items.Add(Format(ii, "000"))
                    .Items(ii).SubItems.Add("0")
                End With

                With Me.L2up
                    Dim RowNo As Integer = .Items.Count

                    .Items.Add("")
                    .Items(ii).SubItems.Add("")
                End With

                With Me.L2down
                    Dim RowNo As Integer = .Items.Count

                    .Items.Add("")
                    .Items(ii).SubItems.Add("")
                End With

                With Me.L2tod
                    Dim RowNo As Integer = .Items.Count

                    .Items.Add("")
                    .Items(ii).SubItems.Add("")
                End With

            End If
        Next


        ' Adds digits "0" to "9", each with a zero subitem. Items(ii) again needs these lists to
        ' be empty beforehand.
        For ii = 0 To 9
            'LrunUp
            With Me.LrunUp
                Dim RowNo As Integer = .Items.Count

                .Items.Add(Format(ii, "0"))
                .Items(ii).SubItems.Add("0")
            End With

            'LrunDown
            With Me.LrunDown
                Dim RowNo As Integer = .Items.Count

                .Items.Add(Format(ii, "0"))
                .Items(ii).SubItems.Add("0")
            End With

        Next


    End Sub

    ''' <summary>
    ''' Reads only the first row of TOP_Setting. An empty table makes Rows(0) throw.
    ''' </summary>
    Sub LoadSettings()
        Dim dster As DataSet

        dster = connect("SELECT * FROM TOP_Setting")
        Me.Keep2Up.Text = dster.Tables(0).Rows(0).Item("Keep2Up")
        Me.Keep2Down.Text = dster.Tables(0).Rows(0).Item("Keep2Down")
        Me.Keep3Up.Text = dster.Tables(0).Rows(0).Item("Keep3Up")
        Me.Keep3Down.Text = dster.Tables(0).Rows(0).Item("Keep3Down")
        Me.Keep2tod.Text = dster.Tables(0).Rows(0).Item("Keep2Tod")
        Me.Keep3tod.Text = dster.Tables(0).Rows(0).Item("Keep3Tod")
        Me.KeepRunUp.Text = dster.Tables(0).Rows(0).Item("KeepRunUp")
        Me.KeepRunDown.Text = dster.Tables(0).Rows(0).Item("KeepRunDown")
    End Sub

    ''' <summary>
    ''' Orders rows by column 1, descending, through ListViewComparer. It then clears the sorter so
    ''' that items added later are not repositioned by it.
    ''' </summary>
    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        Dim intColumn As Integer
        intColumn = 1

        With LV
            Dim colHeader As ColumnHeader = .Columns(intColumn)
            .ListViewItemSorter = New ListViewComparer(intColumn, SortOrder.Descending)
            .Sort()
            .ListViewItemSorter = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Performs the same one-time sort on column 0, ascending.
    ''' </summary>
    Sub Sort_NUM(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
        Dim intColumn As Integer
        intColumn = 0

        With LV
            Dim colHeader As ColumnHeader = .Columns(intColumn)
            .ListViewItemSorter = New ListViewComparer(intColumn, SortOrder.Ascending)
            .Sort()
            .ListViewItemSorter = Nothing
        End With
    End Sub

End Class
