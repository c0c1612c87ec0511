' Keeps per-number amounts in eight ListViews, one for each buy type (2up, 2down, 3up, 3down,
' 2tod, 3tod, runup, rundown), with column 1 of each row holding an amount. LoadKEEP reads
' member_buy rows whose bill_status is 'Y' and subtracts each bill's amount from the list row
' whose index equals its number. SUM_BUY totals column 1 of every list into the matching Buy* text
' box. Its totals reflect those subtractions only when it runs after LoadKEEP. BginEditALL and
' EndEditALL bracket bulk changes so the lists repaint once.
Imports System
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.OleDb
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sums column 1 of each list, counting only rows whose column 0 has text, so a row with a
    ''' blank key is skipped even if it holds an amount. Every total starts at zero, so an empty
    ''' list shows 0.
    ''' </summary>
    Sub SUM_BUY()
        PanelEx1.Text = "Êä§¼èÒº¹"

        Dim buy2u As Decimal = 0
        Dim buy2d As Decimal = 0
        Dim buy3u As Decimal = 0
        Dim buy3d As Decimal = 0
        Dim buy2t As Decimal = 0
        Dim buy3t As Decimal = 0
        Dim buy4u As Decimal = 0
        Dim buy4d As Decimal = 0

        For B = 0 To L2up.Items.Count - 1
            If L2up.Items(B).SubItems(0).Text <> "" Then
                ' CDec keeps a fractional amount. Text that is not numeric throws an
                ' InvalidCastException.
                buy2u = buy2u + CDec(L2up.Items(B).SubItems(1).Text)
            End If
        Next

        For B = 0 To L2down.Items.Count - 1
            If L2down.Items(B).SubItems(0).Text <> "" Then
                buy2d = buy2d + CDec(L2down.Items(B).SubItems(1).Text)
            End If
        Next

        For B = 0 To L3up.Items.Count - 1
            If L3up.Items(B).SubItems(0).Text <> "" Then
                buy3u = buy3u + CDec(L3up.Items(B).SubItems(1).Text)
            End If
        Next

        For B = 0 To L3down.Items.Count - 1
            If L3down.Items(B).SubItems(0).Text <> "" Then
                buy3d = buy3d + CDec(L3down.Items(B).SubItems(1).Text)
            End If
        Next

        For B = 0 To L2tod.Items.Count - 1
            If L2tod.Items(B).SubItems(0).Text <> "" Then
                buy2t = buy2t + CDec(L2tod.Items(B).SubItems(1).Text)
            End If
        Next
      
        For B = 0 To L3tod.Items.Count - 1
            If L3tod.Items(B).SubItems(0).Text <> "" Then
                buy3t = buy3t + CDec(L3tod.Items(B).SubItems(1).Text)
            End If
        Next


        For B = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(B).SubItems(0).Text <> "" Then
                buy4u = buy4u + CDec(LrunUp.Items(B).SubItems(1).Text)
            End If
        Next

        For B = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(B).SubItems(0).Text <> "" Then
                buy4d = buy4d + CDec(LrunDown.Items(B).SubItems(1).Text)
            End If
        Next

        ' CStr formats a Decimal with the current culture, so a total such as 1250.5 may appear
        ' with a comma as the decimal separator.
        Buy2Up.Text = CStr(buy2u)
        Buy2Down.Text = CStr(buy2d)
        Buy3Up.Text = CStr(buy3u)
        Buy3Down.Text = CStr(buy3d)
        Buy2tod.Text = CStr(buy2t)
        Buy3tod.Text = CStr(buy3t)
        BuyrunUp.Text = CStr(buy4u)
        BuyrunDown.Text = CStr(buy4d)


    End Sub

    ''' <summary>
    ''' Each bill maps to a list item by position: buy_number goes through CInt and becomes the item
    ''' index, so each list must hold one row per number, in numeric order from 0. Example: a 3up
    ''' bill for "123" with amount 50 takes L3up item 123 from 200 to 150. Several bills for one
    ''' number subtract in turn. A number past the list's end throws ArgumentOutOfRangeException,
    ''' and a buy_type matching none of the eight names changes nothing.
    ''' </summary>
    Sub LoadKEEP()
        Dim Mybill As DataSet
        Mybill = LottoModule.connect("SELECT * FROM member_buy  WHERE bill_status IN ('Y') " _
                                     )
        For i = 0 To Mybill.Tables(0).Rows.Count - 1
            If Mybill.Tables(0).Rows(i).Item("buy_type") = "2up" Then
                ' The Decimal difference is written back to Text by implicit conversion, so a
                ' later bill for the same item reads the already reduced value.
                L2up.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(L2up.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))

            ElseIf Mybill.Tables(0).Rows(i).Item("buy_type") = "3up" Then
                L3up.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(L3up.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))

            ElseIf Mybill.Tables(0).Rows(i).Item("buy_type") = "2down" Then
                L2down.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(L2down.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))

            ElseIf Mybill.Tables(0).Rows(i).Item("buy_type") = "3down" Then
                L3down.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(L3down.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))

            ElseIf Mybill.Tables(0).Rows(i).Item("buy_type") = "2tod" Then
                L2tod.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(L2tod.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))

            ElseIf Mybill.Tables(0).Rows(i).Item("buy_type") = "3tod" Then
                L3tod.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(L3tod.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))

            ElseIf Mybill.Tables(0).Rows(i).Item("buy_type") = "runup" Then
                LrunUp.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(LrunUp.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))

            ElseIf Mybill.Tables(0).Rows(i).Item("buy_type") = "rundown" Then
                LrunDown.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text = (CDec(LrunDown.Items(CInt(Mybill.Tables(0).Rows(i).Item("buy_number"))).SubItems(1).Text) - (CDec(Mybill.Tables(0).Rows(i).Item("buy_amount"))))


            End If

        Next

    End Sub

    ''' <summary>
    ''' Suspends repainting of all eight lists; each call needs a matching EndEditALL, or the lists
    ''' stay frozen on screen.
    ''' </summary>
    Sub BginEditALL()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()

    End Sub

    ''' <summary>
    ''' Ends updates on the same eight lists, letting each redraw once with all pending changes.
    ''' </summary>
    Sub EndEditALL()
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2down.EndUpdate()
        L3down.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()
    End Sub

    Private Sub TextBoxX18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseClick
        ' A click sends a Tab key, moving focus on to the next control in tab order, so this box
        ' cannot keep focus from a mouse click.
        System.Windows.Forms.SendKeys.Send("{tab}")
    End Sub

    Private Sub TextBoxX18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX18.TextChanged

    End Sub

    Private Sub TextBoxX1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX1.MouseClick
        ' Same focus-skipping behaviour as TextBoxX18: a click tabs on to the next control.
        System.Windows.Forms.SendKeys.Send("{tab}")

    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub

End Class
