' Sets up a lottery tally form. On load it resets the per-number total lists and their ok flags,
' colours the list views, reads the custom and settings tables through connect, restores the
' export-deduction option and starts Timer1. Run fills every list view with one row per number
' and, when ใช่คำนวนแบบใหม่ is set, appends one zero per number to the arr lists. Because Load
' empties those lists first, a later Run leaves list index equal to the number. Sort and SortNUM
' reorder a list view through ListViewComparer, and AddNum adds a price into the matching Num
' entry.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Threading
Imports analyze_Lotto2.LottoModule
Imports System.Net

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Finds the first Num entry whose element 0 equals NN and adds Nprice to slot 1, 2 or 3
    ''' according to Ntype. For example, NN "12", price 50 and type "ล่าง" add 50 to that entry's
    ''' element 2. An unknown Ntype or an unmatched NN changes nothing.
    ''' </summary>
    Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For I = 0 To Num.Count - 1
            If Num(I)(0) = NN Then
                If Ntype = "บน" Then
                    Num(I)(1) += Nprice
                ElseIf Ntype = "ล่าง" Then
                    Num(I)(2) += Nprice
                ElseIf Ntype = "โต๊ด" Then
                    Num(I)(3) += Nprice
                End If
                ' Stops at the first match, so a duplicate NN entry further on is never updated.
                Exit For
            End If
        Next
    End Sub
    Private Sub FrmTOP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops refresh ticks before the option is saved and the form goes away.
        TimerRefresh.Enabled = False

        LottoModule.saveหัดยอดส่งออก(CheckBox1.Checked)
    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Empties the arr lists so that Run's appends start from index 0.
        arr2Up.Clear()
        arr2down.Clear()
        arr3Up.Clear()
        arr3down.Clear()
        arr3tod.Clear()
        arr2tod.Clear()
        arrrunUp.Clear()
        arrrundown.Clear()
        
        ok2Up = False
        ok2down = False
        ok3Up = False
        ok3down = False
        ok3tod = False
        ok2tod = False
        okrunUp = False
        okrundown = False
        
        Lno.ForeColor = Color.Green
        ' CType to Byte throws an OverflowException if a Color1 component lies outside 0 to 255.
        LrunUp.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        LrunDown.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        L3up.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        L3tod.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        L3down.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        L2up.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        L2tod.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        L2down.ForeColor = Color.FromArgb(CType(Color1_R, Byte), CType(Color1_G, Byte), CType(Color1_B, Byte))
        ButtonX1.Text = "เริ่ม ระบบ นับ ยอดใหม่ อีกครั้ง ใน " & TimeCount & " นาที"
        IS_LOADed = False
        ' Index 1 makes Sort order by column 1, descending, by default.
        ComboBox1.SelectedIndex = 1
        Dim dscust As DataSet = connect("select * from custom limit 1")

        ' IS_CUST is True when the custom table returns at least one row.
        IS_CUST = If(dscust.Tables(0).Rows.Count = 0, False, True)
        com_use_name = Dns.GetHostName()
        LoadSettings()
        LottoModule.loadหัดยอดส่งออก()
        ' Shows the deduction flag restored by loadหัดยอดส่งออก, which the closing handler saves
        ' again.
        CheckBox1.Checked = LottoModule.หักยอดส่งออก_หน้ายอดรวม

        Timer1.Enabled = True
       
        ' Any login mode other than "ผู้พัฒนาโปรแกรม" loses ButtonX6 and ButtonX2.
        If program_login_mode <> "ผู้พัฒนาโปรแกรม" Then
            ButtonX6.Enabled = False
            ButtonX2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Items are collected in lists and added to each list view in a single AddRange. Each item
    ''' also gets one empty subitem that serves as its value column.
    ''' </summary>
    Public Sub Run()
        Dim listNo As New List(Of ListViewItem)
        Dim list3up As New List(Of ListViewItem)
        Dim list3down As New List(Of ListViewItem)
        Dim list3tod As New List(Of ListViewItem)
        Dim list2up As New List(Of ListViewItem)
        Dim list2down As New List(Of ListViewItem)
        Dim list2tod As New List(Of ListViewItem)

        Dim listRunUp As New List(Of ListViewItem)
        Dim listRunDown As New List(Of ListViewItem)
        
        ' Covers 0 to 99 for every two-digit list and the first hundred of the three-digit lists.
        ' For example, i = 7 gives "07" and "007", and row label 8 in Lno.
        For i As Integer = 0 To 99
            Dim _lno As New ListViewItem((i + 1).ToString)
            Dim _l2up As New ListViewItem(Format(i, "00"))
            _l2up.SubItems.Add("")
            Dim _l2down As New ListViewItem(Format(i, "00"))
            _l2down.SubItems.Add("")
            Dim _l2tod As New ListViewItem(Format(i, "00"))
            _l2tod.SubItems.Add("")
            Dim _l3up As New ListViewItem(Format(i, "000"))
            _l3up.SubItems.Add("")
            Dim _l3down As New ListViewItem(Format(i, "000"))
            _l3down.SubItems.Add("")
            Dim _l3tod As New ListViewItem(Format(i, "000"))
            _l3tod.SubItems.Add("")

            listNo.Add(_lno)
            list2up.Add(_l2up)
            list2down.Add(_l2down)
            list2tod.Add(_l2tod)
            list3up.Add(_l3up)
            list3down.Add(_l3down)
            list3tod.Add(_l3tod)
            ' One zero per number, so that arr2Up(i) lines up with the number i.
            If ใช่คำนวนแบบใหม่ Then
                arr3Up.Add(0)
                arr3down.Add(0)
                arr3tod.Add(0)
                arr2Up.Add(0)
                arr2down.Add(0)
                arr2tod.Add(0)
            End If
        Next
        ' Completes the three-digit lists "100" to "999", giving 1000 items in total. Lno also
        ' reaches labels 1 to 1000.
        For i As Integer = 100 To 999
            Dim _lno As New ListViewItem((i + 1).ToString)
            Dim _l3up As New ListViewItem(Format(i, "000"))
            _l3up.SubItems.Add("")
            Dim _l3down As New ListViewItem(Format(i, "000"))
            _l3down.SubItems.Add("")
            Dim _l3tod As New ListViewItem(Format(i, "000"))
            _l3tod.SubItems.Add("")

            listNo.Add(_lno)
            list3up.Add(_l3up)
            list3down.Add(_l3down)
            list3tod.Add(_l3tod)
            If ใช่คำนวนแบบใหม่ Then
                arr3Up.Add(0)
                arr3down.Add(0)
                arr3tod.Add(0)

            End If
        Next
        ' Single-digit run rows "0" to "9", matched by 10 entries in each arrrun list.
        For i As Integer = 0 To 9
            Dim _lrunUp As New ListViewItem(Format(i, "0"))
            _lrunUp.SubItems.Add("")
            Dim _lrunDown As New ListViewItem(Format(i, "0"))
            _lrunDown.SubItems.Add("")
            listRunUp.Add(_lrunUp)
            listRunDown.Add(_lrunDown)
            If ใช่คำนวนแบบใหม่ Then
                arrrunUp.Add(0)
                arrrundown.Add(0)
            End If
        Next
        Lno.Items.AddRange(listNo.ToArray)

        L3up.Items.AddRange(list3up.ToArray)
        L3down.Items.AddRange(list3down.ToArray)
        L3tod.Items.AddRange(list3tod.ToArray)

        L2up.Items.AddRange(list2up.ToArray)
        L2down.Items.AddRange(list2down.ToArray)
        L2tod.Items.AddRange(list2tod.ToArray)

        LrunUp.Items.AddRange(listRunUp.ToArray)
        LrunDown.Items.AddRange(listRunDown.ToArray)


    End Sub
    ''' <summary>
    ''' Copies the keep values from the first settings row into the Keep text boxes. The settings
    ''' table must hold at least one row, because Rows(0) is read directly.
    ''' </summary>
    Sub LoadSettings()
        Dim ds As DataSet = connect("select * from settings limit 1")
        Keep2Up.Text = ds.Tables(0).Rows(0)("KEEP_2_TOP")
        Keep2Down.Text = ds.Tables(0).Rows(0)("KEEP_2_DOWN")
        Keep3Up.Text = ds.Tables(0).Rows(0)("KEEP_3_TOP")
        Keep3Down.Text = ds.Tables(0).Rows(0)("KEEP_3_DOWN")
        Keep2tod.Text = ds.Tables(0).Rows(0)("keep_2_tod")
        Keep3tod.Text = ds.Tables(0).Rows(0)("keep_3_tod")
        KeepRunUp.Text = ds.Tables(0).Rows(0)("KEEP_RUN_UP")
        KeepRunDown.Text = ds.Tables(0).Rows(0)("KEEP_RUN_down")

    End Sub
    ''' <summary>
    ''' ComboBox index 0 sorts by column 0 ascending. Any other index sorts by column 1 descending.
    ''' </summary>
    Sub Sort(ByVal LV As ListView)
        Dim column As Integer = 1
        If ComboBox1.SelectedIndex = 0 Then
            column = 0
        End If
        Dim thisColumn As System.Windows.Forms.ColumnHeader = LV.Columns(column)
        Dim order As System.Windows.Forms.SortOrder = System.Windows.Forms.SortOrder.Descending
        If ComboBox1.SelectedIndex = 0 Then
            order = System.Windows.Forms.SortOrder.Ascending
        End If
        LV.ListViewItemSorter = New ListViewComparer(column, order)
        LV.Sort()
    End Sub
    ''' <summary>
    ''' Always sorts by column 0 ascending, whatever ComboBox1 shows.
    ''' </summary>
    Sub SortNUM(ByVal LV As ListView)
        Dim column As Integer = 0
       
        Dim thisColumn As System.Windows.Forms.ColumnHeader = LV.Columns(column)
        Dim order As System.Windows.Forms.SortOrder = System.Windows.Forms.SortOrder.Ascending
        LV.ListViewItemSorter = New ListViewComparer(column, order)
        LV.Sort()
    End Sub

   
End Class
