''' <summary>
''' Picks the account that the customer CID is linked to, from the branch's other customers.
''' SELECT_CUST_ID is the chosen code, "NULL" to remove the link, or "" when cancelled; the chosen
''' customer's name and phone come with it.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class FormSelectCustAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The customer being linked; Load leaves this code out of the list, so a customer can never
    ''' pick itself.
    ''' </summary>
    Public CID As String = ""
    Public SELECT_CUST_ID As String = ""
    Public SELECT_CUST_NAME As String = ""
    Public SELECT_CUST_TEL As String = ""

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        Me.ListView1.Columns.Add("รหัส", 80)
        Me.ListView1.Columns.Add("ชื่อ", 200)
        Me.ListView1.Columns.Add("โทร", 120)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(12, 12)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(420, 300)
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ButtonX1.Location = New System.Drawing.Point(12, 320)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(132, 30)
        Me.ButtonX1.Text = "เลือก"
        Me.ButtonX2.Location = New System.Drawing.Point(156, 320)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(132, 30)
        Me.ButtonX2.Text = "ไม่ผูกบัญชี"
        Me.ButtonX3.Location = New System.Drawing.Point(300, 320)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(132, 30)
        Me.ButtonX3.Text = "ยกเลิก"
        Me.CancelButton = Me.ButtonX3
        Me.ClientSize = New System.Drawing.Size(444, 362)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX3)
        Me.Name = "FormSelectCustAll"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' The results are cleared first so that a reused instance reports cancel unless a button sets
    ''' them.
    ''' </summary>
    Private Sub FormSelectCustAll_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SELECT_CUST_ID = "" : SELECT_CUST_NAME = "" : SELECT_CUST_TEL = ""
        ListView1.Items.Clear()
        ' Every customer is read, and the branch is filtered in the loop below rather than in the
        ' query.
        Dim ds As DataSet = connect("SELECT code, name, tel, Branch_ID FROM customer ORDER BY code")
        For Each row As DataRow In ds.Tables(0).Rows
            ' A customer is never linked to itself, nor to another branch's account.
            If row("Branch_ID").ToString <> CStr(Branch_ID) OrElse row("code").ToString = CID Then Continue For
            ' Code, name and tel fill sub-items 0, 1 and 2, which ButtonX1_Click reads back by
            ' index.
            ListView1.Items.Add(row("code").ToString).SubItems.AddRange(New String() {row("name").ToString, row("tel").ToString})
        Next
    End Sub

    ''' <summary>
    ''' Double-clicking a row also lands here; with no row selected nothing is set and the dialog
    ''' stays open.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click, ListView1.DoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        SELECT_CUST_ID = ListView1.SelectedItems(0).Text
        SELECT_CUST_NAME = ListView1.SelectedItems(0).SubItems(1).Text
        SELECT_CUST_TEL = ListView1.SelectedItems(0).SubItems(2).Text
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The literal "NULL", unlike "", asks the caller to remove the link; name and tel keep the
        ' "" that Load gave them.
        SELECT_CUST_ID = "NULL"
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Escape reaches here too, because this button is the form's CancelButton.
        SELECT_CUST_ID = ""
        Me.Close()
    End Sub

End Class
