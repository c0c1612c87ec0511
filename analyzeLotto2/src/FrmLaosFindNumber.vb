''' <summary>
''' Searches the unsettled rows of TB_LAOS for bets that match a number the user enters under a
''' chosen bet type, and lists each match with its price and a running total. ButtonX1 checks the
''' input and stores it in WIN_NUM, then StartAll shows a busy panel while runall queries the rows.
''' runall passes each BODYNUMBER to check_num, which picks one check_ function from ComboBox1.Text;
''' a non-empty result adds the row to ListView1. F1 opens a print preview of the list, and F2 sorts
''' it by price.
''' </summary>
Public Class FrmLaosFindNumber
    ''' <summary>
    ''' When non-empty, the query returns only rows with this COMM_ID and the header label shows it.
    ''' Load reads it, so it must be set before the form is shown.
    ''' </summary>
    Public COMM_ID As String = ""
    ''' <summary>
    ''' The number being searched for. ButtonX1 sets it after validation, and every check_ function
    ''' compares against it.
    ''' </summary>
    Private WIN_NUM As String = ""

#Region "กด Escape ปิดฟอร์ม"
    ''' <summary>
    ''' Returning True marks Escape, F1 and F2 as handled; any other key goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        ElseIf keyData = Keys.F1 Then
            ButtonX2_Click_1(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F2 Then
            SortNum(ListView1)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region
    Private Sub FrmBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting the first entry gives ComboBox1.Text a value, because ButtonX1 reads its first
        ' character as the required digit count.
        ComboBox1.SelectedIndex = 0

        If COMM_ID = "" Then
            Label1.Text = "ค้นหาเลขหวย"
        Else
            Label1.Text = "ค้นหาเลขหวย - ร้าน [ " & COMM_ID & " ]"
        End If
        ' Its tick moves focus to TextBox1 once the form is up.
        Timer1.Enabled = True
    End Sub

    Public Sub StartAll()
        PanelEx3.Visible = True
        ' DoEvents lets the panel paint before runall holds the UI thread through the query and
        ' loop.
        Windows.Forms.Application.DoEvents()
        runall()
        PanelEx3.Visible = False
    End Sub
    Sub runall()
        ListView1.Items.Clear()
        TextBox2.Text = 0
        Dim ds As DataSet
        Dim WHERE_COMM As String = ""
        If COMM_ID <> "" Then
            ' Single quotes are doubled so the value stays inside the SQL string literal.
            WHERE_COMM = " AND COMM_ID = '" & COMM_ID.Replace("'", "''") & "' "
        End If
        ' Only rows whose WIN_RES is NULL or empty are read, oldest CREATE_DATE first.
        ds = LottoModule.connect("SELECT * FROM TB_LAOS WHERE ISNULL(WIN_RES,'') = '' " & WHERE_COMM & "ORDER BY CREATE_DATE")
        Dim ww As String = ""
        Dim indexw As Integer = 0
        Dim lost As Integer = 0
        ' indexw numbers consecutive rows with the same HEADNUMBER and BODYNUMBER: it restarts at
        ' 1 when the pair changes and rises by one afterwards. For example, pairs A, A, B get 1,
        ' 2, 1.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ww <> ds.Tables(0).Rows(i).Item("HEADNUMBER") & " " & ds.Tables(0).Rows(i).Item("BODYNUMBER") Then
                indexw = 1
            End If
            Dim num As String = check_num(ds.Tables(0).Rows(i).Item("BODYNUMBER"), i)
            If num <> "" Then
                Dim price As Decimal = 0
                ' An empty COM_PRICE leaves the price at 0. Otherwise the price is multiplied by
                ' the value LottoModule returns for num_len.
                If ds.Tables(0).Rows(i).Item("COM_PRICE").ToString <> "" Then
                    price = CDec(ds.Tables(0).Rows(i).Item("COM_PRICE"))
                    Dim money As Decimal = LottoModule.GET_จำนวนชุดลาว(ds.Tables(0).Rows(i).Item("num_len").ToString)
                    price = price * money
                End If
                ListView1.Items.Add(ds.Tables(0).Rows(i).Item("HEADNUMBER") & "-" & ds.Tables(0).Rows(i).Item("BODYNUMBER"))
                ' The list was cleared and skipped rows add no item, so the item just added is at
                ' i - lost. For example, row 5 after two misses is item 3.
                ListView1.Items.Item(i - lost).SubItems.Add(indexw)
                ListView1.Items.Item(i - lost).SubItems.Add(ds.Tables(0).Rows(i).Item("BODYNUMBER"))
                ListView1.Items.Item(i - lost).SubItems.Add(price)
                ListView1.Items.Item(i - lost).SubItems.Add(num)
                ListView1.ForeColor = Color.Red
                TextBox2.Text = CDec(TextBox2.Text) + price
            Else
                lost = lost + 1
            End If
            ww = ds.Tables(0).Rows(i).Item("HEADNUMBER") & " " & ds.Tables(0).Rows(i).Item("BODYNUMBER")
            indexw = indexw + 1
        Next
    End Sub

    ''' <summary>
    ''' Text that names no known type returns "", so no row is listed. The checks index into
    ''' BODYNUMBER and fail on shorter strings: some need four characters.
    ''' </summary>
    Function check_num(ByVal num As String, ByVal lindex As Integer) As String
        Dim strN As String = ""
        If ComboBox1.Text = "4ตรง" Then
            strN = check_4ตรง(num)
        ElseIf ComboBox1.Text = "3โต๊ดหน้า" Then
            strN = check_3โต๊ดหน้า(num)
        ElseIf ComboBox1.Text = "2หน้ากลับ" Then
            strN = check_2หน้ากลับ(num)
        ElseIf ComboBox1.Text = "2หลังกลับ" Then
            strN = check_2หลังกลับ(num)
        ElseIf ComboBox1.Text = "4 โต๊ด" Then
            strN = check_4โต๊ด(num)
        ElseIf ComboBox1.Text = "3 บน" Then
            strN = check_3หน้า(num)
        ElseIf ComboBox1.Text = "3หลัง" Then
            strN = check_3หลัง(num)
        ElseIf ComboBox1.Text = "3โต๊ด" Then
            strN = check_3โต๊ด(num)
        ElseIf ComboBox1.Text = "2 ตัวบน" Then
            strN = check_2หน้า(num)
        ElseIf ComboBox1.Text = "2 ตัวหลัง" Then
            strN = check_2หลัง(num)
        End If
        Return strN
    End Function

#Region "ตรวจ 4 ตรง"
    Function check_4ตรง(ByVal num As String) As String
        Dim strN As String = ""
        ' Exact match on the whole four-character string.
        If num = WIN_NUM Then
            strN = "4ตรง"
        End If
        Return strN
    End Function
#End Region
#Region "ตรวจ 4 โต๊ด"
    Function check_4โต๊ด(ByVal num As String) As String
        Dim strN As String = ""
        ' Both sides pass through SortStringLaos. An exact match is then cleared, so only numbers
        ' that are not identical but normalize alike are reported.
        If LottoModule.SortStringLaos(num) = LottoModule.SortStringLaos(WIN_NUM) Then
            strN = "4 โต๊ด"
        End If
        If num = WIN_NUM Then
            strN = ""
        End If
        Return strN
    End Function
#End Region

#Region "ตรวจ 3 หน้า"
    Function check_3หน้า(ByVal num As String) As String
        Dim strN As String = ""
        ' Compares the first three characters. For example, body 1234 matches WIN_NUM 123.
        If CStr(num(0)) & CStr(num(1)) & CStr(num(2)) = WIN_NUM Then
            strN = "3 บน"
        End If
        Return strN
    End Function
#End Region
#Region "ตรวจ 3 หลัง"
    Function check_3หลัง(ByVal num As String) As String
        Dim strN As String = ""
        ' Compares the last three characters. For example, body 1234 matches 234.
        If CStr(num(1)) & CStr(num(2)) & CStr(num(3)) = WIN_NUM Then
            strN = "3หลัง"
        End If
        Return strN
    End Function
#End Region

#Region "ตรวจ 3 โต๊ด"
    Function check_3โต๊ด(ByVal num As String) As String
        Dim strN As String = ""
        ' Same rule as the four-digit version, but applied to the last three characters, with an
        ' exact match excluded.
        If LottoModule.SortStringLaos(CStr(num(1)) & CStr(num(2)) & CStr(num(3))) = LottoModule.SortStringLaos(WIN_NUM) Then
            strN = "3โต๊ด"
        End If
        If CStr(num(1)) & CStr(num(2)) & CStr(num(3)) = WIN_NUM Then
            strN = ""
        End If
        Return strN
    End Function
#End Region

#Region "ตรวจ 2 หน้า"
    Function check_2หน้า(ByVal num As String) As String
        Dim strN As String = ""
        ' Compares the first two characters. For example, body 1234 matches 12.
        If CStr(num(0)) & CStr(num(1)) = WIN_NUM Then
            strN = "2 ตัวบน"
        End If
        Return strN
    End Function
#End Region

#Region "ตรวจ 2 หลัง"
    Function check_2หลัง(ByVal num As String) As String
        Dim strN As String = ""
        ' Compares the last two characters. For example, body 1234 matches 34.
        If CStr(num(2)) & CStr(num(3)) = WIN_NUM Then
            strN = "2 ตัวหลัง"
        End If
        Return strN
    End Function
#End Region

#Region "ตรวจ 3 โต๊ดหน้า"
    Function check_3โต๊ดหน้า(ByVal num As String) As String
        Dim strN As String = ""
        ' Same rule as check_3โต๊ด, but applied to the first three characters.
        If LottoModule.SortStringLaos(CStr(num(0)) & CStr(num(1)) & CStr(num(2))) = LottoModule.SortStringLaos(WIN_NUM) Then
            strN = "3โต๊ดหน้า"
        End If
        If CStr(num(0)) & CStr(num(1)) & CStr(num(2)) = WIN_NUM Then
            strN = ""
        End If
        Return strN
    End Function
#End Region

#Region "ตรวจ 2 หน้ากลับ"
    Function check_2หน้ากลับ(ByVal num As String) As String
        Dim strN As String = ""
        ' Compares the first two characters in reverse order. For example, body 1234 matches
        ' WIN_NUM 21.
        If CStr(num(1)) & CStr(num(0)) = WIN_NUM Then
            strN = "2หน้ากลับ"
        End If
        Return strN
    End Function
#End Region

#Region "ตรวจ 2 หลังกลับ"
    Function check_2หลังกลับ(ByVal num As String) As String
        Dim strN As String = ""
        ' Compares the last two characters in reverse order. For example, body 1234 matches 43.
        If CStr(num(3)) & CStr(num(2)) = WIN_NUM Then
            strN = "2หลังกลับ"
        End If
        Return strN
    End Function
#End Region


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer on the first tick makes the focus move happen only once.
        Timer1.Enabled = False
        TextBox1.Focus()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If IsNumeric(TextBox1.Text) = False Then
            MessageBox.Show("ตัวเลขที่ค้นหาต้องเป็นตัวเลขเท่านั้น !!!", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The leading digit of the bet type gives the required length. For example, 3โต๊ดหน้า
        ' needs 3 digits and 4 โต๊ด needs 4.
        If TextBox1.Text.Length <> CInt(ComboBox1.Text(0).ToString) Then
            MessageBox.Show("ตัวเลขประเภทนี้จะต้องมี " & ComboBox1.Text(0).ToString & " หลักเท่านั้น !!!", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        TextBox2.Text = 0
        ' WIN_NUM must be set before StartAll, because every check reads it.
        WIN_NUM = TextBox1.Text
        StartAll()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonX2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.ListView1.Title = Label1.Text & vbCrLf & "ประเภท " & ComboBox1.Text & " เลขที่ " & TextBox1.Text
        ' Column 4 holds the match label. It is widened for the preview and set back to 130
        ' afterwards.
        Me.ListView1.Columns.Item(4).Width = 500
        ListView1.Atto_กระดาษแนวนอน = False
        ListView1.PrintPreview()
        Me.ListView1.Columns.Item(4).Width = 130
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SortNum(ListView1)
    End Sub

    Sub SortNum(ByVal LV As ListView)
        Try
            ' A last item coloured LightGreen is removed before sorting. On an empty list, Count -
            ' 1 is -1, and the Catch swallows the resulting error.
            If ListView1.Items.Item(ListView1.Items.Count - 1).BackColor = Color.LightGreen Then
                ListView1.Items.Item(ListView1.Items.Count - 1).Remove()
            End If
        Catch ex As Exception

        End Try
        ' Column 3 holds the price, so items sort from highest to lowest price.
        Dim ColumnIndex As Integer = 3
        Dim LVCol As ColumnHeader = LV.Columns.Item(ColumnIndex)
        Dim SortOrd As SortOrder = SortOrder.Descending
        Dim LVItemCompare As ListViewComparer = New ListViewComparer(ColumnIndex, SortOrd)

        LV.ListViewItemSorter = LVItemCompare
        LV.Sort()
    End Sub
End Class
