' Tallies bet amounts from the tablename table of the shared data_local DataSet into three list
' views, with one routine for three-down, one for two-tod and one for three-tod. Each routine sets
' the PanelEx1 caption and walks every row, reading the NO number and its INF_1 and INF_2 amounts.
' It filters rows by length, REMARK and สูตรคูณ, then adds the amounts to a running total kept as
' text in SubItems(1) of the list item whose index is the number's value. Totals build on whatever
' the items already hold, and each routine passes its list to Sort once all rows are added.
Partial Public Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The table of semi bets that the LOAD_SEMI_3Down, 2Tod and 3Tod tallies read.
    Private Const tablename As String = "tablename"

#Region "Semi"
  ''' <summary>
  ''' Adds INF_1 to the exact number for rows whose สูตรคูณ is not X, adds INF_2 to the exact number
  ''' for X rows, and for X(3) rows spreads INF_2 over the number's other digit orders.
  ''' </summary>
  Sub LOAD_SEMI_3Down()

    PanelEx1.Text = "3 ตัวล่าง"
    Dim ds As DataSet = data_local
    For i As Integer = 0 To ds.Tables(tablename).Rows.Count - 1
      Dim no As String = ds.Tables(tablename).Rows(i).Item("NO")
      Dim str_sinno As String = ""
      Dim nrate As Decimal = 0
      Dim ntoto As Decimal = 0

      ' An empty cell leaves the amount at zero; any other value is converted to Decimal
      ' implicitly.
      If ds.Tables(tablename).Rows(i).Item("INF_1").ToString <> "" Then
        nrate = ds.Tables(tablename).Rows(i).Item("INF_1")
      End If
      If ds.Tables(tablename).Rows(i).Item("INF_2").ToString <> "" Then
        ntoto = ds.Tables(tablename).Rows(i).Item("INF_2")
      End If
      ' Only three-character numbers pass, and the next test keeps a row when REMARK is วัว or
      ' สูตรคูณ is X.
      If ds.Tables(tablename).Rows(i).Item("NO").ToString.Length <> 3 Then Continue For
      If ds.Tables(tablename).Rows(i).Item("REMARK").ToString <> "วัว" AndAlso ds.Tables(tablename).Rows(i).Item("สูตรคูณ").ToString <> "X" Then Continue For

      'ตัวโต กลับ เดี่ยว
      If IsNumeric(ds.Tables(tablename).Rows(i).Item("NO")) And ds.Tables(tablename).Rows(i).Item("สูตรคูณ").ToString <> "X" Then
        ' The item index is the numeric value, so 012 updates item 12; the text total is parsed,
        ' increased and written back.
        L3down.Items(CInt(no)).SubItems(1).Text = CDec(L3down.Items(CInt(no)).SubItems(1).Text) + nrate
      End If

      'โต๊ด สูตรผสม6
      If ds.Tables(tablename).Rows(i).Item("สูตรคูณ").ToString = "X(3)" And ntoto <> 0 And IsNumeric(no) Then
        'หาเลข
        Dim cnt As Decimal = 0
        Dim x As Boolean = False
        Dim t1 As String = no(0)
        Dim t2 As String = no(1)
        Dim t3 As String = no(2)
        Dim str As String
        ' A repeated digit means only three distinct orders exist, so the odd digit is moved to
        ' the front to build them.
        If t1 = t2 Or t1 = t3 Or t2 = t3 Then x = True
        Dim listno As New ArrayList
        If x = True Then
          Dim strno As String = ""
          If t1 = t2 Then
            strno = t3 & t1 & t1
          ElseIf t1 = t3 Then
            strno = t2 & t1 & t1
          ElseIf t2 = t3 Then
            strno = t1 & t2 & t2
          End If
          ' For 112, t1 = t2 gives strno 211 and the list 211, 121, 112.
          listno.Add(strno(0) & strno(1) & strno(2))
          listno.Add(strno(1) & strno(0) & strno(2))
          listno.Add(strno(2) & strno(1) & strno(0))
        Else
          listno.Add(t1 & t2 & t3)
          listno.Add(t1 & t3 & t2)
          listno.Add(t2 & t1 & t3)
          listno.Add(t2 & t3 & t1)
          listno.Add(t3 & t1 & t2)
          listno.Add(t3 & t2 & t1)
        End If

        For j As Integer = 0 To listno.Count - 1
          ' The bet's own order is skipped: for 123 the five other orders each get INF_2, and for
          ' 111 every entry equals no, so nothing is added.
          If listno.Item(j) = no Then Continue For
          L3down.Items(CInt(listno.Item(j))).SubItems(1).Text = CDec(L3down.Items(CInt(listno.Item(j))).SubItems(1).Text) + ntoto
        Next
      End If
      ' X rows add INF_2 to the exact number only; X(3) rows never match here because the text
      ' differs.
      If ds.Tables(tablename).Rows(i).Item("สูตรคูณ").ToString = "X" And ntoto <> 0 Then
        L3down.Items(CInt(no)).SubItems(1).Text = CDec(L3down.Items(CInt(no)).SubItems(1).Text) + ntoto
      End If

    Next
    Sort(L3down)

  End Sub
  ''' <summary>
  ''' Counts only two-digit วัว rows, adding INF_1 under the key SortString returns, so numbers that
  ''' map to the same key share one total.
  ''' </summary>
  Sub LOAD_SEMI_2Tod()

    PanelEx1.Text = "2 ตัวโต๊ด"
    Dim ds As DataSet = data_local
    For i As Integer = 0 To ds.Tables(tablename).Rows.Count - 1
      Dim no As String = ds.Tables(tablename).Rows(i).Item("NO")
      Dim str_sinno As String = ""
      Dim nrate As Decimal = 0
      Dim ntoto As Decimal = 0

      If ds.Tables(tablename).Rows(i).Item("INF_1").ToString <> "" Then
        nrate = ds.Tables(tablename).Rows(i).Item("INF_1")
      End If
      If ds.Tables(tablename).Rows(i).Item("INF_2").ToString <> "" Then
        ntoto = ds.Tables(tablename).Rows(i).Item("INF_2")
      End If
      If ds.Tables(tablename).Rows(i).Item("NO").ToString.Length <> 2 Then Continue For
      If ds.Tables(tablename).Rows(i).Item("REMARK").ToString <> "วัว" Then Continue For
      If IsNumeric(no) = True Then
        no = SortString(no)
        L2tod.Items(CInt(no)).SubItems(1).Text = CDec(L2tod.Items(CInt(no)).SubItems(1).Text) + nrate
      End If

    Next
    Sort(L2tod)

  End Sub
  ''' <summary>
  ''' Three-digit rows add INF_2 (งัว with XX) or INF_1 (วัว) under their SortString key; longer
  ''' numbers split INF_1 across every distinct three-digit combination of their digits.
  ''' </summary>
  Sub LOAD_SEMI_3Tod()

    PanelEx1.Text = "3 ตัวโต๊ด"
    Dim ds As DataSet = data_local
    For i As Integer = 0 To ds.Tables(tablename).Rows.Count - 1
      Dim no As String = ds.Tables(tablename).Rows(i).Item("NO")
      Dim str_sinno As String = ""
      Dim nrate As Decimal = 0
      Dim ntoto As Decimal = 0

      If ds.Tables(tablename).Rows(i).Item("INF_1").ToString <> "" Then
        nrate = ds.Tables(tablename).Rows(i).Item("INF_1")
      End If
      If ds.Tables(tablename).Rows(i).Item("INF_2").ToString <> "" Then
        ntoto = ds.Tables(tablename).Rows(i).Item("INF_2")
      End If
      If ds.Tables(tablename).Rows(i).Item("NO").ToString.Length < 3 Then Continue For
      ' Both วัว and งัว pass here, unlike in the other two tallies.
      If ds.Tables(tablename).Rows(i).Item("REMARK").ToString <> "วัว" And ds.Tables(tablename).Rows(i).Item("REMARK").ToString <> "งัว" Then Continue For

      'ตัวโต กลับ เดี่ยว
      If ds.Tables(tablename).Rows(i).Item("NO").ToString.Length = 3 Then
        If ds.Tables(tablename).Rows(i).Item("REMARK").ToString = "งัว" And ds.Tables(tablename).Rows(i).Item("สูตรคูณ").ToString = "XX" Then
          If IsNumeric(no) = True Then
            no = SortString(no)
            L3tod.Items(CInt(no)).SubItems(1).Text = CDec(L3tod.Items(CInt(no)).SubItems(1).Text) + ntoto
          End If
        ElseIf ds.Tables(tablename).Rows(i).Item("REMARK").ToString = "วัว" Then
          If IsNumeric(no) = True Then
            no = SortString(no)
            L3tod.Items(CInt(no)).SubItems(1).Text = CDec(L3tod.Items(CInt(no)).SubItems(1).Text) + nrate
          End If
        End If
      Else
        If IsNumeric(no) = True Then
          'โต๊ด สูตรผสม6----------------------------------------
          Dim listno As New ArrayList
          Dim tmp_no = no
          For ii = 0 To tmp_no.Length - 1
            Dim tmp = ""
            For j = 0 To tmp_no.Length - 1
              ' tmp holds the chosen positions as digit characters, so a position is rejected when
              ' its digit already appears there.
              tmp = CStr(ii)
              'ถ้ามีตัวซ้ำให้ออกจาก ii
              Dim re = False
              For k = 0 To tmp.Length - 1
                If CStr(tmp(k)) = j.ToString Then
                  re = True
                End If
              Next
              If re = True Then Continue For
              For m = 0 To tmp_no.Length - 1
                tmp = CStr(ii) & CStr(j)
                Dim key As Boolean = False
                For k = 0 To tmp.Length - 1
                  If CStr(tmp(k)) = m.ToString Then
                    key = True
                  End If
                Next
                If key = True Then Continue For
                tmp &= CStr(m)
                ' The three positions are replaced by the digits at those positions, then sorted
                ' so combinations that differ only in order collapse into one.
                tmp = tmp_no(tmp(0).ToString) & tmp_no(tmp(1).ToString) & tmp_no(tmp(2).ToString)
                Dim lits() = {CStr(tmp(0)), CStr(tmp(1)), CStr(tmp(2))}
                Array.Sort(Of String)(lits)
                tmp = ""
                For Each it In lits
                  tmp &= it
                Next
                'ค้นหา ถ้าไม่เจอค่อยใส่เข้าไป
                Dim f_ft = False
                ' A linear search keeps listno free of duplicates; for 1123 the list ends as 112,
                ' 113, 123.
                For k = 0 To listno.Count - 1
                  If listno.Item(k) = tmp Then
                    f_ft = True
                  End If
                Next
                If f_ft = False Then
                  listno.Add(tmp)
                End If
              Next
            Next
          Next

          For k = 0 To listno.Count - 1
            Dim it As String = listno.Item(k)
            ' Each combination gets INF_1 divided by the count, rounded by Convert.ToInt32 to the
            ' nearest even integer on a tie: 100 over the four combinations of 1234 gives 25 each,
            ' and 50 over four gives 12.
            L3tod.Items(CInt(it)).SubItems(1).Text = CDec(L3tod.Items(CInt(it)).SubItems(1).Text) + Convert.ToInt32(nrate / listno.Count)
          Next
        End If

      End If
    Next
    Sort(L3tod)

  End Sub

#End Region


End Class
