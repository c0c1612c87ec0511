' Searches lotto_customer for names containing CUST_Search and lets the user pick one from a list.
' A caller sets CUST_Search before showing the form and reads IS_OK and CUST_ID after it closes.
' Selecting a row copies its customer name into LabelX2. OK, double-click or Enter then copies
' that label into CUST_ID and sets IS_OK. Cancel or Escape closes with IS_OK False and CUST_ID
' empty.
Imports DevComponents.DotNetBar

Public Class FrmFindCust

    Public IS_OK As Boolean = False
    Public CUST_ID As Object = ""
    Public CUST_Search As Object = ""

    ''' <summary>
    ''' Escape is reported as handled; every other key goes on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Escape runs the same path as the cancel button, clearing the result before closing.
        If keyData = (Keys.Escape) Then
            Me.ButtonX2_Click(Nothing, Nothing)
            Return True

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function 'ProcessCmdKey

    Private Sub FrmSelectCustCut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reset on every load so a reshown form never reports an earlier choice.
        IS_OK = False
        CUST_ID = ""

        LOAD_C()

    End Sub
    Public Sub LOAD_C()

        LabelX2.Text = ""
        ListView1.Items.Clear()

        ' Single quotes are doubled so the search text stays inside the SQL string literal; an
        ' empty search matches every name.
        Dim dt As DataSet = LottoModule.connect("select * from lotto_customer where CUST_NAME like '%" & Replace(CStr(CUST_Search), "'", "''") & "%' order by cust_name")

        Dim nu As Integer = 0

        For nu = 0 To dt.Tables(0).Rows.Count - 1

            ' For the first row, named A with memo m, the item text reads "1)A (m".
            Call ListView1.Items.Add("" & (nu + 1) & ")" & dt.Tables(0).Rows(nu).Item("CUST_NAME") & " (" & dt.Tables(0).Rows(nu).Item("memo"))


            ' Subitem 1 holds the bare name, which the selection handlers read back into LabelX2.
            Call ListView1.Items.Item(ListView1.Items.Count - 1).SubItems.Add(dt.Tables(0).Rows(nu).Item("CUST_NAME"))
            Call ListView1.Items.Item(ListView1.Items.Count - 1).SubItems.Add("" & dt.Tables(0).Rows(nu).Item("memo"))
            ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 0
        Next

        If ListView1.Items.Count <> 0 Then
            Timer1.Enabled = True

        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        CUST_ID = ""
        IS_OK = False
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' LabelX2 stays empty until a row has been selected, so this stops a confirm with no
        ' customer chosen.
        If LabelX2.Text = "" Then
            MessageBox.Show("ไม่มีลูกค้ารายนี้")
            Exit Sub
        End If


        ' CUST_ID receives the customer name shown in the label, not a separate key column.
        CUST_ID = LabelX2.Text
        IS_OK = True
        Me.Close()



    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        ListView1.Focus()
        ' Down then Up moves through the focused list so a row becomes selected, which fills
        ' LabelX2 through SelectedIndexChanged.
        SendKeys.Send("{DOWN}")
        SendKeys.Send("{UP}")


    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then
            Exit Sub

        End If

        LabelX2.Text = Me.ListView1.SelectedItems(0).SubItems(1).Text

        ButtonX1_Click(Nothing, Nothing)
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyData = Keys.Enter Then
            If ListView1.SelectedItems.Count = 0 Then
                MessageBox.Show("เลือกลูกค้าก่อน")
                Exit Sub
            End If

            Me.ButtonX1.Focus()
            ButtonX1_Click(Nothing, Nothing)

        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try

            ' The event also fires when the selection is cleared, and SelectedItems(0) then
            ' throws; the empty catch leaves the previous label text.
            LabelX2.Text = Me.ListView1.SelectedItems(0).SubItems(1).Text

        Catch ex As Exception
        End Try
    End Sub
End Class
