' Lets the user pick a record from a list and a numbered entry for it, then hands the choice back
' to the caller through public fields. Load fills the list through connect while a flag mutes the
' selection handler. A timer then focuses the list and sends keystrokes. Each selection copies the
' row's second column into LabelX2, highlights the row and rebuilds ComboBox1 from a second
' connect call. Confirming by button, double-click or Enter sets IS_OK, CUST_ID and PAGE_ID before
' closing; Escape or cancel clears CUST_ID and IS_OK.
Imports tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO

Public Class FrmSelectCust
    ''' <summary>
    ''' Read by the caller after the form closes; only ButtonX1_Click sets it to True, once a label
    ''' value exists.
    ''' </summary>
    Public IS_OK As Boolean = False
    Public CUST_ID = ""
    Public PAGE_ID = ""
    ''' <summary>
    ''' True while LOAD_C fills the list, so ListView1_SelectedIndexChanged ignores the selection
    ''' events that filling raises.
    ''' </summary>
    Dim programload As Boolean = True
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape works like the cancel button and is reported as handled; other keys are passed on
        ' to normal handling.
        If keyData = System.Windows.Forms.Keys.Escape Then Call ButtonX2_Click(Nothing, Nothing) : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub FrmSelectCust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        programload = False
    End Sub
    Private Sub FrmSelectCustCut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        programload = True
        IS_OK = False
        CUST_ID = ""
        Call LOAD_C()
        programload = False
        ' The timer starts only when there are rows and the flag is already False, so the
        ' keystrokes it sends reach the selection handler.
        If ListView1.Items.Count <> 0 Then Timer1.Enabled = True
    End Sub
    Sub LOAD_C()
        LabelX2.Text = ""
        ListView1.Items.Clear()
        Dim DT As DataSet = connect(RKjsGMCY9(449684))
        For S1 As Integer = 0 To DT.Tables(0).Rows.Count - 1
            ' The item text is the 1-based row number joined with both columns; subitem 1 holds
            ' the first column, which later becomes LabelX2's text.
            ListView1.Items.Add(CStr(S1 + 1) & RKjsGMCY9(380634) & DT.Tables(0).Rows(S1)(RKjsGMCY9(139470)) & RKjsGMCY9(350056) & DT.Tables(0).Rows(S1)(RKjsGMCY9(150362)))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(DT.Tables(0).Rows(S1)(RKjsGMCY9(139470)))
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(DT.Tables(0).Rows(S1)(RKjsGMCY9(150362)))
            ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 0
        Next
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        CUST_ID = ""
        IS_OK = False
        Call Me.Close()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' An empty label means nothing has been selected yet.
        If LabelX2.Text = "" Then MessageBox.Show(RKjsGMCY9(380298)) : Exit Sub
        ' If the combo text contains this marker, the user must confirm, and the default button is
        ' No.
        If ComboBox1.Text.IndexOf(RKjsGMCY9(449766)) <> -1 Then
            If MessageBox.Show(RKjsGMCY9(449800), RKjsGMCY9(108640), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        CUST_ID = LabelX2.Text
        Try
            ' PAGE_ID is the combo text before the separator; when the separator is absent,
            ' IndexOf returns -1, Substring throws, and PAGE_ID falls back to "".
            PAGE_ID = ComboBox1.Text.Substring(0, ComboBox1.Text.IndexOf(RKjsGMCY9(99250)))
        Catch : PAGE_ID = "" : End Try

        IS_OK = True : Call Me.Close()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ListView1.Focus()
        SendKeys.Send(RKjsGMCY9(355358))
        SendKeys.Send(RKjsGMCY9(355346))
    End Sub
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count <> 0 Then
            LabelX2.Text = ListView1.SelectedItems.Item(0).SubItems(1).Text
            ButtonX1_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyData = Keys.Enter Then
            If ListView1.SelectedItems.Count = 0 Then
                MessageBox.Show(RKjsGMCY9(380644)) : Exit Sub
            Else
                ButtonX1.Focus()
                ButtonX1_Click(Nothing, Nothing)
            End If
        End If
    End Sub
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If programload = True Then Exit Sub
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim your_select As Integer = 0
        Try
            ' With no selection the handler has already exited, so the label keeps its previous
            ' value.
            your_select = ListView1.SelectedItems(0).Index
            LabelX2.Text = ListView1.Items(your_select).SubItems(1).Text
        Catch ex As Exception

        End Try

        For AS1 As Integer = 0 To ListView1.Items.Count - 1
            ListView1.Items(AS1).BackColor = Color.Transparent
        Next
        ' Only the selected row stays green; every other row is reset first.
        ListView1.Items(your_select).BackColor = Color.LightGreen

        ComboBox1.Items.Clear()
        ' Apostrophes in the label are doubled before the text goes into the string passed to
        ' connect.
        Dim DT1 As DataSet = connect(RKjsGMCY9(357434) & LabelX2.Text.Replace("'", "''") & RKjsGMCY9(384902))
        Dim TypeStr As String = RKjsGMCY9(348818)
        ' TypeStr only ever shrinks: each row whose value, up to the separator, is shorter than
        ' TypeStr replaces it with that many copies of one piece, so TypeStr ends as long as the
        ' shortest prefix.
        For S1 As Integer = 0 To DT1.Tables(0).Rows.Count - 1
            Dim ID_temp As String = ""
            If DT1.Tables(0).Rows(S1)(RKjsGMCY9(159254)).ToString.IndexOf(RKjsGMCY9(118380)) = -1 Then
                Dim l1 As String = DT1.Tables(0).Rows(S1)(RKjsGMCY9(159254)).ToString
                If TypeStr.Length > l1.Length Then
                    TypeStr = ""
                    For S3 As Integer = 0 To l1.Length - 1
                        TypeStr = TypeStr & RKjsGMCY9(118374)
                    Next
                End If
            Else
                Dim l1 As String = DT1.Tables(0).Rows(S1)(RKjsGMCY9(159254)).ToString.Substring(0, DT1.Tables(0).Rows(S1)(RKjsGMCY9(159254)).ToString.IndexOf(RKjsGMCY9(118380)))
                If TypeStr.Length > l1.Length Then
                    TypeStr = ""
                    For S3 As Integer = 0 To l1.Length - 1
                        TypeStr = TypeStr & RKjsGMCY9(118374)
                    Next
                End If
            End If
        Next

        Dim aaa1 As Integer = 0
        Dim AL_Page As New ArrayList
        ' Numbers 1 to 10000 are matched against each row value rounded up. A matching number
        ' first flushes the queued gaps and is then added with the matched suffix; other numbers
        ' are queued. For rows 2 and 3.4 (ceilings 2 and 4) the list becomes 1 gap, 2 matched, 3
        ' gap, 4 matched, and 5 onward stay queued and are never added.
        For S1 As Integer = 1 To 10000
            Dim boo1 As Boolean = False
            For S2 As Integer = 0 To DT1.Tables(0).Rows.Count - 1
                If Math.Ceiling(DT1.Tables(0).Rows(S2)(RKjsGMCY9(159254))) = S1 Then
                    For S3 As Integer = 0 To AL_Page.Count - 1
                        ComboBox1.Items.Add(AL_Page(S3))
                    Next
                    AL_Page.Clear()
                    ComboBox1.Items.Add(Format(S1, TypeStr) & RKjsGMCY9(449942))
                    boo1 = True : Exit For
                End If
            Next
            If boo1 = False Then
                AL_Page.Add(Format(S1, TypeStr) & RKjsGMCY9(449978))
            End If
        Next

        If ComboBox1.Items.Count = 0 Then
            ComboBox1.Items.Add(Format(1, RKjsGMCY9(141286)) & RKjsGMCY9(449978))
        Else
            ' The last item is always a matched one, so removing its suffix gives its number; in
            ' the example 4 gives a new gap entry 5, which becomes the default selection.
            ComboBox1.Items.Add(Format(CType(ComboBox1.Items.Item(ComboBox1.Items.Count - 1).ToString.Replace(RKjsGMCY9(449942), ""), Integer) + 1, TypeStr) & RKjsGMCY9(449978))
        End If
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1
    End Sub
End Class
