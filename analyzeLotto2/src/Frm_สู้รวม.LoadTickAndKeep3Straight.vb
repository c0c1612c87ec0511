' Loads analysis data into the form's lists, then moves numbers from the remaining-amount lists
' into the keep lists. Timer1_Tick runs once: it reloads every list, totals them into the settings
' dialog, and shows that dialog modally. If the dialog reports OK, a fixed chain starts.
' เก็บ3ตัวตรง calls ตัด3ตัวโต๊ดทิ้ง, which calls ตัด2ตัวทิ้ง, which ends by calling เก็บ3ตัวโต๊ด.
' Each step reads the rows the earlier step wrote into L3up_KEEP, so the order must stay as it is.
' The other handlers reset colours, keep the lists' selections in line with Lno, and send focus
' back to Lno.
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class Frm_สู้รวม
  Inherits DevComponents.DotNetBar.Office2007Form

  ''' <summary>
  ''' Repaints only the first two subitems (number and amount) of every row in the eight lists.
  ''' Colours set on whole items, such as LightGray by the keep steps, are left alone.
  ''' </summary>
  Public Sub ResetColor()
    For i As Integer = 0 To L2up.Items.Count - 1
      L2up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      L2up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next
    For i As Integer = 0 To L2down.Items.Count - 1
      L2down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      L2down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next


    For i As Integer = 0 To L3up.Items.Count - 1
      L3up.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      L3up.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next
    For i As Integer = 0 To L3down.Items.Count - 1
      L3down.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      L3down.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next

    For i As Integer = 0 To L2tod.Items.Count - 1
      L2tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      L2tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next
    For i As Integer = 0 To L3tod.Items.Count - 1
      L3tod.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      L3tod.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next

    For i As Integer = 0 To LrunUp.Items.Count - 1
      LrunUp.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      LrunUp.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next
    For i As Integer = 0 To LrunDown.Items.Count - 1
      LrunDown.Items(i).SubItems(0).ForeColor = Color.LimeGreen
      LrunDown.Items(i).SubItems(1).ForeColor = Color.LimeGreen
    Next

  End Sub

  ''' <summary>
  ''' Fires on Lno's selection change and selects the row at the same index in six lists. LrunUp and
  ''' LrunDown are not included.
  ''' </summary>
  Private Sub L2up_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lno.SelectedIndexChanged
    If Lno.SelectedItems.Count = 0 Then Exit Sub
    ' Each list has its own Try so that a list shorter than Lno does not stop the lists after it.
    ' Such an index simply fails silently.
    Try
      L2up.Items(Lno.SelectedItems(0).Index).Selected = True
      L2up.EnsureVisible(Lno.SelectedItems(0).Index)
    Catch ex As Exception

    End Try
    Try
      L2down.Items(Lno.SelectedItems(0).Index).Selected = True
      L2down.EnsureVisible(Lno.SelectedItems(0).Index)
    Catch ex As Exception

    End Try
    Try
      L3up.Items(Lno.SelectedItems(0).Index).Selected = True
      L3up.EnsureVisible(Lno.SelectedItems(0).Index)
    Catch ex As Exception

    End Try
    Try
      L3down.Items(Lno.SelectedItems(0).Index).Selected = True
      L3down.EnsureVisible(Lno.SelectedItems(0).Index)
    Catch ex As Exception

    End Try
    Try
      L2tod.Items(Lno.SelectedItems(0).Index).Selected = True
      L2tod.EnsureVisible(Lno.SelectedItems(0).Index)
    Catch ex As Exception

    End Try
    Try
      L3tod.Items(Lno.SelectedItems(0).Index).Selected = True
      L3tod.EnsureVisible(Lno.SelectedItems(0).Index)
    Catch ex As Exception

    End Try

  End Sub


  ''' <summary>
  ''' Any of these lists getting focus hands it straight back to Lno, so Lno stays the only list the
  ''' user can work in.
  ''' </summary>
  Private Sub op(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    LrunUp.GotFocus, LrunDown.GotFocus, L2up.GotFocus, L3tod.GotFocus, L2tod.GotFocus, _
    L3down.GotFocus, L2down.GotFocus, L3up.GotFocus
    Lno.Focus()
  End Sub


  ''' <summary>
  ''' These text boxes cannot keep focus either, since it is passed to Lno. Their values are only
  ''' filled in by code.
  ''' </summary>
  Private Sub EN2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    T3tod.GotFocus, T2tod.GotFocus, T3Down.GotFocus, T2Down.GotFocus, _
    T3Up.GotFocus, T2Up.GotFocus, T1.GotFocus, T2.GotFocus, _
    TrunDown.GotFocus, TrunUp.GotFocus, TextBoxX19.GotFocus, TextBoxX21.GotFocus, TextBoxXF1.GotFocus, TextBoxX22.GotFocus
    Lno.Focus()
  End Sub

  Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    ' The timer is switched off first so the long load below runs only once, even while DoEvents
    ' lets further ticks through.
    Timer1.Enabled = False

    PanelEx1.Visible = True
    PanelEx1.Text = "กำลังเรียกข้อมูลใหม่จากฐานข้อมูล..."
    Cursor = Cursors.WaitCursor

    ' Run is bracketed by its own BginEditALL/EndEditALL pair, and a second pair brackets all the
    ' list loads.
    Call BginEditALL()

    ' DoEvents between the loads lets the status panel and the lists repaint during the work.
    Application.DoEvents()
    Call Run() ''วิเคราะห์
    Call EndEditALL()

    Application.DoEvents()
    Call BginEditALL() '''' เปิดอานาจ์

    Call load_load_keep2()

    Call LOAD2UP()


    Application.DoEvents()
    Call Load2Down()
    Application.DoEvents()
    Call Load3UP()
    Application.DoEvents()
    Call Load3Down()
    Application.DoEvents()
    Call Load2Tod()
    Application.DoEvents()
    Call Load3Tod()
    Application.DoEvents()
    Call LoadRunUp()
    Application.DoEvents()
    Call LoadRunDown()
    Application.DoEvents()
    Call SumALL()

    Call EndEditALL() '''' ปิดอานาจ
    Cursor = Cursors.Default
    PanelEx1.Visible = False
    ' IS_LOADed is set only after every load and SumALL have finished.
    IS_LOADed = True



    ' The top total is the sum of four fields. For example, T2Up 100, T3Up 200, T3tod 50 and T2tod
    ' 30 give 380. TT1 then adds the two bottom fields to it.
    Form_ศุ้รวมตั้งค่า.Tบน.Text = Cdec2(T2Up.Text, False) + Cdec2(T3Up.Text, False) + Cdec2(T3tod.Text, False) + Cdec2(T2tod.Text, False)
    Form_ศุ้รวมตั้งค่า.T2ล่าง.Text = Cdec2(T2Down.Text, False)
    Form_ศุ้รวมตั้งค่า.T3ล่าง.Text = Cdec2(T3Down.Text, False)
    Form_ศุ้รวมตั้งค่า.TT1.Text = Cdec2(Form_ศุ้รวมตั้งค่า.Tบน.Text, False) + Cdec2(Form_ศุ้รวมตั้งค่า.T2ล่าง.Text, False) + Cdec2(Form_ศุ้รวมตั้งค่า.T3ล่าง.Text, False)
    Form_ศุ้รวมตั้งค่า.ShowDialog()

    ' If the dialog is cancelled, the form closes and the keep chain never runs.
    If Form_ศุ้รวมตั้งค่า.IS_OK = False Then
      Me.Close()
      Exit Sub
    End If
    Label4.Text = "สู้บน " & Format(Cdec2(Form_ศุ้รวมตั้งค่า.Tสู้บน.Text, False), "#,##0") & " บาท/ตัว"

    เก็บ3ตัวตรง()


  End Sub

   ' ###### บน 3 ตัวตรง ---------



#Region " เก็บ 3 ตัว ตรง "


  ''' <summary>
  ''' Splits each 3-digit straight amount against a per-number keep limit and records the split in
  ''' L3up_KEEP. The columns are number, kept, excess and remaining. Every row with an amount is
  ''' then zeroed and greyed in L3up.
  ''' </summary>
  Public Sub เก็บ3ตัวตรง()

    '---------- ##### เก็บ 3 ตัว ตรง --

    Me.Cursor = Cursors.WaitCursor
    PanelEx1.Visible = True
    PanelEx1.Text = "กำลังเลือกคัดสรุรลูก เก็บ3ตัวตรง..."
    Application.DoEvents()

    ' The limit MB is the number of whole units that fit into Tสู้บน. For example, 1000 / 300 =
    ' 3.33, which gives MB = 3.
    Dim MB As Integer = Math.Floor(Cdec2(Form_ศุ้รวมตั้งค่า.Tสู้บน.Text, False) / Cdec2(Keep3Up.Text, False))

    For i As Integer = 0 To L3up.Items.Count - 1

      If (L3up.Items(i).SubItems(1).Text <> "") Then
        ' With MB = 3 and an amount of 5, the row is [num, 3, 2, 0]. The amount is over the limit,
        ' so the excess is recorded and nothing remains.
        If CInt(L3up.Items(i).SubItems(1).Text) >= MB Then

          L3up_KEEP.Items.Add(L3up.Items(i).SubItems(0).Text.Replace(" ต่าง", "").Replace(" ชุด", ""))
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(MB)
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(Cdec2(L3up.Items(i).SubItems(1).Text, False) - ((MB)))
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(0)

          L3up.Items(i).SubItems(1).Text = 0
          L3up.Items(i).ForeColor = Color.LightGray

        ElseIf CInt(L3up.Items(i).SubItems(1).Text) <= 0 Then
          L3up_KEEP.Items.Add(L3up.Items(i).SubItems(0).Text.Replace(" ต่าง", "").Replace(" ชุด", ""))
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(0)
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(0)
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(Cdec2(Form_ศุ้รวมตั้งค่า.Tสู้บน.Text, False))
          L3up.Items(i).SubItems(1).Text = 0
          L3up.Items(i).ForeColor = Color.LightGray

        Else
          L3up_KEEP.Items.Add(L3up.Items(i).SubItems(0).Text.Replace(" ต่าง", "").Replace(" ชุด", ""))
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(Cdec2(L3up.Items(i).SubItems(1).Text, False))
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(0)
          L3up_KEEP.Items(L3up_KEEP.Items.Count - 1).SubItems.Add(Cdec2(Form_ศุ้รวมตั้งค่า.Tสู้บน.Text, False) - (Cdec2(L3up.Items(i).SubItems(1).Text, False) * Cdec2(Keep3Up.Text, False)))

          L3up.Items(i).SubItems(1).Text = 0
          L3up.Items(i).ForeColor = Color.LightGray
        End If
      End If

    Next

    Application.DoEvents()

    Me.Cursor = Cursors.Default
    ' เพิ่ม ตัด เลข 3 ตัวออกก่อน กรณี มี เลข 3โต๊ดอยู่ในตะกล้าเดียวกัน
    ตัด3ตัวโต๊ดทิ้ง()

  End Sub
#End Region


#Region " ตัด 3 โต๊ด "
  ''' <summary>
  ''' Only keep rows whose remaining column is 0 are used here, which the over-limit branch always
  ''' produces. Each such number, passed through SortString, is matched against L3tod. A matched row
  ''' with a positive amount moves its whole amount into L3tod_KEEP's third column and is zeroed in
  ''' L3tod.
  ''' </summary>
  Public Sub ตัด3ตัวโต๊ดทิ้ง()
    Me.Cursor = Cursors.WaitCursor
    PanelEx1.Visible = True
    PanelEx1.Text = "กำลังตัด3ตัวโต๊ดทิ้ง..."
    Application.DoEvents()

    For i As Integer = 0 To L3up_KEEP.Items.Count - 1

      If Cdec2(L3up_KEEP.Items(i).SubItems(3).Text, False) = 0 Then
        Dim STR As String = SortString(L3up_KEEP.Items(i).SubItems(0).Text.ToString.Replace(" ต่าง", "").Replace(" ชุด", ""))

        For x As Integer = 0 To L3tod.Items.Count - 1
          ' The check for a positive amount stops a second keep row that sorts to the same string
          ' from adding that L3tod amount again, because the amount is already 0.
          If L3tod.Items(x).SubItems(0).Text.ToString.Replace(" ต่าง", "").Replace(" ชุด", "") = STR And _
              Cdec2(L3tod.Items(x).SubItems(1).Text, False) > 0 Then

            L3tod_KEEP.Items.Add(STR)
            L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(0)
            L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(Cdec2(L3tod.Items(x).SubItems(1).Text, False))
            L3tod_KEEP.Items(L3tod_KEEP.Items.Count - 1).SubItems.Add(0)

            L3tod.Items(x).SubItems(1).Text = 0
            L3tod.Items(x).ForeColor = Color.LightYellow
          End If
        Next
      End If

    Next
    Application.DoEvents()

    Me.Cursor = Cursors.Default

    ตัด2ตัวทิ้ง()

  End Sub
#End Region


#Region " ตัด 2 ตัวออก "
  ''' <summary>
  ''' Uses the same rule as ตัด3ตัวโต๊ดทิ้ง, but matches against L2up and writes to L2UP_KEEP.
  ''' Matched rows are zeroed and turned white.
  ''' </summary>
  Public Sub ตัด2ตัวทิ้ง()

    Me.Cursor = Cursors.WaitCursor
    PanelEx1.Visible = True
    PanelEx1.Text = "กำลังตัด 2 ตัวออก..."
    Application.DoEvents()

    For i As Integer = 0 To L3up_KEEP.Items.Count - 1

      If Cdec2(L3up_KEEP.Items(i).SubItems(3).Text, False) = 0 Then
        ' Takes the two characters after the first, so "123" gives "23". The keep number must
        ' therefore be at least three characters long.
        Dim STR As String = L3up_KEEP.Items(i).SubItems(0).Text.Substring(1, 2)

        For x As Integer = 0 To L2up.Items.Count - 1
          If L2up.Items(x).SubItems(0).Text.ToString.Replace(" ต่าง", "").Replace(" ชุด", "") = STR And _
              Cdec2(L2up.Items(x).SubItems(1).Text, False) > 0 Then

            L2UP_KEEP.Items.Add(STR)
            L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)
            L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(Cdec2(L2up.Items(x).SubItems(1).Text, False))
            L2UP_KEEP.Items(L2UP_KEEP.Items.Count - 1).SubItems.Add(0)

            L2up.Items(x).SubItems(1).Text = 0
            L2up.Items(x).ForeColor = Color.White
          End If
        Next
      End If

    Next
    Application.DoEvents()

    Me.Cursor = Cursors.Default


    เก็บ3ตัวโต๊ด()

  End Sub

#End Region


End Class
