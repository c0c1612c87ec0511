' Adds amounts from the rows of the lotto table in data_local into the L2down list view, then
' passes that list to Sort. A row counts only when its 2D value has exactly two characters and its
' 4D_3 and 4D_4 codes pass the filter. Such a row adds its 4D_1 amount to the item whose index is
' the 2D number, and its 4D_2 amount to the item for the reversed digits. Items are addressed by
' position, so the list must already hold an item at each index used, with a numeric total in its
' second column.
Imports analyze_Lotto2.LottoModule
Imports analyze_Lotto2.BUDModule
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Windows.Forms.ListViewItem
Imports System.Math
Imports System.Management
Imports ADODB
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub Load2Down()

        PanelEx1.Text = "หาท็อป 2 ตัว ต่ำ"

        With data_local.Tables("lotto")
            For i = 0 To .Rows.Count - 1

                Dim pos1 As String = .Rows(i)("2D")
                Dim pos2 As String = ""
                ' t1 is the amount for the number as written and t2 the amount for the reversed
                ' number; both restart at zero for every row.
                Dim t1, t2 As Decimal
                t1 = 0
                t2 = 0
                ' A DBNull or empty cell gives empty text here, so the amount stays zero instead
                ' of failing the conversion.
                If .Rows(i)("4D_1").ToString <> "" Then t1 = .Rows(i)("4D_1")
                If .Rows(i)("4D_2").ToString <> "" Then t2 = .Rows(i)("4D_2")

                ' Rows whose 2D value is not exactly two characters leave every total unchanged.
                If .Rows(i)("2D").ToString.Length = 2 Then
                    ' Only two 4D_3 codes are accepted, and with the 5XX code the next check also
                    ' requires an exact 4D_4 match; anything else skips the row.
                    If .Rows(i)("4D_3").ToString <> "3XX,420" And .Rows(i)("4D_3").ToString <> "5XX,420" Then Continue For

                    If .Rows(i)("4D_3").ToString = "5XX,420" And .Rows(i)("4D_4").ToString <> "4XX,X20,XX0" Then Continue For

                    ' For the 5XX and 4XX combination the 4D_2 amount is used for the number as
                    ' written and nothing goes to the reversed number, e.g. t1=50, t2=30 becomes
                    ' t1=30, t2=0.
                    If .Rows(i)("4D_3").ToString = "5XX,420" And .Rows(i)("4D_4").ToString = "4XX,X20,XX0" Then
                        t1 = t2 'ให้รับบน
                        t2 = 0
                    End If

                    ' The reversed number is set only when 4D_2 has text, e.g. 2D "37" gives pos2
                    ' "73"; with a blank 4D_2, pos2 stays empty and the last step is skipped.
                    If .Rows(i)("4D_2").ToString <> "" And .Rows(i)("2D").ToString.IndexOf("X20,") = -1 And .Rows(i)("2D").ToString.IndexOf("XX,") = -1 Then
                        pos2 = .Rows(i)("2D").ToString(1) & .Rows(i)("2D").ToString(0)
                        'รับถ้าไม่มี XX,
                    End If

                    ' Each pattern branch builds a list of item indexes and adds t1 to every one
                    ' of them, in place of the single pos1 item.
                    If .Rows(i)("2D").ToString = "X20,02,40,20,42,04" Then
                        Dim par1 As New ArrayList
                        par1.Add("02,20")
                        par1.Add("10")
                        par1.Add("11")
                        par1.Add("12")
                        par1.Add("13")
                        par1.Add("14")
                        par1.Add("15")
                        par1.Add("16")
                        par1.Add("17")
                        par1.Add("18")

                        ' Each entry goes through CInt to become a list index; that item's
                        ' second-column text is parsed as Decimal, increased by t1 and written
                        ' back as text.
                        For p1 = 0 To par1.Count - 1
                            L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text = CDec(L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text) + t1
                        Next

                        'ถ้ามี X20, อันเดียว
                    ElseIf .Rows(i)("2D").ToString.IndexOf("X20,") = 0 Then
                        Dim par1 As New ArrayList
                        par1.Add("02" & .Rows(i)("2D").ToString(1))
                        par1.Add("11" & .Rows(i)("2D").ToString(1))
                        par1.Add("44" & .Rows(i)("2D").ToString(1))
                        par1.Add("50" & .Rows(i)("2D").ToString(1))
                        par1.Add("56" & .Rows(i)("2D").ToString(1))
                        par1.Add("14" & .Rows(i)("2D").ToString(1))
                        par1.Add("08" & .Rows(i)("2D").ToString(1))
                        par1.Add("20" & .Rows(i)("2D").ToString(1))
                        par1.Add("62" & .Rows(i)("2D").ToString(1))
                        par1.Add("68" & .Rows(i)("2D").ToString(1))

                        For p1 = 0 To par1.Count - 1
                            L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text = CDec(L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text) + t1
                        Next
                        'ถ้าตัวที่ 2 ของ X20, อันเดียว
                    ElseIf .Rows(i)("2D").ToString.IndexOf("X20,") = 1 Then
                        Dim par1 As New ArrayList
                        par1.Add(.Rows(i)("2D").ToString(0) & "02")
                        par1.Add(.Rows(i)("2D").ToString(0) & "11")
                        par1.Add(.Rows(i)("2D").ToString(0) & "44")
                        par1.Add(.Rows(i)("2D").ToString(0) & "50")
                        par1.Add(.Rows(i)("2D").ToString(0) & "56")
                        par1.Add(.Rows(i)("2D").ToString(0) & "14")
                        par1.Add(.Rows(i)("2D").ToString(0) & "08")
                        par1.Add(.Rows(i)("2D").ToString(0) & "20")
                        par1.Add(.Rows(i)("2D").ToString(0) & "62")
                        par1.Add(.Rows(i)("2D").ToString(0) & "68")

                        For p1 = 0 To par1.Count - 1
                            L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text = CDec(L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text) + t1
                        Next
                    ElseIf .Rows(i)("2D").ToString.IndexOf("XX,") <> -1 Then
                        Dim par1 As New ArrayList
                        par1.Add(.Rows(i)("2D").ToString(0) & "02")
                        par1.Add(.Rows(i)("2D").ToString(0) & "11")
                        par1.Add(.Rows(i)("2D").ToString(0) & "44")
                        par1.Add(.Rows(i)("2D").ToString(0) & "50")
                        par1.Add(.Rows(i)("2D").ToString(0) & "56")
                        par1.Add(.Rows(i)("2D").ToString(0) & "14")
                        par1.Add(.Rows(i)("2D").ToString(0) & "08")
                        par1.Add(.Rows(i)("2D").ToString(0) & "20")
                        par1.Add(.Rows(i)("2D").ToString(0) & "62")
                        par1.Add(.Rows(i)("2D").ToString(0) & "68")

                        If .Rows(i)("2D").ToString(0) <> "02" Then par1.Add("02" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "11" Then par1.Add("11" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "44" Then par1.Add("44" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "50" Then par1.Add("50" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "56" Then par1.Add("56" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "14" Then par1.Add("14" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "08" Then par1.Add("08" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "20" Then par1.Add("20" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "62" Then par1.Add("62" & .Rows(i)("2D").ToString(0))
                        If .Rows(i)("2D").ToString(0) <> "68" Then par1.Add("68" & .Rows(i)("2D").ToString(0))

                        For p1 = 0 To par1.Count - 1
                            L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text = CDec(L2down.Items.Item(CInt(par1(p1))).SubItems(1).Text) + t1
                        Next
                    Else
                        ' Plain case: "07" passes IsNumeric and CInt gives index 7, so t1 is added
                        ' to the eighth item; non-numeric text adds nothing.
                        If IsNumeric(pos1) Then L2down.Items.Item(CInt(pos1)).SubItems(1).Text = CDec(L2down.Items.Item(CInt(pos1)).SubItems(1).Text) + t1
                    End If 'แรก t1
                    ' Adds t2 to the reversed number's item; with "37" and t2=20 the item at index
                    ' 73 grows by 20. For a doubled number such as "55", both amounts land on the
                    ' same item.
                    If pos2 <> "" Then
                        If IsNumeric(pos2) Then L2down.Items.Item(CInt(pos2)).SubItems(1).Text = CDec(L2down.Items.Item(CInt(pos2)).SubItems(1).Text) + t2

                    End If
                End If
            Next

        End With

        ' Called once, after every row has been added, so any reordering it does cannot shift the
        ' index-based lookups in the loop.
        Sort(L2down)
    End Sub

End Class
