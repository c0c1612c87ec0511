' Narrows the form's eight result lists to the entries that match one stored result row, then
' totals what remains. SumALL reads the first row of the deline table and cuts its three-digit top
' number and two-digit bottom number into pairs, permutations and single digits. Each piece is
' used as an item index, and that item's ForeColor is set to yellow. Each list is then stripped of
' the items that are not yellow. The second column of the items left is summed per list,
' multiplied by the matching rate box, and folded into two currency totals. Marking must finish
' before each removal loop, because yellow is the only sign the loops use to decide what to keep.
Imports ADODB
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports DevComponents.DotNetBar.SuperGrid.Style.Content
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Metro
Imports System.Management

Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The lists are shortened in place, so after a call the item positions no longer match the
    ''' numbers they were marked by.
    ''' </summary>
    Sub SumALL()
        ' Only row 0 of the result is read, so an empty table makes Rows(0) throw.
        Dim data As DataSet = LottoModule.connect("SELECT * FROM deline")
        'ต่อยอดเลข run ไหนขึ้น/ลง
        Dim TU As String
        ' Indexing the trimmed string picks single characters and + joins them, so L3Up must hold
        ' at least three characters. With L3Up "123", TU is "23", the last two digits.
        TU = Trim(data.Tables(0).Rows(0).Item("L3Up"))(1) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(2)
        Dim L3UpValue As String
        L3UpValue = Trim(data.Tables(0).Rows(0).Item("L3Up"))
        Dim L2DownValue As String
        L2DownValue = Trim(data.Tables(0).Rows(0).Item("L2Down"))
        Dim L3DownValue As String
        L3DownValue = Trim(data.Tables(0).Rows(0).Item("L3Down"))
        Dim L3Down2Value As String
        L3Down2Value = Trim(data.Tables(0).Rows(0).Item("L3Down2"))
        Dim L3To2a As String = ""
        Dim L3To2b As String = ""
        ' L3To2a and L3To2b are taken only when the L3To2 flag is True. Otherwise both stay empty,
        ' and the check before marking the bottom three-digit list skips them.
        If (data.Tables(0).Rows(0).Item("L3To2") = True) Then
            L3To2a = Trim(data.Tables(0).Rows(0).Item("L3To2a"))
            L3To2b = Trim(data.Tables(0).Rows(0).Item("L3To2b"))
        End If

        Dim L3To2adown As String
        L3To2adown = Trim(data.Tables(0).Rows(0).Item("L3To2a"))
        Dim L3To2bdown As String
        L3To2bdown = Trim(data.Tables(0).Rows(0).Item("L3To2b"))

        Dim TUUP As String
        ' The six pairs built here take two different positions of L3Up in every order. For "123"
        ' they are 12, 13, 23, 31, 32 and 21. A repeated digit, as in "112", gives equal pairs, so
        ' fewer distinct items get marked.
        TUUP = Trim(data.Tables(0).Rows(0).Item("L3Up"))(0) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(1)
        Dim TUDOWN As String
        TUDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(0) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(2)
        Dim TUBreakUPDOWN As String
        TUBreakUPDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(1) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(2)
        Dim TUBackFirst As String
        TUBackFirst = Trim(data.Tables(0).Rows(0).Item("L3Up"))(2) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(0)
        Dim TUBackSecond As String
        TUBackSecond = Trim(data.Tables(0).Rows(0).Item("L3Up"))(2) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(1)
        Dim TUBackThird As String
        TUBackThird = Trim(data.Tables(0).Rows(0).Item("L3Up"))(1) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(0)

        Dim L3UPUUP As String
        L3UPUUP = Trim(data.Tables(0).Rows(0).Item("L3Up"))

        Dim L3UPUDOWN As String
        ' Together with L3UPUUP these give all six orderings of the three digits. For "123" they
        ' are 123, 132, 213, 231, 312 and 321.
        L3UPUDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(0) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(2) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(1)

        Dim L3UPBreakUPDOWN As String
        L3UPBreakUPDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(1) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(0) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(2)

        Dim L3UPBreakDOWNUP As String
        L3UPBreakDOWNUP = Trim(data.Tables(0).Rows(0).Item("L3Up"))(1) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(2) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(0)

        Dim L3UPBreakDOWNDOWN As String
        L3UPBreakDOWNDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(2) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(0) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(1)

        Dim L3UPBreakDOWNDOWNUP As String
        L3UPBreakDOWNDOWNUP = Trim(data.Tables(0).Rows(0).Item("L3Up"))(2) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(1) + Trim(data.Tables(0).Rows(0).Item("L3Up"))(0)

        Dim FristDOWN As String
        ' Single digits of L3Up, each later used as an index into the top run list.
        FristDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(0)

        Dim SecondDOWN As String
        SecondDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(1)

        Dim ThirdDOWN As String
        ThirdDOWN = Trim(data.Tables(0).Rows(0).Item("L3Up"))(2)

        Dim L3DownDOWN_Frist As String
        ' The two digits of L2Down mark the bottom run list, so L2Down must have at least two
        ' characters.
        L3DownDOWN_Frist = Trim(data.Tables(0).Rows(0).Item("L2Down"))(0)

        Dim L3DownDOWN_Second As String
        L3DownDOWN_Second = Trim(data.Tables(0).Rows(0).Item("L2Down"))(1)

        Dim Current As Integer

        ' ต่อยอด 2 ตัวบน
        L2up.Items(CInt(TU)).ForeColor = Color.Yellow
        ' Keeps only yellow items. The For bound is fixed at the starting count, so the loop runs
        ' once per original item. Current advances only past kept items, because Remove shifts the
        ' next item into the same position. For five items with only position 2 yellow, Current
        ' stays 0 for two removals, steps to 1 on the kept item, and the last two removals happen
        ' at position 1. An item that was already yellow before this call is kept as well.
        Current = 0
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(Current).ForeColor <> Color.Yellow Then
                L2up.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next
        ' ต่อยอด 3 ตัวบน
        L3up.Items(CInt(L3UpValue)).ForeColor = Color.Yellow
        Current = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(Current).ForeColor <> Color.Yellow Then
                L3up.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next
        ' ต่อยอด 2 ตัวล่าง
        L2down.Items(CInt(L2DownValue)).ForeColor = Color.Yellow
        Current = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(Current).ForeColor <> Color.Yellow Then
                L2down.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next
        ' ต่อยอด 3 ตัวล่าง
        L3down.Items(CInt(L3DownValue)).ForeColor = Color.Yellow
        ' The bottom three-digit list can keep up to four marked items: L3Down, L3Down2 and, when
        ' the flag was set, both L3To2 values.
        L3down.Items(CInt(L3Down2Value)).ForeColor = Color.Yellow
        ' L3To2a is only non-empty when the flag branch ran, and L3To2b is read in the same
        ' branch, so both are marked together.
        If L3To2a <> "" Then
            L3down.Items(CInt(L3To2a)).ForeColor = Color.Yellow
            L3down.Items(CInt(L3To2b)).ForeColor = Color.Yellow
        End If

        Current = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(Current).ForeColor <> Color.Yellow Then
                L3down.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next
        'รูด ต่อยอด 2 ตัว
        L2tod.Items(CInt(TUUP)).ForeColor = Color.Yellow
        L2tod.Items(CInt(TUDOWN)).ForeColor = Color.Yellow
        L2tod.Items(CInt(TUBreakUPDOWN)).ForeColor = Color.Yellow
        L2tod.Items(CInt(TUBackFirst)).ForeColor = Color.Yellow
        L2tod.Items(CInt(TUBackSecond)).ForeColor = Color.Yellow
        L2tod.Items(CInt(TUBackThird)).ForeColor = Color.Yellow

        Current = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(Current).ForeColor <> Color.Yellow Then
                L2tod.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next
        ' โต๊ด ต่อยอด 3 ตัว
        L3tod.Items(CInt(L3UPUUP)).ForeColor = Color.Yellow
        L3tod.Items(CInt(L3UPUDOWN)).ForeColor = Color.Yellow
        L3tod.Items(CInt(L3UPBreakUPDOWN)).ForeColor = Color.Yellow
        L3tod.Items(CInt(L3UPBreakDOWNUP)).ForeColor = Color.Yellow
        L3tod.Items(CInt(L3UPBreakDOWNDOWN)).ForeColor = Color.Yellow
        L3tod.Items(CInt(L3UPBreakDOWNDOWNUP)).ForeColor = Color.Yellow
        Current = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(Current).ForeColor <> Color.Yellow Then
                L3tod.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next
        'วิ่ง ต่อยอด 
        LrunUp.Items(CInt(FristDOWN)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(SecondDOWN)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(ThirdDOWN)).ForeColor = Color.Yellow
        ' At most three items survive here, one per distinct digit of L3Up.
        Current = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(Current).ForeColor <> Color.Yellow Then
                LrunUp.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next

        LrunDown.Items(CInt(L3DownDOWN_Frist)).ForeColor = Color.Yellow
        LrunDown.Items(CInt(L3DownDOWN_Second)).ForeColor = Color.Yellow
        ' At most two items survive, one per distinct digit of L2Down.
        Current = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(Current).ForeColor <> Color.Yellow Then
                LrunDown.Items(Current).Remove()
            Else
                Current = Current + 1
            End If
        Next

        Me.PanelEx1.Text = "ยอดสรุปหลังต่อยอด"

        ' Eight running totals, one per list, kept as Decimal so stakes such as 0.1 add without
        ' binary rounding.
        Dim T2UPSUM As Decimal = 0

        Dim T2DownSUM As Decimal = 0
        Dim T3UPSUM As Decimal = 0
        Dim T3DownSUM As Decimal = 0
        Dim T2SumReturn As Decimal = 0
        Dim T3SumReturn As Decimal = 0
        Dim TRUNSUM As Decimal = 0
        Dim TRUNDownSUM As Decimal = 0
        For idx = 0 To L2up.Items.Count - 1
            ' Rows with an empty first column are skipped. CDec reads the stake in the second
            ' column as a decimal and throws on text that is not numeric.
            If L2up.Items(idx).SubItems(0).Text <> "" Then
                T2UPSUM = Decimal.Add(T2UPSUM, CDec(L2up.Items(idx).SubItems(1).Text))
            End If
        Next
        For idx = 0 To L2down.Items.Count - 1
            If L2down.Items(idx).SubItems(0).Text <> "" Then
                T2DownSUM = Decimal.Add(T2DownSUM, CDec(L2down.Items(idx).SubItems(1).Text))
            End If
        Next
        For idx = 0 To L3up.Items.Count - 1
            If L3up.Items(idx).SubItems(0).Text <> "" Then
                T3UPSUM = Decimal.Add(T3UPSUM, CDec(L3up.Items(idx).SubItems(1).Text))
            End If
        Next
        For idx = 0 To L3down.Items.Count - 1
            If L3down.Items(idx).SubItems(0).Text <> "" Then
                T3DownSUM = Decimal.Add(T3DownSUM, CDec(L3down.Items(idx).SubItems(1).Text))
            End If
        Next
        For idx = 0 To L2tod.Items.Count - 1
            If L2tod.Items(idx).SubItems(0).Text <> "" Then
                T2SumReturn = Decimal.Add(T2SumReturn, CDec(L2tod.Items(idx).SubItems(1).Text))
            End If
        Next
        For idx = 0 To L3tod.Items.Count - 1
            If L3tod.Items(idx).SubItems(0).Text <> "" Then
                T3SumReturn = Decimal.Add(T3SumReturn, CDec(L3tod.Items(idx).SubItems(1).Text))
            End If
        Next
        For idx = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(idx).SubItems(0).Text <> "" Then
                TRUNSUM = Decimal.Add(TRUNSUM, CDec(LrunUp.Items(idx).SubItems(1).Text))
            End If
        Next
        For idx = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(idx).SubItems(0).Text <> "" Then
                TRUNDownSUM = Decimal.Add(TRUNDownSUM, CDec(LrunDown.Items(idx).SubItems(1).Text))
            End If
        Next
        ' Assigning a Decimal to Text converts it to a string in the current culture's number
        ' format.
        T2Up.Text = T2UPSUM
        T2Down.Text = T2DownSUM
        T3Up.Text = T3UPSUM
        T3Down.Text = T3DownSUM
        T2tod.Text = T2SumReturn
        T3tod.Text = T3SumReturn
        TrunUp.Text = TRUNSUM
        TrunDown.Text = TRUNDownSUM
        ' Each total is multiplied by the rate typed in its P box, and CDec throws if that box is
        ' empty or not numeric. For a stake total of 150 and a rate of 70, To2Up shows 10500.
        To2Up.Text = Decimal.Multiply(T2UPSUM, CDec(P2Up.Text))
        To2Down.Text = Decimal.Multiply(T2DownSUM, CDec(P2Down.Text))
        To3Up.Text = Decimal.Multiply(T3UPSUM, CDec(P3Up.Text))
        To3Down.Text = Decimal.Multiply(T3DownSUM, CDec(P3Down.Text))
        To2tod.Text = Decimal.Multiply(T2SumReturn, CDec(P2tod.Text))
        To3tod.Text = Decimal.Multiply(T3SumReturn, CDec(P3tod.Text))
        TorunUp.Text = Decimal.Multiply(TRUNSUM, CDec(PrunUp.Text))
        TorunDown.Text = Decimal.Multiply(TRUNDownSUM, CDec(PrunDown.Text))
        ' T1 reads the six To payouts of the two- and three-digit lists back from their text,
        ' leaves out both run lists, and shows the sum in the current culture's currency format.
        T1.Text = Format(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(CDec(To2Up.Text), CDec(To2Down.Text)), CDec(To3Up.Text)), CDec(To3Down.Text)), CDec(To2tod.Text)), CDec(To3tod.Text)), "Currency")

        ' The two run payouts are totalled on their own into TRUN, in the same currency format.
        TRUN.Text = Format(Decimal.Add(CDec(TorunUp.Text), CDec(TorunDown.Text)), "Currency")


    End Sub
End Class
