' Reads one result row from a database query, marks the matching items in each bet list view
' yellow, and zeroes out or clears the amount column of every other item, using whatever text
' Decode(118374) yields. It then totals the amount column of each list into its own text box, plus
' two grand totals. The marking must come before the summing, because the totals include both the
' kept amounts and the cleared ones. The yellow ForeColor is the only state shared between the
' marking and clearing steps, and the list views hold both the inputs and the results.
Imports StringProtection.StringDecoder
Imports System.Math
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Works only on the first row of the first table, so an empty result throws before any list is
    ''' touched. Each winning value is used directly as an item index, so every list must hold one
    ''' item per possible value in numeric order.
    ''' </summary>
    Public Sub SumALL()
        Dim rows1 As DataSet = connect(Decode(147610))
        ' Takes the last two characters of the three-character field, e.g. "123" gives "23". CInt
        ' later turns that into 23, and a leading zero such as "07" still gives index 7.
        Dim B As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2))

        Dim TOD2 As String = Trim(rows1.Tables(0).Rows(0)(Decode(158292)))
        ' The sorted copy is used only by check45tod, so the 4- and 5-digit checks see the digits
        ' in one fixed order whatever order they were drawn in.
        Dim TOD = SortString(TOD2)
        Dim TOD1 = Trim(rows1.Tables(0).Rows(0)(Decode(158338)))

        Dim TOD3 = Trim(rows1.Tables(0).Rows(0)(Decode(158388)))
        Dim TOD4 = Trim(rows1.Tables(0).Rows(0)(Decode(158420)))

        Dim TOD5 As String = ""
        Dim TOD6 As String = ""
        ' The two extra values are read only when this flag column is True. Otherwise they stay
        ' empty and the L3down block below skips them.
        If rows1.Tables(0).Rows(0)(Decode(342782)) = True Then

            TOD5 = Trim(rows1.Tables(0).Rows(0)(Decode(158472)))
            TOD6 = Trim(rows1.Tables(0).Rows(0)(Decode(158494)))

        End If

        Dim TODRUN1 = Trim(rows1.Tables(0).Rows(0)(Decode(158472)))
        Dim TODRUN2 = Trim(rows1.Tables(0).Rows(0)(Decode(158494)))

        ' A2 to A7 are every ordered pair of two different positions. For "123" they give "12",
        ' "13", "23", "31", "32" and "21". A4 repeats B.
        Dim A2 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1))

        Dim A3 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2))

        Dim A4 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2))

        Dim A5 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0))

        Dim A6 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1))

        Dim A7 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0))

        Dim A8 As String = Trim(rows1.Tables(0).Rows(0)(Decode(158292)))
        ' A8 to A13 are all six orderings of the three characters. For "123" they give "123",
        ' "132", "213", "231", "312" and "321". Repeated digits give duplicate indexes, which only
        ' colour the same item twice.
        Dim A9 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1))

        Dim A10 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2))

        Dim A11 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0))

        Dim A12 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1))

        Dim A13 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1)) & CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0))


        ' Single digits for the run lists. For "123", items 1, 2 and 3 of LrunUp get marked.
        Dim TO1 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(0))
        Dim TO2 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(1))
        Dim TO3 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158292)))(2))

        ' Both digits of the two-character field index LrunDown, e.g. "45" marks items 4 and 5.
        Dim TOD4_1 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158338)))(0))
        Dim TOD4_2 As String = CStr(Trim(rows1.Tables(0).Rows(0)(Decode(158338)))(1))

        Dim index2 As Integer = 0
        ' An index past the end of the list throws here before any amounts are cleared.
        L2up.Items(CInt(B)).ForeColor = Color.Yellow
        index2 = 0
        ' The test is on the colour, not on the value just read. Any item already yellow from an
        ' earlier pass keeps its amount, and a cleared item is not restored by a later match.
        For index2 = 0 To L2up.Items.Count - 1
            If L2up.Items(index2).ForeColor <> Color.Yellow Then

                L2up.Items(index2).SubItems(1).Text = Decode(118374)

            End If

        Next

        L3up.Items(CInt(TOD2)).ForeColor = Color.Yellow
        index2 = 0
        For index2 = 0 To L3up.Items.Count - 1
            If L3up.Items(index2).ForeColor <> Color.Yellow Then

                L3up.Items(index2).SubItems(1).Text = Decode(118374)

            End If
        Next


        L2down.Items(CInt(TOD1)).ForeColor = Color.Yellow
        index2 = 0
        For index2 = 0 To L2down.Items.Count - 1
            If L2down.Items(index2).ForeColor <> Color.Yellow Then

                L2down.Items(index2).SubItems(1).Text = Decode(118374)

            End If
        Next

        ' Up to four winning values for this list. The last two come only from the flagged
        ' columns.
        L3down.Items(CInt(TOD3)).ForeColor = Color.Yellow
        L3down.Items(CInt(TOD4)).ForeColor = Color.Yellow
        ' Only TOD5 is tested, so TOD6 is assumed to be filled whenever TOD5 is.
        If TOD5 <> "" Then
            L3down.Items(CInt(TOD5)).ForeColor = Color.Yellow
            L3down.Items(CInt(TOD6)).ForeColor = Color.Yellow

        End If
        index2 = 0
        For index2 = 0 To L3down.Items.Count - 1
            If L3down.Items(index2).ForeColor <> Color.Yellow Then

                L3down.Items(index2).SubItems(1).Text = Decode(118374)

            End If
        Next

        ' Six possible markings, one per ordered digit pair from A2 to A7.
        L2tod.Items(CInt(A2)).ForeColor = Color.Yellow
        L2tod.Items(CInt(A3)).ForeColor = Color.Yellow
        L2tod.Items(CInt(A4)).ForeColor = Color.Yellow
        L2tod.Items(CInt(A5)).ForeColor = Color.Yellow
        L2tod.Items(CInt(A6)).ForeColor = Color.Yellow
        L2tod.Items(CInt(A7)).ForeColor = Color.Yellow
        index2 = 0
        For index2 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(index2).ForeColor <> Color.Yellow Then

                L2tod.Items(index2).SubItems(1).Text = Decode(118374)

            End If
        Next


        ' Six possible markings, one per ordering from A8 to A13.
        L3tod.Items(CInt(A8)).ForeColor = Color.Yellow
        L3tod.Items(CInt(A9)).ForeColor = Color.Yellow
        L3tod.Items(CInt(A10)).ForeColor = Color.Yellow
        L3tod.Items(CInt(A11)).ForeColor = Color.Yellow
        L3tod.Items(CInt(A12)).ForeColor = Color.Yellow
        L3tod.Items(CInt(A13)).ForeColor = Color.Yellow
        index2 = 0
        For index2 = 0 To L3tod.Items.Count - 1
            If L3tod.Items(index2).ForeColor <> Color.Yellow Then

                L3tod.Items(index2).SubItems(1).Text = Decode(118374)

            End If
        Next


        ' Only as many distinct items as there are distinct digits in the field get marked.
        LrunUp.Items(CInt(TO1)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(TO2)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(TO3)).ForeColor = Color.Yellow
        index2 = 0
        For index2 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(index2).ForeColor <> Color.Yellow Then

                LrunUp.Items(index2).SubItems(1).Text = Decode(118374)

            End If
        Next

        LrunDown.Items(CInt(TOD4_1)).ForeColor = Color.Yellow
        LrunDown.Items(CInt(TOD4_2)).ForeColor = Color.Yellow
        index2 = 0
        For index2 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(index2).ForeColor <> Color.Yellow Then

                LrunDown.Items(index2).SubItems(1).Text = Decode(118374)

            End If
        Next

        ' The 4- and 5-digit lists are handled only when this flag is set. Otherwise they are
        ' neither marked nor cleared, and their totals stay zero.
        If ดึง_45โต๊ด = True Then
            For index As Integer = 0 To L4tod.Items.Count - 1

                ' Items already showing the cleared text are cleared again and never tested. Only
                ' rows that still hold an amount can turn yellow.
                If L4tod.Items(index).SubItems(1).Text <> Decode(118374) Then
                    ' The item index is formatted with a decoded pattern into a string and
                    ' compared with the sorted digits. An item that fails the check loses its
                    ' amount.
                    If check45tod(TOD, Format(index, Decode(348818))) = True Then
                        L4tod.Items(index).ForeColor = Color.Yellow
                    Else
                        L4tod.Items(index).SubItems(1).Text = Decode(118374)

                    End If
                Else
                    L4tod.Items(index).SubItems(1).Text = Decode(118374)

                End If

            Next
            For index As Integer = 0 To L5tod.Items.Count - 1

                If L5tod.Items(index).SubItems(1).Text <> Decode(118374) Then
                    If check45tod(TOD, Format(index, Decode(381530))) = True Then
                        L5tod.Items(index).ForeColor = Color.Yellow
                    Else
                        L5tod.Items(index).SubItems(1).Text = Decode(118374)

                    End If
                Else
                    L5tod.Items(index).SubItems(1).Text = Decode(118374)

                End If

            Next
        End If
        PanelEx1.Text = Decode(375060)
        ' Assigning Nothing to a Decimal gives 0, so each total starts at zero.
        Dim SUM2UP As Decimal = Nothing
        Dim SUM2DOWN As Decimal = Nothing
        Dim SUM3UP As Decimal = Nothing
        Dim SUM3DOWN As Decimal = Nothing
        Dim SUM2TOD As Decimal = Nothing
        Dim SUM3TOD As Decimal = Nothing
        Dim SUMRUNUP As Decimal = Nothing
        Dim SUMRUNDOWN As Decimal = Nothing
        Dim SUM4TOD As Decimal = Nothing
        Dim SUM5TOD As Decimal = Nothing
        ' Each total covers the whole list, both yellow rows and cleared rows. So the figures
        ' shown depend on what the cleared text converts to.
        For index As Integer = 0 To L2up.Items.Count - 1

            ' Rows with an empty first column are skipped. Cleared rows are still summed, so the
            ' cleared text must convert with CDec. Any amount that CDec cannot convert throws and
            ' stops the whole update.
            If L2up.Items(index).SubItems(0).Text <> "" Then

                SUM2UP += CDec(L2up.Items(index).SubItems(1).Text)
            End If
        Next

        For index As Integer = 0 To L2down.Items.Count - 1

            If L2down.Items(index).SubItems(0).Text <> "" Then
                SUM2DOWN += CDec(L2down.Items(index).SubItems(1).Text)

            End If
        Next

        For index As Integer = 0 To L3up.Items.Count - 1

            If L3up.Items(index).SubItems(0).Text <> "" Then
                SUM3UP += CDec(L3up.Items(index).SubItems(1).Text)

            End If
        Next

        For index As Integer = 0 To L3down.Items.Count - 1

            If L3down.Items(index).SubItems(0).Text <> "" Then
                SUM3DOWN += CDec(L3down.Items(index).SubItems(1).Text)

            End If
        Next

        For index As Integer = 0 To L2tod.Items.Count - 1

            If L2tod.Items(index).SubItems(0).Text <> "" Then
                SUM2TOD += CDec(L2tod.Items(index).SubItems(1).Text)

            End If
        Next
        For index As Integer = 0 To L3tod.Items.Count - 1

            If L3tod.Items(index).SubItems(0).Text <> "" Then
                SUM3TOD += CDec(L3tod.Items(index).SubItems(1).Text)

            End If
        Next

        For index As Integer = 0 To LrunUp.Items.Count - 1

            If LrunUp.Items(index).SubItems(0).Text <> "" Then
                SUMRUNUP += CDec(LrunUp.Items(index).SubItems(1).Text)

            End If
        Next

        For index As Integer = 0 To LrunDown.Items.Count - 1

            If LrunDown.Items(index).SubItems(0).Text <> "" Then
                SUMRUNDOWN += CDec(LrunDown.Items(index).SubItems(1).Text)

            End If
        Next
        ' Guarded by the same flag as the marking, so a list that was never cleared is never
        ' summed.
        If ดึง_45โต๊ด = True Then
            For index As Integer = 0 To L4tod.Items.Count - 1

                If L4tod.Items(index).SubItems(0).Text <> "" Then
                    SUM4TOD += CDec(L4tod.Items(index).SubItems(1).Text)

                End If
            Next
            For index As Integer = 0 To L5tod.Items.Count - 1

                If L5tod.Items(index).SubItems(0).Text <> "" Then
                    SUM5TOD += CDec(L5tod.Items(index).SubItems(1).Text)

                End If
            Next
        End If

        ' CStr uses the current culture's number format. Only the two grand totals below use an
        ' explicit format pattern.
        T2Up.Text = CStr(SUM2UP)
        T2Down.Text = CStr(SUM2DOWN)
        T3Up.Text = CStr(SUM3UP)
        T3Down.Text = CStr(SUM3DOWN)
        T2tod.Text = CStr(SUM2TOD)
        T3tod.Text = CStr(SUM3TOD)
        TrunUp.Text = CStr(SUMRUNUP)
        TrunDown.Text = CStr(SUMRUNDOWN)
        ' When the flag is off these two boxes show 0.
        T4tod.Text = CStr(SUM4TOD)
        T5tod.Text = CStr(SUM5TOD)
        ' The main grand total adds eight lists and leaves out the two run lists, which get their
        ' own total below.
        T1.Text = Format(SUM2UP + SUM2DOWN + SUM3UP + SUM3DOWN + SUM2TOD + SUM3TOD + SUM4TOD + SUM5TOD, Decode(158630))
        ' Only the two run lists feed this total, formatted with the same pattern as T1.
        TRUN.Text = Format(SUMRUNUP + SUMRUNDOWN, Decode(158630))
        End Sub

    End Class
