' Narrows the form's list views down to the rows that match a stored result and totals what
' remains. SumALL reads the first row of topwin_set and derives numbers from its digit strings. It
' uses those numbers directly as item positions: it colours the item at each position yellow, then
' deletes every item that is not yellow. It sums the second column of the remaining rows for each
' list and writes the totals to the text boxes. T1 gets the combined total of six lists, and TRUN
' gets the combined total of LrunUp and LrunDown.
Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Expects top2 to hold at least three characters and tod2 at least two, because both are
    ''' indexed by position before any list is touched. A shorter value throws there. A non-digit
    ''' character throws later in CInt, by which point some lists may already be filtered.
    ''' </summary>
    Sub SumALL()

        ' Only the first row is read, so an empty table makes Rows(0) throw.
        Dim ds As DataSet = connect("SELECT * FROM topwin_set limit 1")

        Dim R2up As Integer
        Dim R2up_T As Decimal
        Dim R2up_H As Decimal
        Dim R2down_T As Decimal
        Dim R3Up_T As Decimal
        Dim R3Down_T As Decimal
        Dim R3Down_H As Decimal

        Dim RU_H As Decimal
        Dim RD_T As Decimal

        ' Takes the last two of top2's three characters. For "123" this gives "23", which marks
        ' item 23 of L2up.
        Dim xtop2 As String = Trim(ds.Tables(0).Rows(0).Item("top2"))(1) & Trim(ds.Tables(0).Rows(0).Item("top2"))(2)
        Dim top2 As String = Trim(ds.Tables(0).Rows(0).Item("top2"))
        Dim tod2 As String = Trim(ds.Tables(0).Rows(0).Item("tod2"))
        Dim top3 As String = Trim(ds.Tables(0).Rows(0).Item("top3"))
        Dim tod3 As String = Trim(ds.Tables(0).Rows(0).Item("tod3"))

        Dim xt3_up As String = ""
        Dim xt3_dw As String = ""

        ' When tenant_3dt is not True, xt3_up stays empty, and the check before the L3down filter
        ' skips the two extra marks.
        If ds.Tables(0).Rows(0).Item("tenant_3dt") = True Then
            xt3_up = Trim(ds.Tables(0).Rows(0).Item("up3d"))
            xt3_dw = Trim(ds.Tables(0).Rows(0).Item("down3d"))
        End If

        Dim tenant_3dtop As String = Trim(ds.Tables(0).Rows(0).Item("up3d"))
        Dim tenant_3dtod As String = Trim(ds.Tables(0).Rows(0).Item("down3d"))

        Dim _2D1 As String
        Dim _2D2 As String
        Dim _2D3 As String
        Dim _2D4 As String
        Dim _2D5 As String
        Dim _2D6 As String

        Dim _3D1 As String
        Dim _3D2 As String
        Dim _3D3 As String
        Dim _3D4 As String
        Dim _3D5 As String
        Dim _3D6 As String

        ' Builds all six ordered pairs of distinct positions in top2. For "123" they are 12, 13,
        ' 23, 31, 32, 21. Repeated digits repeat pairs: "112" yields 11 twice, so fewer L2tod
        ' items survive.
        _2D1 = Trim(ds.Tables(0).Rows(0).Item("top2"))(0) & Trim(ds.Tables(0).Rows(0).Item("top2"))(1)
        _2D2 = Trim(ds.Tables(0).Rows(0).Item("top2"))(0) & Trim(ds.Tables(0).Rows(0).Item("top2"))(2)
        _2D3 = Trim(ds.Tables(0).Rows(0).Item("top2"))(1) & Trim(ds.Tables(0).Rows(0).Item("top2"))(2)
        _2D4 = Trim(ds.Tables(0).Rows(0).Item("top2"))(2) & Trim(ds.Tables(0).Rows(0).Item("top2"))(0)
        _2D5 = Trim(ds.Tables(0).Rows(0).Item("top2"))(2) & Trim(ds.Tables(0).Rows(0).Item("top2"))(1)
        _2D6 = Trim(ds.Tables(0).Rows(0).Item("top2"))(1) & Trim(ds.Tables(0).Rows(0).Item("top2"))(0)

        ' Builds the six orderings of top2's three characters. For "123" they are 123, 132, 213,
        ' 231, 312 and 321.
        _3D1 = Trim(ds.Tables(0).Rows(0).Item("top2"))
        _3D2 = Trim(ds.Tables(0).Rows(0).Item("top2"))(0) & Trim(ds.Tables(0).Rows(0).Item("top2"))(2) & Trim(ds.Tables(0).Rows(0).Item("top2"))(1)
        _3D3 = Trim(ds.Tables(0).Rows(0).Item("top2"))(1) & Trim(ds.Tables(0).Rows(0).Item("top2"))(0) & Trim(ds.Tables(0).Rows(0).Item("top2"))(2)
        _3D4 = Trim(ds.Tables(0).Rows(0).Item("top2"))(1) & Trim(ds.Tables(0).Rows(0).Item("top2"))(2) & Trim(ds.Tables(0).Rows(0).Item("top2"))(0)
        _3D5 = Trim(ds.Tables(0).Rows(0).Item("top2"))(2) & Trim(ds.Tables(0).Rows(0).Item("top2"))(0) & Trim(ds.Tables(0).Rows(0).Item("top2"))(1)
        _3D6 = Trim(ds.Tables(0).Rows(0).Item("top2"))(2) & Trim(ds.Tables(0).Rows(0).Item("top2"))(1) & Trim(ds.Tables(0).Rows(0).Item("top2"))(0)

        ' Single characters for the run lists: each character of top2 and the first two characters
        ' of tod2.
        Dim run_1 As String = Trim(ds.Tables(0).Rows(0).Item("top2"))(0)
        Dim run_2 As String = Trim(ds.Tables(0).Rows(0).Item("top2"))(1)
        Dim run_3 As String = Trim(ds.Tables(0).Rows(0).Item("top2"))(2)
        Dim runup_1 As String = Trim(ds.Tables(0).Rows(0).Item("tod2"))(0)
        Dim runup_2 As String = Trim(ds.Tables(0).Rows(0).Item("tod2"))(1)

        R2up = 0
        ' Each list is filtered in two steps, marking and then removing. Yellow is the only keep
        ' flag, so an item already yellow before this call also survives. Each marked position
        ' must exist in the list, or indexing throws.
        L2up.Items(CInt(xtop2)).ForeColor = Color.Yellow
        R2up = 0
        ' The loop bound is fixed at entry, and R2up advances only when an item is kept, because
        ' Remove shifts later items down. Example with three items where index 1 is yellow: item 0
        ' is removed, and old item 1 moves to position 0. It is kept and R2up becomes 1. Old item
        ' 2, now at position 1, is then removed.
        For x As Integer = 0 To L2up.Items.Count - 1
            If L2up.Items(R2up).ForeColor <> Color.Yellow Then
                L2up.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next

        ' L3up is marked with the whole three-character top2, not with a pair.
        L3up.Items(CInt(top2)).ForeColor = Color.Yellow
        R2up = 0
        For x As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(R2up).ForeColor <> Color.Yellow Then
                L3up.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next

        L2down.Items(CInt(tod2)).ForeColor = Color.Yellow
        R2up = 0
        For x As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(R2up).ForeColor <> Color.Yellow Then
                L2down.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next

        ' Up to four L3down items can be kept: top3, tod3 and, when set, up3d and down3d. Equal
        ' values mark the same item, leaving fewer rows.
        L3down.Items(CInt(top3)).ForeColor = Color.Yellow
        L3down.Items(CInt(tod3)).ForeColor = Color.Yellow
        If Not xt3_up = "" Then
            L3down.Items(CInt(xt3_up)).ForeColor = Color.Yellow
            L3down.Items(CInt(xt3_dw)).ForeColor = Color.Yellow
        End If
        R2up = 0
        For x As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(R2up).ForeColor <> Color.Yellow Then
                L3down.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next


        L2tod.Items(CInt(_2D1)).ForeColor = Color.Yellow
        L2tod.Items(CInt(_2D2)).ForeColor = Color.Yellow
        L2tod.Items(CInt(_2D3)).ForeColor = Color.Yellow
        L2tod.Items(CInt(_2D4)).ForeColor = Color.Yellow
        L2tod.Items(CInt(_2D5)).ForeColor = Color.Yellow
        L2tod.Items(CInt(_2D6)).ForeColor = Color.Yellow
        R2up = 0

        For x As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(R2up).ForeColor <> Color.Yellow Then
                L2tod.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next

        L3tod.Items(CInt(_3D1)).ForeColor = Color.Yellow
        L3tod.Items(CInt(_3D2)).ForeColor = Color.Yellow
        L3tod.Items(CInt(_3D3)).ForeColor = Color.Yellow
        L3tod.Items(CInt(_3D4)).ForeColor = Color.Yellow
        L3tod.Items(CInt(_3D5)).ForeColor = Color.Yellow
        L3tod.Items(CInt(_3D6)).ForeColor = Color.Yellow

        R2up = 0
        For x As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(R2up).ForeColor <> Color.Yellow Then
                L3tod.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next
        ' CInt of a single digit yields 0 to 9, so only LrunUp items 0 to 9 can be marked and
        ' kept.
        LrunUp.Items(CInt(run_1)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(run_2)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(run_3)).ForeColor = Color.Yellow

        R2up = 0
        For x As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(R2up).ForeColor <> Color.Yellow Then
                LrunUp.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next

        ' Only two LrunDown items can be kept, one for each of the first two characters of tod2.
        LrunDown.Items(CInt(runup_1)).ForeColor = Color.Yellow
        LrunDown.Items(CInt(runup_2)).ForeColor = Color.Yellow

        R2up = 0
        For x As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(R2up).ForeColor <> Color.Yellow Then
                LrunDown.Items(R2up).Remove()
            Else
                R2up += 1
            End If
        Next


        PanelEx1.Text = "คนเช็ค ท้ายโย๊ด"

        ' All eight totals are reset here so each call sums from zero.
        R2up_T = 0
        R2down_T = 0
        R3Up_T = 0
        R3Down_T = 0
        R2up_H = 0
        R3Down_H = 0
        RU_H = 0
        RD_T = 0


        ' The sums run after filtering, so each total covers only the rows kept above.
        For y As Integer = 0 To L2up.Items.Count - 1
            ' A row with an empty first column adds nothing. Column 1 must be numeric, or CDec
            ' throws.
            If Not L2up.Items(y).SubItems(0).Text = "" Then
                R2up_T = R2up_T + CDec(L2up.Items(y).SubItems(1).Text)
            End If
        Next

        For y As Integer = 0 To L2down.Items.Count - 1
            If Not L2down.Items(y).SubItems(0).Text = "" Then
                R2down_T = R2down_T + CDec(L2down.Items(y).SubItems(1).Text)
            End If
        Next

        For y As Integer = 0 To L3up.Items.Count - 1
            If Not L3up.Items(y).SubItems(0).Text = "" Then
                R3Up_T = R3Up_T + CDec(L3up.Items(y).SubItems(1).Text)
            End If
        Next

        For y As Integer = 0 To L3down.Items.Count - 1
            If Not L3down.Items(y).SubItems(0).Text = "" Then
                R3Down_T = R3Down_T + CDec(L3down.Items(y).SubItems(1).Text)
            End If
        Next

        For y As Integer = 0 To L2tod.Items.Count - 1
            If Not L2tod.Items(y).SubItems(0).Text = "" Then
                R2up_H = R2up_H + CDec(L2tod.Items(y).SubItems(1).Text)
            End If
        Next

        For y As Integer = 0 To L3tod.Items.Count - 1
            If Not L3tod.Items(y).SubItems(0).Text = "" Then
                R3Down_H = R3Down_H + CDec(L3tod.Items(y).SubItems(1).Text)
            End If
        Next

        For y As Integer = 0 To LrunUp.Items.Count - 1
            If Not LrunUp.Items(y).SubItems(0).Text = "" Then
                RU_H = RU_H + CDec(LrunUp.Items(y).SubItems(1).Text)
            End If
        Next

        For y As Integer = 0 To LrunDown.Items.Count - 1
            If Not LrunDown.Items(y).SubItems(0).Text = "" Then
                RD_T = RD_T + CDec(LrunDown.Items(y).SubItems(1).Text)
            End If
        Next

        ' These Decimal totals are converted to text as plain numbers, without the grouping and
        ' fixed decimals used for T1 and TRUN.
        T2Up.Text = R2up_T
        T2Down.Text = R2down_T
        T3Up.Text = R3Up_T
        T3Down.Text = R3Down_T

        T2tod.Text = R2up_H
        T3tod.Text = R3Down_H


        TrunUp.Text = RU_H
        TrunDown.Text = RD_T
        ' T1 adds the six list totals other than LrunUp and LrunDown, which go to TRUN instead.
        ' With "#,###.00", 1234.5 shows as "1,234.50", and a zero total shows as ".00" because #
        ' placeholders drop the leading zero.
        T1.Text = Format(R2up_T + R2down_T + R3Up_T + R3Down_T + R2up_H + R3Down_H, "#,###.00")
        TRUN.Text = Format(RU_H + RD_T, "#,###.00")

    End Sub
End Class
