' Tallies and shows per-number totals for several bet types, and can subtract amounts already kept
' in the database. AddNum adds a price to the row of Me.Num whose first column matches a number,
' picking the column by a type string. Loading the form colours the eight lists and starts Timer1,
' and closing it stops TimerRefresh. LoadKEEP runs only when CheckBox1 is checked; it sorts every
' list, then lowers each list row's second column by the matching database amounts.
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Dim IS_LOADed As Boolean
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TimerRefresh As System.Windows.Forms.Timer
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Searches Me.Num from the start; when no row's first column equals NN, nothing is added.
    ''' </summary>
    Public Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        Dim x As Integer

        For x = 0 To Me.Num.Count - 1

            If (CStr(Me.Num(x)(0)) = NN) Then

                ' Columns 1, 2 and 3 hold the totals for the three accepted type strings; any
                ' other Ntype leaves the matched row unchanged.
                If Ntype = "3ตัวบน" Then

                    Me.Num(x)(1) = CDec(Me.Num(x)(1)) + Nprice
                ElseIf Ntype = "3ตัวล่าง" Then

                    Me.Num(x)(2) = CDec(Me.Num(x)(2)) + Nprice

                ElseIf Ntype = "2ตัวบน" Then

                    Me.Num(x)(3) = CDec(Me.Num(x)(3)) + Nprice
                End If
                ' Leaves after the first match, so if Me.Num holds a number twice, only the first
                ' row is updated.
                Exit Sub
            End If
        Next x

    End Sub
    Private Sub FrmTOP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops the refresh timer so it does not keep ticking once the form begins closing.
        TimerRefresh.Enabled = False

    End Sub
    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        IS_LOADed = False
        ComboBox1.SelectedIndex = 1
        ButtonX1.Text = "เริ่มนับ '" & TimeCount & "' วินาที"
        Label3.Text = "เลขเด่นของงวด  " & COMMNOO

        ' CheckBox1 is shown only when COMMNOO is "1", and LoadKEEP does nothing unless the box is
        ' checked.
        If COMMNOO = "1" Then
            CheckBox1.Visible = True
        Else
            CheckBox1.Visible = False

        End If
        Me.Lno.ForeColor = Color.Green

        ' CByte throws OverflowException for any colour component outside 0 to 255, which aborts
        ' the rest of the load.
        Me.LrunUp.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.LrunDown.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        Me.L3up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        Me.L3tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L3down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L2up.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L2tod.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))
        Me.L2down.ForeColor = Color.FromArgb(CByte(Color1_R), CByte(Color1_G), CByte(Color1_B))

        Timer1.Enabled = True
    End Sub
    Public Sub LoadKEEP()
        If CheckBox1.Checked = False Then
            Exit Sub
        End If
        ' The subtraction below uses the number itself as the item index, so item n must hold
        ' number n; for that reason all eight lists are sorted before any amounts are applied.
        Call SortNUM(L2up)
        Call SortNUM(L3up)
        Call SortNUM(L2down)
        Call SortNUM(L3down)
        Call SortNUM(L2tod)
        Call SortNUM(L3tod)
        Call SortNUM(LrunUp)
        Call SortNUM(LrunDown)
        Dim ST As String = ""


        ' Any mode other than OLD or LAO falls back to the union table.
        If Database_Mode = "OLD" Then
            ST = "top_keep"
        ElseIf Database_Mode = "LAO" Then
            ST = "lao_top100"
        Else
            ST = "top_keep_union"
        End If
        Dim DS As DataSet = connect("SELECT * FROM " & ST & "")

        For a As Integer = 0 To DS.Tables(0).Rows.Count - 1

            If DS.Tables(0).Rows(a).Item("Ntype") = "2ตัวบน" Then

                ' Example: a row with Nno "07" and Nprice 200 turns item 7's text "500" into
                ' "300". A number past the list's item count, or a cell that is not numeric,
                ' throws.
                L2up.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(L2up.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))
            ElseIf DS.Tables(0).Rows(a).Item("Ntype") = "3ตัวบน" Then
                L3up.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(L3up.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))
            ElseIf DS.Tables(0).Rows(a).Item("Ntype") = "2ตัวล่าง" Then
                L2down.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(L2down.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))

            ElseIf DS.Tables(0).Rows(a).Item("Ntype") = "3ตัวล่าง" Then
                L3down.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(L3down.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))
            ElseIf DS.Tables(0).Rows(a).Item("Ntype") = "2ตัวโต็ด" Then
                L2tod.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(L2tod.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))
            ElseIf DS.Tables(0).Rows(a).Item("Ntype") = "3ตัวโต็ด" Then
                L3tod.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(L3tod.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))
            ElseIf DS.Tables(0).Rows(a).Item("Ntype") = "3ตัวเต็ง" Then
                LrunUp.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(LrunUp.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))
            ElseIf DS.Tables(0).Rows(a).Item("Ntype") = "3ตัวโต๊ด" Then
                LrunDown.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text = (CDec(LrunDown.Items(CInt(DS.Tables(0).Rows(a).Item("Nno"))).SubItems(1).Text) - CDec(DS.Tables(0).Rows(a).Item("Nprice")))

            End If


        Next
    End Sub
End Class
