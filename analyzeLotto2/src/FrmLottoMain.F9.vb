' Handles the F9 action on the main lotto form. When the keyboard focus sits in one of the trend
' fields, it opens the FrmSetPercent picker as a modal dialog. If a non-empty textsearch comes
' back, it builds a SELECT against the table named like that field, passes it to connect, shows a
' confirmation and writes the chosen text back into the field. The fields form three groups (the
' _PER fields, the plain fields and the _UN fields), and every branch in a group differs only in
' table and field name. F9 reads the focused control, then the picker's textsearch, then the
' form's Branch_ID; focus anywhere else ends in an error message box.
Imports System.Data.OleDb
Imports System.ServiceProcess
Imports System.Management
Partial Public Class FrmLottoMain
  Inherits DevComponents.DotNetBar.Office2007Form

  ''' <summary>
  ''' Focus is tested in a fixed order and only the first focused control found is acted on; a form
  ''' has one focused control at a time, so at most one branch runs. A new trend field needs its own
  ''' ElseIf here, otherwise F9 on it falls through to the error message in the Else branch.
  ''' </summary>
  Sub F9()
   ' chkADDEDIT runs first on every call, before focus is looked at, so it runs even when F9 ends
   ' in the error branch.
   Call chkADDEDIT()
    If T2UP_PER.Focused Then
      ' ShowDialog blocks until the picker closes, so textsearch on the next line is read only
      ' after the user has made or abandoned a choice. A modally shown form is hidden rather than
      ' disposed when it closes, which is what keeps its textsearch readable here.
      FrmSetPercent.ShowDialog()
      ' An empty textsearch leaves both the grid and the field untouched, so closing the picker
      ' without a choice does nothing in this and every other _PER and plain branch.
      If FrmSetPercent.textsearch <> "" Then
        ' Replace doubles each single quote so the picked text stays inside its quoted literal: a
        ' textsearch of 12'3 is written as '12''3'. Branch_ID is concatenated without quotes, so
        ' its text form has to be a literal the database accepts as it stands. Every branch builds
        ' this same shape of query and changes only the table name.
        connect("SELECT * FROM T2UP_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        ' The confirmation is modal and comes before the field is updated, so the field still
        ' holds its old text while the box is open.
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        ' Writing textsearch into the focused field makes the field show the value that was just
        ' queried, replacing whatever the user had typed there.
        T2UP_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf T3UP_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T3UP_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T3UP_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf T2DOwn_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T2DOwn_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T2DOwn_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf T3Down_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T3Down_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T3Down_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf Ttod_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Ttod_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Ttod_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf TrunUP_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM TrunUP_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        TrunUP_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf TrunDown_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM TrunDown_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        TrunDown_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf Ttod2_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Ttod2_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Ttod2_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf Tother_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Tother_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Tother_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf T4tod_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        ' The table name is spelled T4Tod here while the field is T4tod_PER; the same spelling
        ' pair appears for T5tod and for the plain T4tod and T5tod branches further down.
        connect("SELECT * FROM T4Tod_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T4tod_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf T5tod_PER.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T5Tod_PER WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T5tod_PER.Text = FrmSetPercent.textsearch
      End If
    ElseIf T2UP.Focused Then
      ' From here the plain fields, which have no suffix, follow the same pattern against tables
      ' of the same bare names, so a _PER field and its plain counterpart query different tables.
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T2UP WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T2UP.Text = FrmSetPercent.textsearch
      End If
    ElseIf T3UP.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T3UP WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T3UP.Text = FrmSetPercent.textsearch
      End If
    ElseIf T2DOwn.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T2DOwn WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T2DOwn.Text = FrmSetPercent.textsearch
      End If
    ElseIf T3Down.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T3Down WHERE Branch_ID  LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T3Down.Text = FrmSetPercent.textsearch
      End If
    ElseIf Ttod.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Ttod WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Ttod.Text = FrmSetPercent.textsearch
      End If
    ElseIf TrunUP.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM TrunUP WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        TrunUP.Text = FrmSetPercent.textsearch
      End If
    ElseIf TrunDown.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM TrunDown WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        TrunDown.Text = FrmSetPercent.textsearch
      End If
    ElseIf Ttod2.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Ttod2 WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Ttod2.Text = FrmSetPercent.textsearch
      End If
    ElseIf Tother.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Tother WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Tother.Text = FrmSetPercent.textsearch
      End If
    ElseIf T4tod.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T4Tod WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T4tod.Text = FrmSetPercent.textsearch
      End If
    ElseIf T5tod.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T5Tod WHERE Branch_ID LIKE '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T5tod.Text = FrmSetPercent.textsearch
      End If
    ElseIf T2UP_UN.Focused Then
      ' The _UN group covers only eight of the field names used above; Tother, T4tod and T5tod
      ' have no _UN branch, so F9 in such a field would reach the Else branch.
      FrmSetPercent.ShowDialog()
      ' An empty textsearch (the picker closed without a choice) leaves the grid and the field as
      ' they were, here and in the other _UN branches.
      ' UN is matched with = rather than LIKE, so only an exact set matches.
      If FrmSetPercent.textsearch <> "" Then
        ' Example: a textsearch of 25 with Branch_ID 3 yields SELECT * FROM T2UP_UN WHERE UN =
        ' '25' AND Branch_ID = 3, so only rows of that branch whose UN is exactly 25 are
        ' requested.
        connect("SELECT * FROM T2UP_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T2UP_UN.Text = FrmSetPercent.textsearch
      End If
    ElseIf T3UP_UN.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T3UP_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T3UP_UN.Text = FrmSetPercent.textsearch
      End If
    ElseIf T2DOwn_UN.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T2DOwn_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T2DOwn_UN.Text = FrmSetPercent.textsearch
      End If
    ElseIf T3Down_UN.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM T3Down_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        T3Down_UN.Text = FrmSetPercent.textsearch
      End If
    ElseIf Ttod_UN.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Ttod_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Ttod_UN.Text = FrmSetPercent.textsearch
      End If
    ElseIf TrunUP_UN.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM TrunUP_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        TrunUP_UN.Text = FrmSetPercent.textsearch
      End If
    ElseIf TrunDown_UN.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM TrunDown_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        TrunDown_UN.Text = FrmSetPercent.textsearch
      End If
    ElseIf Ttod2_UN.Focused Then
      FrmSetPercent.ShowDialog()
      If FrmSetPercent.textsearch <> "" Then
        connect("SELECT * FROM Ttod2_UN WHERE UN = '" & Replace(FrmSetPercent.textsearch, "'", "''") & "' AND Branch_ID = " & Branch_ID)
        MessageBox.Show("ได้ดึงเลขความน่าจะเป็นที่ต้องการลง Grid เรียบร้อยแล้ว")
        Ttod2_UN.Text = FrmSetPercent.textsearch
      End If
    Else
      ' Reached when F9 is pressed with focus outside every field listed above; no query is built
      ' and every field keeps its text.
      MessageBox.Show("เฉพาะตาราง Trends เท่านั้น", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
  End Sub
End Class
