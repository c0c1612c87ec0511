' Sums the bet amounts in eight ListViews of number/amount rows and highlights each row whose
' amount exceeds the limit box for its list. It then shows a total per list, a grand total and a
' run total on the form. SumALL1 sets the highlight color but never clears it. ResetColor paints
' every row LimeGreen, so it has to run first for rows that have fallen back under a limit to lose
' their highlight. The two GotFocus handlers send focus to Lno whenever a list or a total box is
' entered, so those controls serve as display-only outputs.
Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Six lists feed the grand total through the locals T1 to T9, and the two run lists feed TRUN
    ''' separately through T1L and T2L. The local T1 shadows the form control of the same name, so
    ''' only Me.T1 reaches the control.
    ''' </summary>
    Public Sub SumALL1()
        Me.PanelEx1.Text = "ยอด2ล่างและ3ล่าง"
        Dim T1 As Decimal = 0, T1L As Decimal = 0
        Dim T2 As Decimal = 0, T2L As Decimal = 0
        Dim T3 As Decimal = 0
        Dim T5 As Decimal = 0
        Dim T6 As Decimal = 0
        Dim T9 As Decimal = 0
        ' Every loop follows one pattern: column 0 holds the number, column 1 holds the amount,
        ' and the matching Keep box holds the limit for that list.
        For i = 0 To Me.L2up.Items.Count - 1
            ' Rows with a blank number are skipped entirely, so they are neither summed nor
            ' colored.
            If Me.L2up.Items(i).SubItems(0).Text <> "" Then
                ' CInt rounds half to even, so an amount of "12.5" adds 12 and "13.5" adds 14. A
                ' blank or non-numeric amount makes CInt throw, which stops the whole sum.
                T1 = T1 + CInt(Me.L2up.Items(i).SubItems(1).Text)
                ' The test is strictly greater than: with Keep2Up at 500, an amount of 600 is
                ' highlighted but 500 is not. A blank limit box makes CDec throw.
                If CInt(Me.L2up.Items(i).SubItems(1).Text) > CDec(Me.Keep2Up.Text) Then
                    ' Color2_R, Color2_G and Color2_B must each be from 0 to 255, or CByte
                    ' overflows. Subitem colors only show when the item's UseItemStyleForSubItems
                    ' is False.
                    Me.L2up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.L2up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To Me.L2down.Items.Count - 1
            If Me.L2down.Items(i).SubItems(0).Text <> "" Then
                T2 = T2 + CInt(Me.L2down.Items(i).SubItems(1).Text)
                If CInt(Me.L2down.Items(i).SubItems(1).Text) > CDec(Me.Keep2Down.Text) Then
                    Me.L2down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.L2down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To Me.L3up.Items.Count - 1
            If Me.L3up.Items(i).SubItems(0).Text <> "" Then
                T3 = T3 + CInt(Me.L3up.Items(i).SubItems(1).Text)
                If CInt(Me.L3up.Items(i).SubItems(1).Text) > CDec(Me.Keep3Up.Text) Then
                    Me.L3up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.L3up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To Me.L3down.Items.Count - 1
            If Me.L3down.Items(i).SubItems(0).Text <> "" Then
                T5 = T5 + CInt(Me.L3down.Items(i).SubItems(1).Text)
                If CInt(Me.L3down.Items(i).SubItems(1).Text) > CDec(Me.Keep3Down.Text) Then
                    Me.L3down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.L3down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To Me.L2tod.Items.Count - 1
            If Me.L2tod.Items(i).SubItems(0).Text <> "" Then
                T6 = T6 + CInt(Me.L2tod.Items(i).SubItems(1).Text)
                If CInt(Me.L2tod.Items(i).SubItems(1).Text) > CDec(Me.Keep2tod.Text) Then
                    Me.L2tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.L2tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To Me.L3tod.Items.Count - 1
            If Me.L3tod.Items(i).SubItems(0).Text <> "" Then
                T9 = T9 + CInt(Me.L3tod.Items(i).SubItems(1).Text)
                If CInt(Me.L3tod.Items(i).SubItems(1).Text) > CDec(Me.Keep3tod.Text) Then
                    Me.L3tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.L3tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        ' The run lists are summed and colored the same way but are kept out of the grand total.
        For i = 0 To Me.LrunUp.Items.Count - 1
            If Me.LrunUp.Items(i).SubItems(0).Text <> "" Then
                T1L = T1L + CInt(Me.LrunUp.Items(i).SubItems(1).Text)
                If CInt(Me.LrunUp.Items(i).SubItems(1).Text) > CDec(Me.KeepRunUp.Text) Then
                    Me.LrunUp.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.LrunUp.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next
        For i = 0 To Me.LrunDown.Items.Count - 1
            If Me.LrunDown.Items(i).SubItems(0).Text <> "" Then
                T2L = T2L + CInt(Me.LrunDown.Items(i).SubItems(1).Text)
                If CInt(Me.LrunDown.Items(i).SubItems(1).Text) > CDec(Me.KeepRunDown.Text) Then
                    Me.LrunDown.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    Me.LrunDown.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                End If
            End If
        Next

        ' The Decimal totals are turned into text implicitly, using the current culture.
        Me.T2Up.Text = T1
        Me.T2Down.Text = T2
        Me.T3Up.Text = T3
        Me.T3Down.Text = T5
        Me.T2tod.Text = T6
        Me.T3tod.Text = T9
        Me.TrunUp.Text = T1L
        Me.TrunDown.Text = T2L

        ' FormatNumber(0) yields the pattern "0", so the totals print as whole numbers without
        ' group separators. For example, 1200 + 350 gives "1550", which lets the CDec calls below
        ' read the text back.
        Me.T1.Text = Format(T1 + T2 + T3 + T5 + T6 + T9, FormatNumber(0))
        Me.TRUN.Text = Format(T1L + T2L, FormatNumber(0))
        ' TT1 and TT2 keep their earlier values only if the text is empty. Format returns digits
        ' here, so both are refreshed on each call.
        If Me.T1.Text <> "" Then TT1 = CDec(Me.T1.Text)
        If Me.TRUN.Text <> "" Then TT2 = CDec(Me.TRUN.Text)
    End Sub
    ''' <summary>
    ''' Paints columns 0 and 1 of every row in all eight lists LimeGreen, including rows with a
    ''' blank number, which undoes any highlight SumALL1 applied.
    ''' </summary>
    Public Sub ResetColor()
        For i = 0 To Me.L2up.Items.Count - 1
            Me.L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To Me.L2down.Items.Count - 1
            Me.L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To Me.L3up.Items.Count - 1
            Me.L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To Me.L3down.Items.Count - 1
            Me.L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To Me.L2tod.Items.Count - 1
            Me.L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To Me.L3tod.Items.Count - 1
            Me.L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To Me.LrunUp.Items.Count - 1
            Me.LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
        For i = 0 To Me.LrunDown.Items.Count - 1
            Me.LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
            Me.LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen
        Next
    End Sub

    ''' <summary>
    ''' Handles Lno's SelectedIndexChanged and does nothing.
    ''' </summary>
    Private Sub L2up_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Entering any of the eight lists moves focus straight to Lno, so focus never stays on a list.
    ''' </summary>
    Private Sub op(ByVal sender As Object, ByVal e As System.EventArgs) Handles L3up.GotFocus, L3down.GotFocus, L3tod.GotFocus, L2down.GotFocus, L2up.GotFocus, L2tod.GotFocus, LrunUp.GotFocus, LrunDown.GotFocus
        Me.Lno.Focus()
    End Sub
    ''' <summary>
    ''' Applies the same redirect to the total boxes and four other text boxes, so focus never rests
    ''' in them and their computed text is not typed over.
    ''' </summary>
    Private Sub EN2(ByVal sender As Object, ByVal e As System.EventArgs) Handles T2Up.GotFocus, T2Down.GotFocus, T3Up.GotFocus, T3Down.GotFocus, T2tod.GotFocus, T3tod.GotFocus, TrunUp.GotFocus, TrunDown.GotFocus, T1.GotFocus, TRUN.GotFocus, TextBoxX18.GotFocus, TextBoxX19.GotFocus, TextBoxX21.GotFocus, TextBoxX22.GotFocus
        Me.Lno.Focus()
    End Sub

End Class
