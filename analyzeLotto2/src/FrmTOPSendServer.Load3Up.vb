' Adds bet amounts into column 1 of the L3up list, where each item's index is the value of a
' three-digit number. Load3UP either copies the amounts kept in Frm_สู้รวม.L3up_KEEP when CUT_MODE
' is "False", or walks the CUT_B table of data_local. On that second path, each reverse or
' two-to-dup row's LOTTO_KEY is expanded into the three-digit numbers it covers, and Mode1 or
' Mode2 is added to each of them. Load3UP never clears column 1, so each call adds on top of what
' is already there.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Results are written straight into L3up's column 1 as text, so every amount added there must
    ''' still read as a number on the next addition.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = "ล่างยกชุด"
        Dim ds As DataSet = data_local
        ' Maximum is reset to 8 on every call and Value moves one step, so this method is counted
        ' as one step of the bar.
        ProgressBarX1.Maximum = 8
        ProgressBarX1.Value += 1
        ' CUT_MODE is compared as text: only the exact string "False" takes the copy path, and any
        ' other value falls through to the CUT_B pass.
        If CUT_MODE = "False" Then
            ' Each kept row holds the target number in sub-item 0 and its amount in sub-item 2;
            ' sub-item 1 is not read.
            For i As Integer = 0 To Frm_สู้รวม.L3up_KEEP.Items.Count - 1

                Dim X = Frm_สู้รวม.L3up_KEEP.Items(i).SubItems(0).Text
                Dim Y = Frm_สู้รวม.L3up_KEEP.Items(i).SubItems(2).Text
                ' With a string on the left and a number on the right, VB's + turns the text into
                ' a number and adds, so column 1 accumulates; CInt maps "045" to item 45.
                L3up.Items(CInt(X)).SubItems(1).Text += Cdec2(Y, False)
            Next
            ' In copy mode the CUT_B pass is skipped entirely.
            Exit Sub
        End If

        For ii As Integer = 0 To ds.Tables("CUT_B").Rows.Count - 1
            ' DoEvents keeps the form repainting while the table is walked, and it also lets other
            ' UI events run in the middle of the update.
            Application.DoEvents()
            Dim LOTTO_KEY As String = ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY")
            Dim TIME_KEY As String = ""
            Dim Mode1 As Decimal = 0
            Dim Mode2 As Decimal = 0

            '1_โต๊ด-----------------------------------------------------------------
            If ds.Tables("CUT_B").Rows(ii)("Mode1").ToString <> "" Then Mode1 = ds.Tables("CUT_B").Rows(ii)("Mode1")
            If ds.Tables("CUT_B").Rows(ii)("Mode2").ToString <> "" Then Mode2 = ds.Tables("CUT_B").Rows(ii)("Mode2")
            ' The empty Then branch makes rows of every other BET_TYPE do nothing, so only B3T_REV
            ' and B3T_2TODUP reach the Else.
            If ds.Tables("CUT_B").Rows(ii)("BET_TYPE").ToString <> FrmBETTYPE.B3T_REV And ds.Tables("CUT_B").Rows(ii)("BET_TYPE").ToString <> FrmBETTYPE.B3T_2TODUP Then
            Else
                If ds.Tables("CUT_B").Rows(ii)("BET_TYPE").ToString = FrmBETTYPE.B3T_REV Then
                    ' Reverse rows need exactly three characters; keys of any other length are
                    ' skipped before any amount is added.
                    If ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY").ToString.Length <> 3 Then Continue For

                    ' Mode1 goes only to the key's own number, while the rearrangements below
                    ' receive Mode2.
                    If IsNumeric(ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY")) Then L3up.Items(CInt(LOTTO_KEY)).SubItems(1).Text += Mode1
                    ' Rearrangements are credited only when FIND is "ITC" and Mode2 is nonzero.
                    If IsNumeric(LOTTO_KEY) And ds.Tables("CUT_B").Rows(ii)("FIND").ToString = "ITC" And Not Mode2 = 0 Then

                        '2_ตีแม่------------------------------------------------------------------
                        Dim MBet As Decimal = 0
                        Dim MFound As Boolean = False
                        Dim X As String = LOTTO_KEY(0)
                        Dim Y As String = LOTTO_KEY(1)
                        Dim Z As String = LOTTO_KEY(2)

                        ' MFound marks a key with a repeated digit, which has at most three
                        ' distinct orderings instead of six.
                        If (X = Y) Or (X = Z) Or (Y = Z) Then MFound = True
                        Dim MList As New ArrayList
                        ' TX puts the single digit first and the pair after it. For "121", X = Z,
                        ' so TX = "211" and MList holds 211, 121 and 112. For "555", all three
                        ' entries equal the key and are skipped below.
                        If MFound = True Then
                            Dim TX As String = ""
                            If X = Y Then
                                TX = Z & X & X
                            ElseIf X = Z Then
                                TX = Y & X & X
                            ElseIf Y = Z Then
                                TX = X & Y & Y
                            End If
                            MList.Add(TX(0) & TX(1) & TX(2))
                            MList.Add(TX(1) & TX(0) & TX(2))
                            MList.Add(TX(2) & TX(1) & TX(0))
                        Else
                            ' All digits differ, so all six orders are listed, e.g. 123, 132, 213,
                            ' 231, 312, 321.
                            MList.Add(X & Y & Z)
                            MList.Add(X & Z & Y)
                            MList.Add(Y & X & Z)
                            MList.Add(Y & Z & X)
                            MList.Add(Z & X & Y)
                            MList.Add(Z & Y & X)
                        End If

                        For XI As Integer = 0 To MList.Count - 1
                            ' The key already received Mode1, so it is excluded; for "123", Mode2
                            ' goes to the other five numbers.
                            If MList(XI) = LOTTO_KEY Then Continue For
                            L3up.Items(CInt(MList(XI))).SubItems(1).Text += Mode2
                        Next

                        '2_ตีแม่------------------------------------------------------------------

                    End If
                Else
                    ' Here the key's length decides which numbers are covered. Each number is
                    ' collected once into LSTTDOT and credited Mode1 at the end.
                    If ds.Tables("CUT_B").Rows(ii)("BET_TYPE").ToString = FrmBETTYPE.B3T_2TODUP Then
                        '3_โต๊ดตอง---------------------------------------------------------------------
                        Dim LSTTDOT As New ArrayList
                        Dim CUT_LEAR As Integer = 0
                        Try
                            CUT_LEAR = ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY").ToString.Length
                        Catch ex As Exception
                        End Try

                        '3_โต๊ดตอง---------------------------------------------------------------------
                        If CUT_LEAR = 1 Then

                            ' A one-digit key covers every number from 000 to 999 whose
                            ' three-digit form contains that digit anywhere, e.g. "7" takes 007,
                            ' 070, 171 and 777 among 271 numbers.
                            Dim CC As String = ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY")

                            For TX As Integer = 0 To 999
                                If Format(TX, "000").ToString.IndexOf(CC) <> -1 Then
                                    Dim IsFound As Boolean = False
                                    For pp As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(pp) = Format(TX, "000").ToString Then IsFound = True : Exit For
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(Format(TX, "000").ToString)
                                End If
                            Next
                        ElseIf CUT_LEAR = 2 Then
                            ' A two-digit key covers numbers that contain its two digits in order,
                            ' with a third digit placed before, between or after them.
                            Dim LKEY$ = ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY")
                            ' Equal digits, e.g. "55": 055 to 955 first, then 5U5 and 55U. Since
                            ' 555 is already present, each later loop adds nine, giving 28
                            ' numbers.
                            If LKEY(0) = LKEY(1) Then
                                For X = 0 To 9
                                    LSTTDOT.Add(X & LKEY)
                                Next
                                For UX As Integer = 0 To 9
                                    Dim IsFound As Boolean = False
                                    For PX As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(PX) = LKEY(0) & UX & LKEY(1) Then IsFound = True
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(LKEY(0) & UX & LKEY(1))
                                Next

                                For UX As Integer = 0 To 9
                                    Dim IsFound As Boolean = False
                                    For PX As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(PX) = LKEY & UX Then IsFound = True
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(LKEY & UX)
                                Next

                            Else
                                ' Different digits, e.g. "12": X12, 1X2 and 12X, then the same
                                ' three shapes for the swapped "21", so 102, 120, 201 and 210 all
                                ' appear; the IsFound checks drop repeats such as 112 and 122.
                                For X As Integer = 0 To 9
                                    LSTTDOT.Add(X & LKEY)
                                Next
                                For UX As Integer = 0 To 9
                                    Dim IsFound As Boolean = False
                                    For PX As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(PX) = LKEY.Substring(0, 1) & UX & LKEY.Substring(1, 1) Then IsFound = True
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(LKEY.Substring(0, 1) & UX & LKEY.Substring(1, 1))
                                Next

                                For UX As Integer = 0 To 9
                                    Dim IsFound As Boolean = False
                                    For PX As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(PX) = LKEY & UX Then IsFound = True
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(LKEY & UX)
                                Next

                                ' Swapping the two digits lets the next three loops cover the
                                ' reverse order.
                                LKEY = LKEY(1) & LKEY(0)

                                For UX As Integer = 0 To 9
                                    Dim IsFound As Boolean = False
                                    For PX As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(PX) = UX & LKEY Then IsFound = True
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(UX & LKEY)
                                Next

                                For UX As Integer = 0 To 9
                                    Dim IsFound As Boolean = False
                                    For PX As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(PX) = LKEY(0) & UX & LKEY(1) Then IsFound = True
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(LKEY(0) & UX & LKEY(1))
                                Next

                                For UX As Integer = 0 To 9
                                    Dim IsFound As Boolean = False
                                    For PX As Integer = 0 To LSTTDOT.Count - 1
                                        If LSTTDOT(PX) = LKEY & UX Then IsFound = True
                                    Next
                                    If IsFound = False Then LSTTDOT.Add(LKEY & UX)
                                Next
                            End If

                        ElseIf CUT_LEAR = 3 Then
                            ' A three-digit key covers its six orderings, and repeats from a
                            ' doubled digit are dropped, so "112" yields only 112, 121 and 211.
                            Dim L3KEY As String = ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY")
                            For FI As Integer = 1 To 6
                                Dim iTMP$ = ""
                                If FI = 1 Then
                                    iTMP = L3KEY
                                ElseIf FI = 2 Then
                                    iTMP = L3KEY(0) & L3KEY(2) & L3KEY(1)
                                ElseIf FI = 3 Then
                                    iTMP = L3KEY(1) & L3KEY(0) & L3KEY(2)
                                ElseIf FI = 4 Then
                                    iTMP = L3KEY(1) & L3KEY(2) & L3KEY(0)
                                ElseIf FI = 5 Then
                                    iTMP = L3KEY(2) & L3KEY(0) & L3KEY(1)
                                ElseIf FI = 6 Then
                                    iTMP = L3KEY(2) & L3KEY(1) & L3KEY(0)
                                End If

                                Dim IsFound As Boolean = False
                                For XI As Integer = 0 To LSTTDOT.Count - 1
                                    If LSTTDOT(XI) = iTMP Then IsFound = True
                                Next
                                If IsFound = False Then LSTTDOT.Add(iTMP)
                            Next
                        ElseIf CUT_LEAR >= 4 Then
                            ' Longer keys cover every three-character string built from three
                            ' different positions of the key, in any order, e.g. "1234" gives 24
                            ' strings from 123 to 432.
                            Dim CUTSTR As String = ds.Tables("CUT_B").Rows(ii)("LOTTO_KEY")
                            For UI As Integer = 0 To CUTSTR.Length - 1
                                Dim XC = ""
                                For PX As Integer = 0 To CUTSTR.Length - 1
                                    ' XC holds the chosen positions as digit text; a position
                                    ' already in XC is skipped, so the three positions stay
                                    ' distinct.
                                    XC = UI
                                    Dim IsFound As Boolean = False
                                    For XX As Integer = 0 To XC.Length - 1
                                        If XC(XX) = PX.ToString Then IsFound = True
                                    Next
                                    If IsFound Then Continue For
                                    For UX As Integer = 0 To CUTSTR.Length - 1
                                        XC = UI & PX
                                        Dim CFOUND As Boolean = False
                                        For YI As Integer = 0 To XC.Length - 1
                                            If XC(YI) = UX.ToString Then CFOUND = True
                                        Next
                                        If CFOUND Then Continue For
                                        XC &= UX
                                        ' Each digit of XC is used as a position in CUTSTR, e.g.
                                        ' positions "302" of "1234" give "413".
                                        XC = CUTSTR(XC(0).ToString) & CUTSTR(XC(1).ToString) & CUTSTR(XC(2).ToString)

                                        Dim YFOUND As Boolean = False
                                        For XT As Integer = 0 To LSTTDOT.Count - 1
                                            If LSTTDOT(XT) = XC Then YFOUND = True
                                        Next
                                        ' When the key has repeated digits, different positions
                                        ' can give the same string, and it is kept only once.
                                        If YFOUND = False Then LSTTDOT.Add(XC)
                                    Next
                                Next
                            Next
                        End If
                        For VV = 0 To LSTTDOT.Count - 1
                            ' CInt maps each string to its item, e.g. "007" to item 7. Mode1 is
                            ' added once per covered number, however many ways that number was
                            ' generated.
                            L3up.Items(CInt(LSTTDOT(VV))).SubItems(1).Text += Mode1
                        Next
                    End If
                End If
            End If
        Next

    End Sub

End Class
