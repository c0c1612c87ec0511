' Lays out number lists on a form and adds up amounts for each number. Run fills the ListViews
' with every 3-digit, 2-digit and 1-digit number, each with an empty amount column. AddNum adds a
' price into the matching row of the shared Num table, under one of three type columns. Sort and
' SortNUM reorder a list by its amount column or its number column. Loading resets IS_LOADed, sets
' the default sort choice, applies colours, reads limits from SettingConfig and starts Timer1, and
' closing stops TimerRefresh.
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Finds the row of Num whose column 0 equals NN and adds Nprice to column 1, 2 or 3, chosen by
    ''' the type code. For example, NN "123", price 50 and type "ล" take column 2 of that row from
    ''' 20 to 70.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)

        '-------
        Dim x As Integer
        For x = 0 To Num.Count - 1 Step 1

            If CStr(Num(x)(0)) = NN Then
                ' A type code other than these three, or an NN with no matching row, leaves Num
                ' unchanged.
                If Ntype = "บ" Then
                    Num(x)(1) = CDec(Num(x)(1)) + Nprice

                ElseIf Ntype = "ล" Then
                    Num(x)(2) = CDec(Num(x)(2)) + Nprice

                ElseIf Ntype = "ห" Then
                    Num(x)(3) = CDec(Num(x)(3)) + Nprice

                End If
                ' Only the first matching row is updated, so a duplicate NN further down never
                ' receives the amount.
                Exit For
            End If
        Next


    End Sub

    Private Sub FrmTOP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerRefresh.Enabled = False
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        IS_LOADed = False
        ' Index 1 makes Sort use column 1 in descending order by default.
        ComboBox1.SelectedIndex = 1
        ButtonX1.Text = "หยุด Refresh (" & TimeCount & ")"
        Label3.Text = "งวดที่ " & COMMNOO

        Lno.ForeColor = Color.Green

        ' CByte throws an OverflowException if a colour value is outside 0 to 255, which would
        ' stop the rest of the load.
        LrunUp.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        LrunDown.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))


        L3up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L3tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L3down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))


        L2up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L2tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        L2down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        ' The limits are read before Timer1 starts, so they are already filled when the timer
        ' first ticks.
        LoadSettings()
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Items(X) is addressed by position, so each list must be empty before this runs; on a second
    ''' call, Items(X) would reach the old rows rather than the ones just added.
    ''' </summary>
    Public Sub Run()


        Dim X, A1, A2, B1, B2, A1up, B1up, A2up, B2up As Integer

        For X = 0 To 999
            ' Only the first 100 passes fill the 2-digit lists, "00" to "99". The 3-digit lists
            ' get all 1000 rows, "000" to "999", and Lno gets 1 to 1000.
            If X <= 99 Then
                With Lno
                    .Items.Add(CStr(X + 1))
                End With

                With L3up
                    .Items.Add(Format(X, "000"))
                    .Items(X).SubItems.Add("")
                End With

                With L3down
                    .Items.Add(Format(X, "000"))
                    .Items(X).SubItems.Add("")
                End With

                With L3tod
                    .Items.Add(Format(X, "000"))
                    .Items(X).SubItems.Add("")
                End With

                With L2up
                    A1 = .Items.Count
                    .Items.Add(Format(X, "00"))
                    .Items(X).SubItems.Add("")

                End With

                With L2down
                    B1 = .Items.Count
                    .Items.Add(Format(X, "00"))
                    .Items(X).SubItems.Add("")

                End With
                With L2tod
                    A2 = .Items.Count
                    .Items.Add(Format(X, "00"))
                    .Items(X).SubItems.Add("")

                End With
            Else

                With Lno
                    .Items.Add(CStr(X + 1))
                End With


                With L3up
                    .Items.Add(Format(X, "000"))
                    .Items(X).SubItems.Add("")
                End With

                With L3down
                    .Items.Add(Format(X, "000"))
                    .Items(X).SubItems.Add("")
                End With

                With L3tod
                    .Items.Add(Format(X, "000"))
                    .Items(X).SubItems.Add("")
                End With

            End If
        Next
        ' The two run lists get the ten single digits, "0" to "9".
        Dim y As Integer
        For y = 0 To 9
            With LrunUp
                B1up = .Items.Count
                .Items.Add(Format(y, "0"))
                .Items(y).SubItems.Add("")

            End With
            With LrunDown
                B2up = .Items.Count
                .Items.Add(Format(y, "0"))
                .Items(y).SubItems.Add("")
            End With
        Next


    End Sub
    Public Sub LoadSettings()
        ' Every value comes from the first row, so SettingConfig must hold at least one row or
        ' Rows(0) throws.
        Dim myDataSet As System.Data.DataSet = connect("SELECT * FROM [SettingConfig]")

        Keep2Up.Text = myDataSet.Tables(0).Rows(0)("KeepBHT2")
        Keep2Down.Text = myDataSet.Tables(0).Rows(0)("KeepBHT2OUT")
        Keep3Up.Text = myDataSet.Tables(0).Rows(0)("KeepBHT")
        Keep3Down.Text = myDataSet.Tables(0).Rows(0)("KeepBHTOUT")

        Keep2tod.Text = myDataSet.Tables(0).Rows(0)("KeepBHT3")
        Keep3tod.Text = myDataSet.Tables(0).Rows(0)("KeepBHTTror")


        KeepRunUp.Text = myDataSet.Tables(0).Rows(0)("KeepBHTRUN")
        KeepRunDown.Text = myDataSet.Tables(0).Rows(0)("KeepBHTRUNOUT")


    End Sub

    ''' <summary>
    ''' Selection 0 sorts column 0 in ascending order; any other selection sorts column 1 in
    ''' descending order.
    ''' </summary>
    Public Sub Sort(ByVal LV As ListView)


        Dim sortBy As Integer = 1
        Dim column As ColumnHeader
        Dim order As SortOrder

        If ComboBox1.SelectedIndex = 0 Then sortBy = 0
        column = LV.Columns(sortBy)

        order = SortOrder.Descending
        If ComboBox1.SelectedIndex = 0 Then order = SortOrder.Ascending

        LV.ListViewItemSorter = New ListViewComparer(sortBy, order)

        LV.Sort()
    End Sub
    ''' <summary>
    ''' Always restores the order by column 0, ascending, whatever ComboBox1 shows.
    ''' </summary>
    Public Sub SortNUM(ByVal LV As ListView)
        Dim sortBy As Integer = 0
        Dim column As ColumnHeader = LV.Columns(sortBy)
        Dim order As SortOrder = SortOrder.Ascending

        LV.ListViewItemSorter = New ListViewComparer(sortBy, order)

        LV.Sort()
    End Sub
End Class
