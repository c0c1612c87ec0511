' Loads stored amounts into the form's eight per-kind lists, removes list items left at zero, and
' builds the local DataKEEP2 table. LoadKEEP_AFTER reads rows from a data_จัดการข้อมูล table whose
' suffix depends on Database_Mode. It adds each row's price to column 1 of the list item whose
' index equals the row's num, so the lists must already hold an item at every num that occurs.
' DELETE_0 removes items whose column 1 is "0" or empty. load_load_keep2 refills DataKEEP2 from
' data_keep2, and load_load_keep3 sets price 0 on that table for every number listed in three
' lists on Frm_สู้รวม4.
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Column 1 text is parsed with CDec before the addition, so an item whose column 1 is empty or
    ''' non-numeric throws; the Decimal sum is written back as text, e.g. "100" plus a price of 50
    ''' becomes "150".
    ''' </summary>
    Public Sub LoadKEEP_AFTER()
        Dim sql As String = ""
        ' Any mode other than MDB or ACE falls through to the sql suffix, so each backend reads
        ' its own table.
        If Database_Mode = "MDB" Then
            sql = "mdb"
        ElseIf Database_Mode = "ACE" Then
            sql = "ซ่อม"
        Else
            sql = "sql"
        End If
        Dim value As DataSet = Nothing
        ' An empty CUT_CUST reads rows for every customer; otherwise single quotes in the id are
        ' doubled so it stays one SQL string literal.
        If CUT_CUST = "" Then
            value = connect("Select * from data_จัดการข้อมูล" & sql & " order by num ")
        Else
            value = connect("Select * from " & "data_จัดการข้อมูล" & sql & " where cust_id='" & Replace(CStr(CUT_CUST), "'", "''") & "' order by num ")
        End If
        ' Rows come ordered by num, and num is used directly as the item index, so a num outside 0
        ' to Items.Count - 1 throws. Rows whose name_k matches none of the eight kinds are
        ' skipped.
        For i = 0 To value.Tables(0).Rows.Count - 1
            If value.Tables(0).Rows(i)("name_k") = "L2UP" Then
                L2up.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L2up.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            ElseIf value.Tables(0).Rows(i)("name_k") = "L3UP" Then
                L3up.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L3up.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            ElseIf value.Tables(0).Rows(i)("name_k") = "L2DOWN" Then
                L2down.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L2down.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            ElseIf value.Tables(0).Rows(i)("name_k") = "L3DOWN" Then
                L3down.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L3down.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            ElseIf value.Tables(0).Rows(i)("name_k") = "L2TOD" Then
                L2tod.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L2tod.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            ElseIf value.Tables(0).Rows(i)("name_k") = "L3TOD" Then
                L3tod.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(L3tod.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            ElseIf value.Tables(0).Rows(i)("name_k") = "LRUNUP" Then
                LrunUp.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            ElseIf value.Tables(0).Rows(i)("name_k") = "LRUNDOWN" Then
                LrunDown.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(value.Tables(0).Rows(i)("num"))).SubItems(1).Text) + CDec(value.Tables(0).Rows(i)("price"))
            End If

        Next
    End Sub

    ''' <summary>
    ''' Removes, list by list, each item whose column 1 text is exactly "0" or empty; a value such
    ''' as "0.00" stays.
    ''' </summary>
    Public Sub DELETE_0()

        Dim c As Integer = 0 'ตัวนับจำนวนแถว'
        ' The loop's upper bound is fixed at the starting count, so c counts removals and i - c
        ' points at the right item after earlier ones shift down. Example with column 1 values 0,
        ' 5, 0: i=0 removes index 0 (c=1), i=1 checks index 0 (5, kept), i=2 checks index 1 and
        ' removes it.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i - c).SubItems(1).Text = "0" Or L2up.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                L2up.Items(i - c).Remove()
                c = c + 1
            End If
        Next
        ' Lets the window process pending messages and repaint between lists.
        Application.DoEvents()
        ' c is reset because removals are counted separately for each list.
        c = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i - c).SubItems(1).Text = "0" Or L3up.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                L3up.Items(i - c).Remove()
                c = c + 1
            End If
        Next
        Application.DoEvents()
        c = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i - c).SubItems(1).Text = "0" Or L2down.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                L2down.Items(i - c).Remove()
                c = c + 1
            End If
        Next
        Application.DoEvents()
        c = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i - c).SubItems(1).Text = "0" Or L3down.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                L3down.Items(i - c).Remove()
                c = c + 1
            End If
        Next
        Application.DoEvents()
        c = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i - c).SubItems(1).Text = "0" Or L2tod.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                L2tod.Items(i - c).Remove()
                c = c + 1
            End If
        Next
        Application.DoEvents()
        c = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i - c).SubItems(1).Text = "0" Or L3tod.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                L3tod.Items(i - c).Remove()
                c = c + 1
            End If
        Next
        Application.DoEvents()
        c = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i - c).SubItems(1).Text = "0" Or LrunUp.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                LrunUp.Items(i - c).Remove()
                c = c + 1
            End If
        Next
        Application.DoEvents()
        c = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i - c).SubItems(1).Text = "0" Or LrunDown.Items(i - c).SubItems(1).Text = "" Then ' เงื่อนไขเมคดูง่ายๆ'
                LrunDown.Items(i - c).Remove()
                c = c + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' DataKEEP2 is cleared first, so repeated calls do not duplicate data_keep2 rows.
    ''' </summary>
    Public Sub load_load_keep2()
        data_local.DataKEEP2.Rows.Clear()
        Dim value As DataSet = connect("Select * from data_keep2   ")
        For i = 0 To value.Tables(0).Rows.Count - 1
            ' Arguments go in name_k, num, price order, matching the column positions 0, 1 and 2
            ' that load_load_keep3 compares and writes.
            data_local.DataKEEP2.AddDataKEEP2Row(value.Tables(0).Rows(i)("name_k"), value.Tables(0).Rows(i)("num"), value.Tables(0).Rows(i)("price"))
        Next
    End Sub
    ''' <summary>
    ''' Does not clear DataKEEP2, so it adjusts whatever load_load_keep2 loaded; only the L2UP, L3UP
    ''' and L3TOD kinds are handled.
    ''' </summary>
    Public Sub load_load_keep3()
        '# L2up 
        For i = 0 To Frm_สู้รวม4.L2UP_KEEP.Items.Count - 1
            Dim done As Boolean = False
            Dim num As String = Frm_สู้รวม4.L2UP_KEEP.Items(i).SubItems(0).Text
            ' Linear search for each number; Exit For stops at the first row matching both number
            ' and kind, so a later duplicate row keeps its price.
            For j = 0 To data_local.DataKEEP2.Rows.Count - 1
                If data_local.DataKEEP2.Rows(j)(1) = num And data_local.DataKEEP2.Rows(j)(0) = "L2UP" Then
                    data_local.DataKEEP2.Rows(j)(2) = 0
                    done = True
                    Exit For
                End If
            Next
            ' A number with no row of this kind gets a new row priced 0, so every listed number
            ' ends up with a zero-priced row.
            If done = False Then
                data_local.DataKEEP2.AddDataKEEP2Row("L2UP", num, 0)
            End If
        Next
        '# L3UP

        For i = 0 To Frm_สู้รวม4.L3up_KEEP.Items.Count - 1
            Dim done As Boolean = False
            Dim num As String = Frm_สู้รวม4.L3up_KEEP.Items(i).SubItems(0).Text
            ' Same search-and-zero steps as for L2UP, with kind L3UP.
            For j = 0 To data_local.DataKEEP2.Rows.Count - 1
                If data_local.DataKEEP2.Rows(j)(1) = num And data_local.DataKEEP2.Rows(j)(0) = "L3UP" Then
                    data_local.DataKEEP2.Rows(j)(2) = 0
                    done = True
                    Exit For
                End If
            Next
            If done = False Then
                data_local.DataKEEP2.AddDataKEEP2Row("L3UP", num, 0)
            End If
        Next

        '# L3TOD
        For i = 0 To Frm_สู้รวม4.L3tod_KEEP.Items.Count - 1
            Dim done As Boolean = False
            Dim num As String = Frm_สู้รวม4.L3tod_KEEP.Items(i).SubItems(0).Text
            ' Same steps again for L3TOD numbers.
            For j = 0 To data_local.DataKEEP2.Rows.Count - 1
                If data_local.DataKEEP2.Rows(j)(1) = num And data_local.DataKEEP2.Rows(j)(0) = "L3TOD" Then
                    data_local.DataKEEP2.Rows(j)(2) = 0
                    done = True
                    Exit For
                End If
            Next
            If done = False Then
                data_local.DataKEEP2.AddDataKEEP2Row("L3TOD", num, 0)
            End If
        Next
    End Sub
End Class
