' Adds up per-digit quantities from the running table in data_local into two list views, then
' sorts each view: head-typed rows go into LrunUp and tail-typed rows into LrunDown. Each row's
' Reduce_Per1_Minus is added to the list item indexed by its single-character lastdigit, so those
' items must already exist with numeric text, and repeated calls add to earlier totals.
Imports analyze_Lotto2.FrmXSET
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields the identifier itself, so the table and type values are literally these names;
    ''' for example, rows must have type "LTypHead_TBL".
    ''' </summary>
    Private ReadOnly LOCAL_RUNNINGTABLE As String = NameOf(LOCAL_RUNNINGTABLE)
    Private ReadOnly LTypHead_TBL As String = NameOf(LTypHead_TBL)
    Private ReadOnly LTypTail_TBL As String = NameOf(LTypTail_TBL)
    Private ReadOnly LUni_RUNNDOWN As String = NameOf(LUni_RUNNDOWN)
    Private ReadOnly LUni_RUNNUP As String = NameOf(LUni_RUNNUP)


  Public Sub LoadRunUp()
    PanelEx1.Text = LUni_RUNNUP
    With data_local
      For i As Integer = 0 To .Tables(LOCAL_RUNNINGTABLE).Rows.Count - 1
        Dim Lastdigit As String = .Tables(LOCAL_RUNNINGTABLE).Rows(i)("lastdigit")
        Dim domain_str As String = ""
        Dim qty As Decimal = 0        'จำนวนเท่าที่ Run, Set
        Dim amt As Decimal = 0        '(บาท)จำนวนเงิน

        ' A blank value, such as a database null, leaves qty at 0, so the row adds nothing.
        If .Tables(LOCAL_RUNNINGTABLE).Rows(i)("Reduce_Per1_Minus").ToString <> "" Then
          qty = .Tables(LOCAL_RUNNINGTABLE).Rows(i)("Reduce_Per1_Minus")
        End If

        ' Only one-character digits are tallied: "12" is skipped, while "7" goes to item 7.
        If .Tables(LOCAL_RUNNINGTABLE).Rows(i)("lastdigit").ToString.Length <> 1 Then
          Continue For
        Else
          If .Tables(LOCAL_RUNNINGTABLE).Rows(i)("type").ToString <> LTypHead_TBL Then
            Continue For

          Else
            If IsNumeric(Lastdigit) Then
              ' For example, text "10" plus a qty of 5 becomes "15".
              LrunUp.Items(CInt(Lastdigit)).SubItems(1).Text = CStr(CDec(LrunUp.Items(CInt(Lastdigit)).SubItems(1).Text) + qty)
              'เอาค่าของ SubItems(1).Text มา add กับ Qty
            End If
          End If
        End If
      Next
    End With
    ' Sorting runs once, after every row has been summed.
    Sort(LrunUp)
  End Sub
  Public Sub LoadRunDown()
    PanelEx1.Text = LUni_RUNNDOWN
    With data_local
      For i As Integer = 0 To .Tables(LOCAL_RUNNINGTABLE).Rows.Count - 1
        Dim Lastdigit As String = .Tables(LOCAL_RUNNINGTABLE).Rows(i)("lastdigit")
        Dim domain_str As String = ""
        Dim qty As Decimal = 0        'จำนวนเท่าที่ Run, Set
        Dim amt As Decimal = 0        '(บาท)จำนวนเงิน

        If .Tables(LOCAL_RUNNINGTABLE).Rows(i)("Reduce_Per1_Minus").ToString <> "" Then
          qty = .Tables(LOCAL_RUNNINGTABLE).Rows(i)("Reduce_Per1_Minus")
        End If

        If .Tables(LOCAL_RUNNINGTABLE).Rows(i)("lastdigit").ToString.Length <> 1 Then
          Continue For
        Else
          If .Tables(LOCAL_RUNNINGTABLE).Rows(i)("type").ToString <> LTypTail_TBL Then
            Continue For

          Else
            If IsNumeric(Lastdigit) Then
              LrunDown.Items(CInt(Lastdigit)).SubItems(1).Text = CStr(CDec(LrunDown.Items(CInt(Lastdigit)).SubItems(1).Text) + qty)
              'เอาค่าของ SubItems(1).Text มา add กับ Qty
            End If
          End If
        End If
      Next
    End With
    Sort(LrunDown)
  End Sub

End Class
