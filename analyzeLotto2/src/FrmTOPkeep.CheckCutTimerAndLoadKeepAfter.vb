' Polls eight readiness flags on a timer and, once all are set, fills the eight kept-amount list
' views and finishes the form's display. TimerCheckCut_Tick rebuilds the status panel text on
' every tick. When all flags are set, it copies the arr* arrays into column 1 of the matching
' lists. It then calls LoadKEEP, LoadKEEP_BEFORE and LoadKEEP_AFTER, optionally drops zero rows
' and sorts, and totals. LoadKEEP_AFTER reads grouped cut shares from TRANS_HEADER and adds them
' onto the values already in column 1, so it relies on the earlier steps having written numbers
' there.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports DevComponents.AdvTree
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Replacement texts swapped into the status string in TimerCheckCut_Tick for each bet type
    ''' whose flag is set.
    ''' </summary>
    Dim ColorL2Down, ColorL2tod, ColorL3down, ColorL3tod, ColorL3up, ColorrunDown, ColorrunUp As String

    Private Sub TimerCheckCut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCheckCut.Tick
        ' Counts how many of the eight flags are set; only when it reaches 8 does the load block
        ' below run.
        Dim a As Integer = 0
        ' Rebuilt from this template on every tick, so the panel shows only the replacements for
        ' flags set at this moment.
        Dim s As String = "วิ่งY2 , วิ่งโต๊ด2 , ตอง2,ตอง3,ตอง4,ตอง5,ตอง6,โต๊ด3"

        If ok2Up = True Then
            a += 1
            s = s.Replace("วิ่งY2", ColorL2Down)
        End If
        If ok2down = True Then
            a += 1
            s = s.Replace("ตอง2", ColorL2Down)
        End If
        If ok3Up = True Then
            a += 1
            s = s.Replace("ตอง3", ColorL3up)
        End If
        If ok3down = True Then
            a += 1
            s = s.Replace("ตอง4", ColorL3down)
        End If
        If ok2tod = True Then
            a += 1
            s = s.Replace("วิ่งโต๊ด2", ColorL2tod)
        End If
        If ok3tod = True Then
            a += 1
            s = s.Replace("โต๊ด3", ColorL3tod)
        End If
        If okrunUp = True Then
            a += 1
            s = s.Replace("วิ่งY4", ColorrunUp)
        End If
        If okrundown = True Then
            a += 1

            s = s.Replace("วิ่งโต๊ด4", ColorrunDown)
        End If

        PanelEx1.Text = s

        If a = 8 Then
            ' Disabling the timer first makes the block below run only once.
            TimerCheckCut.Enabled = False

            ' Item i takes array entry i, so each list must already hold at least as many items as
            ' its array.
            For i As Integer = 0 To arr2Up.Count - 1
                L2up.Items(i).SubItems(1).Text = CDec(arr2Up(i))
            Next
            For i As Integer = 0 To arr2down.Count - 1
                L2down.Items(i).SubItems(1).Text = CDec(arr2down(i))
            Next
            For i As Integer = 0 To arr3Up.Count - 1
                L3up.Items(i).SubItems(1).Text = CDec(arr3Up(i))
            Next
            For i As Integer = 0 To arr3down.Count - 1
                L3down.Items(i).SubItems(1).Text = CDec(arr3down(i))
            Next
            For i As Integer = 0 To arr2tod.Count - 1
                L2tod.Items(i).SubItems(1).Text = CDec(arr2tod(i))
            Next
            For i As Integer = 0 To arr3tod.Count - 1
                L3tod.Items(i).SubItems(1).Text = CDec(arr3tod(i))
            Next
            For i As Integer = 0 To arrrunUp.Count - 1
                LrunUp.Items(i).SubItems(1).Text = CDec(arrrunUp(i))
            Next
            For i As Integer = 0 To arrrundown.Count - 1
                LrunDown.Items(i).SubItems(1).Text = CDec(arrrundown(i))
            Next

            ' The three loads run in this order after the arrays are copied. LoadKEEP_AFTER adds
            ' onto the column 1 text, which CDec must be able to read as a number.
            LoadKEEP()
            LoadKEEP_BEFORE()
            LoadKEEP_AFTER()
            ' Zero rows can be removed either way, but the lists are sorted only when เรียงเลข is
            ' False, and only after all three loads have set their amounts.
            If เรียงเลข = True Then
                If ไม่แสดงยอดเก็บ0 = True Then
                    DELETE_0()
                End If
            Else

                If ไม่แสดงยอดเก็บ0 = True Then
                    DELETE_0()
                End If

                Sort(L2up)
                Sort(L2down)
                Sort(L3up)
                Sort(L3down)
                Sort(L2tod)
                Sort(L3tod)
                Sort(LrunUp)
                Sort(LrunDown)
            End If

            If CUST_ID <> "" Then
                Label1.Text = "ข้อมูลของลูกค้า " & CUST_ID & " คำนวณแบบเชียงใหม่"
            End If
            ' Totals and edit state are handled only after the lists hold their loaded values.
            SumALL()
            EndEditALL()
            PanelEx1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Adds to each number's kept amount its cut share of bets not yet cut, won or given an IDCUT,
    ''' grouped per id, TYPECUT and NEW_ROUND. For example, SUM(PRICE) 333 at persentcut 10 gives
    ''' ROUND(33.3) = 33.
    ''' </summary>
    Sub LoadKEEP_AFTER() 'ตัดเก็บทันที
        Dim ds As DataSet


        Dim DBN As String = ""

        ' Picks the schema name placed before TRANS_HEADER; any mode other than NO or NO2 reads
        ' the Member schema.
        If Database_Mode = "NO" Then
            DBN = "NO"
        ElseIf Database_Mode = "NO2" Then
            DBN = "NO2"
        Else
            DBN = "Member"
        End If

        ds = Nothing
        ' Without a customer, every qualifying bet is read. Otherwise CUST_ID is matched as a
        ' substring through LIKE, with backslashes and single quotes doubled so they stay literal
        ' inside the quoted pattern.
        If CUST_ID = "" Then

            ds = connect("SELECT id , ROUND((SUM( PRICE )*persentcut)/100)  as PRICE, PERSENTCUT, TYPECUT,NEW_ROUND from  " + DBN + ".TRANS_HEADER WHERE IDCUT='' AND CUT='N' AND WIN='' GROUP BY id,TYPECUT,NEW_ROUND order by id")

        Else
            ds = connect("SELECT id , ROUND((SUM( PRICE )*persentcut)/100)  as PRICE, PERSENTCUT, TYPECUT,NEW_ROUND from  " + DBN + ".TRANS_HEADER WHERE IDCUT='' AND CUT='N' AND WIN='' AND CUST_ID like '%" & CStr(CUST_ID).Replace("\", "\\").Replace("'", "''") & "%'   GROUP BY id,TYPECUT,NEW_ROUND order by id")

        End If


        ' Each row's id is the item index in the list chosen by TYPECUT, and its PRICE is added to
        ' that item's column 1 value; for example, text 50 plus PRICE 33 becomes 83. Rows whose
        ' TYPECUT matches none of the eight names are skipped, and an empty result leaves the
        ' lists unchanged.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i).Item("TYPECUT") = "2ตัวบน" Then
                L2up.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(L2up.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))


            ElseIf ds.Tables(0).Rows(i).Item("TYPECUT") = "3ตัวบน" Then

                L3up.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(L3up.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))


            ElseIf ds.Tables(0).Rows(i).Item("TYPECUT") = "2ตัวล่าง" Then

                L2down.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(L2down.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))


            ElseIf ds.Tables(0).Rows(i).Item("TYPECUT") = "3ตัวล่าง" Then

                L3down.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(L3down.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))


            ElseIf ds.Tables(0).Rows(i).Item("TYPECUT") = "2ตัวโต๊ด" Then

                L2tod.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(L2tod.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))


            ElseIf ds.Tables(0).Rows(i).Item("TYPECUT") = "3ตัวโต๊ด" Then

                L3tod.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(L3tod.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))


            ElseIf ds.Tables(0).Rows(i).Item("TYPECUT") = "วิ่ง2บน" Then

                LrunUp.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))


            ElseIf ds.Tables(0).Rows(i).Item("TYPECUT") = "วิ่ง2ล่าง" Then

                LrunDown.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(ds.Tables(0).Rows(i).Item("id"))).SubItems(1).Text) + CDec(ds.Tables(0).Rows(i).Item("PRICE"))
            End If

        Next


    End Sub

End Class
