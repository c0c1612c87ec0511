' Shows the customers from ลูกค้าทำบัญชี and lets one be picked, which shows that customer's held
' numbers and eight current amounts. It then writes those amounts into the shared อั้นเจ้ามือ…
' variables. Selecting a row in ListView1 sets select_name and Label6, and List_เลขอั้น reads the
' name back out of Label6 to query the rows. ButtonX1 validates the eight boxes and stores each
' amount that is not "0", and -1 stands for "not set". Load and ButtonX4 reset all eight to -1.
' Escape closes the form and leaves them as they were.
Imports MySql.Data.MySqlClient
Public Class FrmShow_Jaw
    Dim aall As DataSet = Nothing
    ''' <summary>
    ''' Name of the selected customer. An empty value means no customer is chosen, and ButtonX1
    ''' refuses to apply the amounts.
    ''' </summary>
    Public select_name As String = ""
    ''' <summary>
    ''' Handles Escape here, before the focused control sees it. Unlike ButtonX4, this path closes
    ''' without resetting select_name or the shared amounts.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Builds one ListView2 row per distinct เลข. ar holds String(3) arrays: the number, then "
    ''' True" flags for the 2 ตัว, 3 ตัว and วิ่ง columns. For example, rows (12, 2 ตัว) and (12,
    ''' วิ่ง) give {"12"," True",""," True"}.
    ''' </summary>
    Sub List_เลขอั้น()
        ListView2.Items.Clear()


        Dim a As DataSet
        Dim ar As New ArrayList
        Dim ajustshow As DataSet
        Dim predict1() As String
        Dim predict2() As String
        Dim predict3() As String

        Dim search As String = "อั้นเจ้ามือ"

        ' Any mode other than MySql falls back to the Access table name. The amounts query below
        ' uses the same table in every mode.
        If Database_Mode = "Access" Then
            search = "อั้นเจ้ามือ"
        ElseIf Database_Mode = "MySql" Then
            search = "อั้นเจ้ามือ_MySql"
        Else
            search = "อั้นเจ้ามือ"
        End If

        ' The name must match exactly, so only this customer's rows are included. Quotes are
        ' doubled to keep the literal intact.
        a = connect("select * from " & search & " where  รายชื่อ = '" & Label6.Text.Replace("ชื่อ: ", "").Replace("'", "''") & "'")
        ajustshow = connect("select * from อั้นเจ้ามือ_ยอดปัจจุบัน  where  รายชื่อ = '" & Label6.Text.Replace("ชื่อ: ", "").Replace("'", "''") & "'")
        Dim i2 As String
        For i1 As Integer = 0 To a.Tables(0).Rows.Count - 1
            ' -1 means no earlier entry for this number was found. Otherwise i2 ends up as the
            ' index of that entry in ar.
            i2 = -1
            For i6 As Integer = 0 To ar.Count - 1
                ' Linear search over the entries built so far. Each row costs a pass over ar, and
                ' duplicates of a number merge into its first entry.
                If ar(i6)(0) = a.Tables(0).Rows(i1).Item("เลข") Then
                    i2 = i6
                    Exit For
                End If
            Next


            ' Rows whose ชนิด is none of the three listed types add no entry and set no flag.
            If i2 = -1 Then
                If a.Tables(0).Rows(i1).Item("ชนิด") = "2 ตัว" Then
                    Dim temp1(3) As String
                    temp1(0) = a.Tables(0).Rows(i1).Item("เลข")
                    temp1(1) = (" True")
                    temp1(2) = ("")
                    temp1(3) = ("")
                    predict1 = temp1
                    ar.Add(predict1)
                ElseIf a.Tables(0).Rows(i1).Item("ชนิด") = "3 ตัว" Then
                    Dim temp2(3) As String
                    temp2(0) = a.Tables(0).Rows(i1).Item("เลข")
                    temp2(1) = ("")
                    temp2(2) = (" True")
                    temp2(3) = ("")
                    predict2 = temp2
                    ar.Add(predict2)

                ElseIf a.Tables(0).Rows(i1).Item("ชนิด") = "วิ่ง" Then
                    Dim temp2(3) As String
                    temp2(0) = a.Tables(0).Rows(i1).Item("เลข")
                    temp2(1) = ("")
                    temp2(2) = ("")
                    temp2(3) = (" True")
                    predict3 = temp2
                    ar.Add(predict3)

                End If
            Else
                If a.Tables(0).Rows(i1).Item("ชนิด") = "2 ตัว" Then
                    ar(i2)(1) = (" True")
                ElseIf a.Tables(0).Rows(i1).Item("ชนิด") = "3 ตัว" Then
                    ar(i2)(2) = (" True")
                ElseIf a.Tables(0).Rows(i1).Item("ชนิด") = "วิ่ง" Then
                    ar(i2)(3) = (" True")
                End If
            End If
        Next
        ' ListView2 was cleared at the start, so item index i1 matches ar index i1 when the
        ' sub-items are added.
        For i1 As Integer = 0 To ar.Count - 1
            ListView2.Items.Add(ar(i1)(0))
            ListView2.Items(i1).SubItems.Add(ar(i1)(1))
            ListView2.Items(i1).SubItems.Add(ar(i1)(2))
            ListView2.Items(i1).SubItems.Add(ar(i1)(3))


        Next

        ' Resets every box to "0" first, so a customer with no row in อั้นเจ้ามือ_ยอดปัจจุบัน
        ' shows zeros and not the previous customer's values.
        TextBox2up.Text = ("0")
        TextBox2down.Text = ("0")
        TextBox3up.Text = ("0")
        TextBox3down.Text = ("0")
        TextBox2tod.Text = ("0")
        TextBox3tod.Text = ("0")
        TextBoxrunup.Text = ("0")
        TextBoxrundown.Text = ("0")
        ' Only the first matching row is used. A column whose ToString is "" keeps its "0".
        If ajustshow.Tables(0).Rows.Count <> 0 Then
            If ajustshow.Tables(0).Rows(0).Item("2 ตัวบน").ToString <> "" Then
                TextBox2up.Text = CDec(ajustshow.Tables(0).Rows(0).Item("2 ตัวบน"))
            End If
            If ajustshow.Tables(0).Rows(0).Item("2 ตัวล่าง").ToString <> "" Then
                TextBox2down.Text = CDec(ajustshow.Tables(0).Rows(0).Item("2 ตัวล่าง"))
            End If
            If ajustshow.Tables(0).Rows(0).Item("3 ตัวบน").ToString <> "" Then
                TextBox3up.Text = CDec(ajustshow.Tables(0).Rows(0).Item("3 ตัวบน"))
            End If
            If ajustshow.Tables(0).Rows(0).Item("3 ตัวล่าง").ToString <> "" Then
                TextBox3down.Text = CDec(ajustshow.Tables(0).Rows(0).Item("3 ตัวล่าง"))
            End If
            If ajustshow.Tables(0).Rows(0).Item("2 โต๊ด").ToString <> "" Then
                TextBox2tod.Text = CDec(ajustshow.Tables(0).Rows(0).Item("2 โต๊ด"))
            End If
            If ajustshow.Tables(0).Rows(0).Item("3 โต๊ด").ToString <> "" Then
                TextBox3tod.Text = CDec(ajustshow.Tables(0).Rows(0).Item("3 โต๊ด"))
            End If
            If ajustshow.Tables(0).Rows(0).Item("วิ่งบน").ToString <> "" Then
                TextBoxrunup.Text = CDec(ajustshow.Tables(0).Rows(0).Item("วิ่งบน"))
            End If
            If ajustshow.Tables(0).Rows(0).Item("วิ่งล่าง").ToString <> "" Then
                TextBoxrundown.Text = CDec(ajustshow.Tables(0).Rows(0).Item("วิ่งล่าง"))
            End If
           
        End If
    End Sub

    ''' <summary>
    ''' Starts with no customer and every shared amount at -1, so closing without confirming leaves
    ''' nothing set.
    ''' </summary>
    Private Sub FrmSettings4_Jaw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        select_name = ""
        อั้นเจ้ามือ2บน = -1
        อั้นเจ้ามือ3บน = -1
        อั้นเจ้ามือ2ล่าง = -1
        อั้นเจ้ามือ3ล่าง = -1
        อั้นเจ้ามือ2โต๊ด = -1
        อั้นเจ้ามือ3โต๊ด = -1
        อั้นเจ้ามือวิ่งบน = -1
        อั้นเจ้ามือวิ่งล่าง = -1
        TextBox2up.Text = ("0")
        TextBox2down.Text = ("0")
        TextBox3up.Text = ("0")
        TextBox3down.Text = ("0")
        TextBox2tod.Text = ("0")
        TextBox3tod.Text = ("0")
        TextBoxrunup.Text = ("0")
        TextBoxrundown.Text = ("0")
      
        loadcust()


     
    End Sub
    ''' <summary>
    ''' Fills ListView1 with a running number from 1, the user, and ลำดับ minus 1. Label6 and
    ''' ListView2 are cleared as well.
    ''' </summary>
    Sub loadcust()
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        Label6.Text = ""

        Dim a As DataSet = connect("select * from ลูกค้าทำบัญชี")
        For i As Integer = 0 To a.Tables(0).Rows.Count - 1
            ListView1.Items.Add(i + 1)
            ListView1.Items(i).SubItems.Add(a.Tables(0).Rows(i).Item("user"))
            ListView1.Items(i).SubItems.Add(a.Tables(0).Rows(i).Item("ลำดับ") - 1)
            If a.Tables(0).Rows(i).Item("user") = (Label6.Text.Replace("ชื่อ: ", "")) Then
                ListView1.Items(i).BackColor = Color.LightGreen
            End If
        Next
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Cleared first, so a failed lookup below leaves the label empty and not showing the old
        ' name.
        Label6.Text = ""
        ' Clearing the selection also raises this event. SelectedItems(0) then throws and is
        ' swallowed, Label6 stays empty and select_name is cleared.
        Try
            Label6.Text = ("ชื่อ: " & ListView1.SelectedItems(0).SubItems(1).Text)
            select_name = ListView1.SelectedItems(0).SubItems(1).Text

        Catch ex As Exception
            select_name = ""
        End Try
        ' With Label6 empty the name filter matches no customer, so no rows are shown.
        List_เลขอั้น()
        ' Timer1_Tick only switches the timer off again, so enabling it here has no other effect
        ' in this form.
        Timer1.Enabled = True

    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Cancel path: clears the selection and resets all eight shared amounts to -1 before closing.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        select_name = ""
        อั้นเจ้ามือ2บน = -1
        อั้นเจ้ามือ3บน = -1
        อั้นเจ้ามือ2ล่าง = -1
        อั้นเจ้ามือ3ล่าง = -1
        อั้นเจ้ามือ2โต๊ด = -1
        อั้นเจ้ามือ3โต๊ด = -1
        อั้นเจ้ามือวิ่งบน = -1
        อั้นเจ้ามือวิ่งล่าง = -1

        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Both checks run before anything is reset. A rejected click therefore leaves the shared
    ''' amounts exactly as they were.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If select_name = "" Then
            MessageBox.Show("ยังไม่เลือกรายชื่อลูกค้า", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' IsNumeric accepts forms like "1,000" or " 5". CDec below converts them with the current
        ' culture.
        For Each tb As Control In New Control() {TextBox2up, TextBox2down, TextBox3up, TextBox3down, TextBox2tod, TextBox3tod, TextBoxrunup, TextBoxrundown}
            If Not IsNumeric(tb.Text) Then
                MessageBox.Show("กรุณากรอกตัวเลข", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next
        อั้นเจ้ามือ2บน = -1
        อั้นเจ้ามือ3บน = -1
        อั้นเจ้ามือ2ล่าง = -1
        อั้นเจ้ามือ3ล่าง = -1
        อั้นเจ้ามือ2โต๊ด = -1
        อั้นเจ้ามือ3โต๊ด = -1
        อั้นเจ้ามือวิ่งบน = -1
        อั้นเจ้ามือวิ่งล่าง = -1


        ' This is an exact text comparison. "0" leaves -1, but "0.0" or "00" pass it and store 0.
        If TextBox2up.Text <> ("0") Then
            อั้นเจ้ามือ2บน = CDec(TextBox2up.Text)
        End If

        If TextBox2down.Text <> ("0") Then
            อั้นเจ้ามือ2ล่าง = CDec(TextBox2down.Text)
        End If
        If TextBox3up.Text <> ("0") Then
            อั้นเจ้ามือ3บน = CDec(TextBox3up.Text)
        End If
        If TextBox3down.Text <> ("0") Then
            อั้นเจ้ามือ3ล่าง = CDec(TextBox3down.Text)
        End If

        If TextBox2tod.Text <> ("0") Then
            อั้นเจ้ามือ2โต๊ด = CDec(TextBox2tod.Text)
        End If


        If TextBox3tod.Text <> ("0") Then
            อั้นเจ้ามือ3โต๊ด = CDec(TextBox3tod.Text)
        End If

        If TextBoxrunup.Text <> ("0") Then
            อั้นเจ้ามือวิ่งบน = CDec(TextBoxrunup.Text)
        End If


        If TextBoxrundown.Text <> ("0") Then
            อั้นเจ้ามือวิ่งล่าง = CDec(TextBoxrundown.Text)
        End If

        ' Closing after a successful apply leaves select_name set, so the chosen customer stays
        ' readable from this instance.
        Me.Close()
    End Sub


End Class
