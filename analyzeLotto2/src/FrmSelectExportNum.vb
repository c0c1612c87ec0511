''' <summary>
''' Lets the user choose which customers from tb_cust to include, with row 0 of ListView1 acting as
''' an "all members" toggle and ImageIndex 1 marking a checked row. Set GET_CUST_ID before showing
''' the form to keep only customers whose mem_type contains it. Each click updates the marks and
''' then calls runcheck_cust, which rebuilds the comma-separated ID list in LabelX2. OK copies that
''' list to CUST_ID and sets IS_OK, so an empty CUST_ID with IS_OK True means all members. Loading
''' marks every row, so the form opens in the all-members state.
''' </summary>
Public Class FrmSelectExportNum
    Public IS_OK As Boolean = False
    Public CUST_ID As String = ""
    Public FORMLOAD As Boolean = True
    Public GET_CUST_ID As String = ""
    Private Sub FrmSelectCustCut_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        FORMLOAD = True
    End Sub
    Private Sub FrmSelectCustCut_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        FORMLOAD = True
        IS_OK = False
        CUST_ID = ""
        LabelX2.Text = ""
        Timer1.Enabled = True
        LOAD_C()
        FORMLOAD = False
    End Sub
    Sub LOAD_C()
        ListView1.Items.Clear()
        ListView1.Items.Add("[ สมาชิกทั้งหมด ]")
        ListView1.Items(0).SubItems.Add("")
        ListView1.Items(0).SubItems.Add("")
        ListView1.Items(0).ImageIndex = 1
        Dim ds As DataSet = Nothing
        If GET_CUST_ID = "" Then
            ds = LottoModule.connect("select * from tb_cust where CUST_ID <> '' AND MONEY_SHOW = 1 order by CUST_ID")
        Else
            ' GET_CUST_ID is matched as a substring of mem_type through LIKE '%...%'; backslashes
            ' and single quotes are doubled so the value stays inside the string literal.
            ds = LottoModule.connect("select * from tb_cust where CUST_ID <> '' AND mem_type like '%" & GET_CUST_ID.Replace("\", "\\").Replace("'", "''") & "%' AND MONEY_SHOW = 1 order by CUST_ID")
        End If

        ' SubItems(1) keeps the bare CUST_ID for runcheck_cust, while the main text joins ID and
        ' name for display only.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ListView1.Items.Add(ds.Tables(0).Rows(i)("CUST_ID") & " - " & ds.Tables(0).Rows(i)("CUST_NAME").ToString)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(i)("CUST_ID"))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ds.Tables(0).Rows(i)("CUST_NAME").ToString)
            ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 1
        Next
    End Sub
    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        IS_OK = False
        Me.Close()
    End Sub
    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        ' An empty label with row 0 unchecked means no customer is marked, so the user is warned;
        ' an empty label with row 0 checked means all members and is accepted.
        If LabelX2.Text = "" AndAlso ListView1.Items(0).ImageIndex <> 1 Then
            MessageBox.Show("กรุณาเลือก ชื่อที่ต้องการแสดงอย่างน้อย 1 ชื่อ", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            CUST_ID = LabelX2.Text
            If CUST_ID = "" Then CUST_ID = ""
            IS_OK = True
            Me.Close()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the focus and the two keystrokes run only once, after the form has
        ' loaded.
        Timer1.Enabled = False
        ListView1.Focus()
        SendKeys.Send("{DOWN}")
        SendKeys.Send("{UP}")
    End Sub

    Private Sub ListView1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        ' Clicking row 0 flips every row, itself included: all checked becomes all cleared, and
        ' all cleared becomes all checked.
        If ListView1.SelectedItems(0).Index = 0 Then
            If ListView1.SelectedItems(0).ImageIndex = 1 Then
                For i As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(i).ImageIndex = 0
                Next
            Else
                For i As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(i).ImageIndex = 1
                Next
            End If
        Else
            ' While "all" is checked, clicking a member clears every mark and checks only that
            ' member, e.g. all checked, click C02, then only C02 is checked. Otherwise only the
            ' clicked row toggles, and row 0 is never re-checked automatically.
            If ListView1.Items(0).ImageIndex = 1 Then
                For i As Integer = 0 To ListView1.Items.Count - 1
                    ListView1.Items(i).ImageIndex = 0
                Next
                ListView1.SelectedItems(0).ImageIndex = 1
            Else
                If ListView1.SelectedItems(0).ImageIndex = 1 Then
                    ListView1.SelectedItems(0).ImageIndex = 0
                Else
                    ListView1.SelectedItems(0).ImageIndex = 1
                End If
            End If
        End If
        runcheck_cust()
    End Sub
    Sub runcheck_cust()
        LabelX2.Text = ""

        ' A checked row 0 leaves the label empty to mean all; otherwise checked members are joined
        ' in list order, e.g. C01 and C03 give "C01,C03".
        If ListView1.Items(0).ImageIndex = 1 Then
            LabelX2.Text = ""
        Else
            For i As Integer = 0 To ListView1.Items.Count - 1
                If i = 0 Then Continue For
                If ListView1.Items(i).ImageIndex = 1 Then
                    If LabelX2.Text = "" Then
                        LabelX2.Text = ListView1.Items(i).SubItems(1).Text
                    Else
                        LabelX2.Text &= "," & ListView1.Items(i).SubItems(1).Text
                    End If
                End If
            Next
        End If

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

End Class
