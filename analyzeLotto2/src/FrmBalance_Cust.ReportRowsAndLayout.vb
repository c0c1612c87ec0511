' Builds report rows for the selected customer and handles form events. insertPrint copies each
' DataGridView1 row into data_local's Report_1_laos table, along with the ListView2 customer, the
' given date and the current totals, and pads to a minimum row count. Picking a customer in
' ListView2 records CUST_ID and CUST_NAME, highlights the item, and reloads the form through Clear
' then StartAll. ButtonX2 toggles the panel layout, using its own caption as the state.
Imports System.data.OleDb
Imports Microsoft.Win32


Partial Public Class FrmBalance_Cust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Needs an item selected in ListView2, because SelectedItems(0) throws otherwise. Grid column
    ''' 2 is passed as the last argument, and columns 0, 1 and 3 to 12 fill the detail slots in
    ''' order. Every row gets the grid's full row count and the same summary values.
    ''' </summary>
    Public Sub insertPrint(ByVal วันที่ As String)
        Dim cId As Integer = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            cId += 1
            data_local.Report_1_laos.AddReport_1_laosRow("", ListView2.SelectedItems(0).SubItems.Item(1).Text, DataGridView1.Rows.Count, ListView2.SelectedItems(0).SubItems.Item(0).Text, วันที่, LabelWin.Text, DataGridView1(0, i).Value, DataGridView1(1, i).Value, DataGridView1(3, i).Value, DataGridView1(4, i).Value, DataGridView1(5, i).Value, DataGridView1(6, i).Value, DataGridView1(7, i).Value, DataGridView1(8, i).Value, DataGridView1(9, i).Value, DataGridView1(10, i).Value, DataGridView1(11, i).Value, DataGridView1(12, i).Value, รวมยอด.Text, WIN_4ตรง.Text, WIN_4โต๊ด.Text, WIN_3หน้า.Text, WIN_3หลัง.Text, WIN_3โต๊ด.Text, WIN_2หน้า.Text, WIN_2หลัง.Text, WIN_3โต๊ดหน้า.Text, WIN_2หน้ากลับ.Text, WIN_2หลังกลับ.Text, ราคา.Text, PRICE_4ตรง.Text, PRICE_4โต๊ด.Text, PRICE_3หน้า.Text, PRICE_3หลัง.Text, PRICE_3โต๊ด.Text, PRICE_2หน้า.Text, PRICE_2หลัง.Text, PRICE_3โต๊ดหน้า.Text, PRICE_2หน้ากลับ.Text, PRICE_2หลังกลับ.Text, รวมยอดขาย.Text, TOTAL_4ตรง.Text, TOTAL_4โต๊ด.Text, TOTAL_3หน้า.Text, TOTAL_3หลัง.Text, TOTAL_3โต๊ด.Text, TOTAL_2หน้า.Text, TOTAL_2หลัง.Text, TOTAL_3โต๊ดหน้า.Text, TOTAL_2หน้ากลับ.Text, TOTAL_2หลังกลับ.Text, ส่วนลด.Text, เหลือยอดขาย.Text, WIN_TOTAL.Text, TOTAL_WIN.Text, Trim((Labelสรุป.Text).Replace("Labelสรุป", "")), balance.Text, DataGridView1(2, i).Value)
        Next
        ' cId ends equal to the number of grid rows, so this pads the report to six rows. With 2
        ' grid rows it adds blank rows for i = 2 to 5, four in all; with six or more grid rows it
        ' adds none.
        For i = cId To 5
            data_local.Report_1_laos.AddReport_1_laosRow("", ListView2.SelectedItems(0).SubItems.Item(1).Text, DataGridView1.Rows.Count, ListView2.SelectedItems(0).SubItems.Item(0).Text, วันที่, LabelWin.Text, "", "", "", "", "", "", "", "", "", "", "", "", รวมยอด.Text, WIN_4ตรง.Text, WIN_4โต๊ด.Text, WIN_3หน้า.Text, WIN_3หลัง.Text, WIN_3โต๊ด.Text, WIN_2หน้า.Text, WIN_2หลัง.Text, WIN_3โต๊ดหน้า.Text, WIN_2หน้ากลับ.Text, WIN_2หลังกลับ.Text, ราคา.Text, PRICE_4ตรง.Text, PRICE_4โต๊ด.Text, PRICE_3หน้า.Text, PRICE_3หลัง.Text, PRICE_3โต๊ด.Text, PRICE_2หน้า.Text, PRICE_2หลัง.Text, PRICE_3โต๊ดหน้า.Text, PRICE_2หน้ากลับ.Text, PRICE_2หลังกลับ.Text, รวมยอดขาย.Text, TOTAL_4ตรง.Text, TOTAL_4โต๊ด.Text, TOTAL_3หน้า.Text, TOTAL_3หลัง.Text, TOTAL_3โต๊ด.Text, TOTAL_2หน้า.Text, TOTAL_2หลัง.Text, TOTAL_3โต๊ดหน้า.Text, TOTAL_2หน้ากลับ.Text, TOTAL_2หลังกลับ.Text, ส่วนลด.Text, เหลือยอดขาย.Text, WIN_TOTAL.Text, TOTAL_WIN.Text, Trim((Labelสรุป.Text).Replace("Labelสรุป", "")), balance.Text, "")
        Next
    End Sub

#Region " ListView2_SelectedIndexChanged "
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        Try
            ' Resets every item so that only the newly selected one stays LightGreen.
            For i = 0 To ListView2.Items.Count - 1
                ListView2.Items(i).BackColor = Color.White
            Next
            ' When the selection is cleared, SelectedItems(0) throws here, and the outer Catch
            ' ends the handler without changing CUST_ID or CUST_NAME.
            CUST_ID = ListView2.SelectedItems(0).SubItems.Item(0).Text
            CUST_NAME = ListView2.SelectedItems(0).SubItems.Item(1).Text
            Label1.Text = "ลูกค้า\เลข " & CUST_ID & "\" & CUST_NAME
            Me.Text = "ลูกค้า\เลข " & CUST_ID & "\" & CUST_NAME
            ListView2.SelectedItems(0).BackColor = Color.LightGreen

            Try
                ' Failures in Clear or StartAll are shown in a message box instead of being
                ' ignored.
                Clear()
                StartAll()
            Catch ex2 As Exception
                MessageBox.Show(ex2.Message)
            End Try
        Catch ex As Exception
        End Try

    End Sub
#End Region

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub

    Private Sub DataGridView1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles DataGridView1.Paint
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim I As Integer = 102
        ' The caption doubles as the toggle state, so these texts must match the comparison
        ' exactly.
        If ButtonX2.Text = "จัดตกลง" Then
            ' Panel1 moves left and widens by the same 102 pixels that Panel2 loses, so its right
            ' edge stays put. For example, X=300 with width 400 becomes X=198 with width 502, and
            ' the right edge stays at 700.
            Panel2.Size = New Size(Panel2.Width - I, Panel2.Height)
            Panel1.Location = New Point(Panel1.Location.X - I, Panel1.Location.Y)
            Panel1.Size = New Size(Panel1.Width + I, Panel1.Height)
            PanelEx8.Text = "ค่าเริ่มต้น"
            ButtonX2.Text = "จัดกลาง"
        Else
            ' Exactly undoes the other branch, so repeated clicks alternate between the two
            ' layouts without drift.
            Panel2.Size = New Size(Panel2.Width + I, Panel2.Height)
            Panel1.Location = New Point(Panel1.Location.X + I, Panel1.Location.Y)
            Panel1.Size = New Size(Panel1.Width - I, Panel1.Height)
            PanelEx8.Text = "จัดตกลง"
            ButtonX2.Text = "จัดตกลง"
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        print2()

    End Sub
End Class
