' Applies a keep limit and the form's cut mode to the amounts shown in eight ListViews of bet
' numbers, rewriting each amount in place and then totalling what remains. Each list is paired
' with a keep text box that gives its default limit, a KeepType string used to find per-number
' overrides in data_local.DataKEEP2, a ceiling field and a total text box. The lists are processed
' one after another with DoEvents between them, and the totals are written only after all eight
' are done. CUT_MODE, the Color2 components and the ceilings are shared form state read on every
' row. Because the cells are overwritten, running the pass again on the same lists applies the cut
' to values that were already cut.
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ServiceProcess
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar
Imports Excel = Microsoft.Office.Interop.Excel
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Auto Cut Price Function"
    ''' <summary>
    ''' Each list item whose first column holds a number is processed; rows with an empty first
    ''' column keep their text and are not counted. For each processed row, the second column is
    ''' replaced by the post-cut amount, both cells may be recolored with the Color2_R/G/B color,
    ''' and the new value is added to that list's sum. The eight loops differ only in their list,
    ''' keep box, KeepType string, ceiling and sum variable, so any change to the cutting rule has
    ''' to be repeated in all eight.
    ''' </summary>
    Sub SumALL()
        PanelEx1.Text = "รวม"
        Dim i As Integer
        ' Decimal accumulators, one per list, so large totals stay exact; each one is copied to
        ' its own text box at the end.
        Dim sum2UP, sum2DOWN, sum3UP, sum3DOWN, sum2TOD, sum3TOD, sumRunUP, sumRunDOWN As Decimal
        sum2UP = 0
        sum2DOWN = 0
        sum3UP = 0
        sum3DOWN = 0
        sum2TOD = 0
        sum3TOD = 0
        sumRunUP = 0
        sumRunDOWN = 0

        'check รายการปิดรับ ถ้าราคาเต็มให้ตัดออก
        Dim k As Integer
        ' Limit for the current row: it is reset to 0, starts from the list's keep text box and is
        ' replaced by a DataKEEP2 override when one matches.
        Dim _amount As Decimal
        'calcurate 2up  
        Application.DoEvents()
        ' Items are read and rewritten by index, and the loop bound is evaluated once; that works
        ' because no items are added or removed during the pass.
        For i = 0 To L2up.Items.Count - 1
            'ตัดเลขปิดรับของประเภท 2up
            _amount = 0
            ' An empty first column marks a row with no number, and such a row contributes nothing
            ' to sum2UP.
            If L2up.Items(i).SubItems(0).Text <> "" Then
                ' Implicit String-to-Decimal conversion of the keep box. A blank or non-numeric
                ' box throws here, which stops the whole pass and leaves earlier lists already
                ' rewritten.
                _amount = Keep2Up.Text
                ' The whole override table is scanned for every row, so the cost grows with rows
                ' times overrides. The first row that matches both type and number wins, and later
                ' duplicates are ignored.
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "2up" Then
                        ' Appending an empty string turns a DBNull KeepNumber into an empty
                        ' string, so the comparison does not throw. The match is on exact text, so
                        ' a stored number must be spelled exactly like the list's first column.
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = L2up.Items(i).SubItems(0).Text Then
                            ' CDec throws on a DBNull KeepAmount, so every override row that
                            ' matches needs an amount.
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    ' SO branch, worked with a limit of 300: a row of 500 becomes 300 and is
                    ' recolored, a row of 120 stays 120 but is still recolored, and a row of 0 or
                    ' less keeps its color. CInt rounds decimal text to the nearest even integer
                    ' for this test only.
                    If CInt(L2up.Items(i).SubItems(1).Text) >= _amount Then
                        ' The Decimal limit is written back through implicit conversion to text,
                        ' and it replaces whatever the row held.
                        L2up.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L2up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(L2up.Items(i).SubItems(1).Text) > 0 Then
                        L2up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    ' The ceiling is applied after the keep limit, so a positive row ends as the
                    ' smallest of bet, limit and M_2upMax. For example, bet 500, limit 300 and
                    ' ceiling 200 give 200.
                    If CDec(L2up.Items(i).SubItems(1).Text) > M_2upMax Then L2up.Items(i).SubItems(1).Text = M_2upMax
                Else
                    'ตัดล้น
                    If CInt(L2up.Items(i).SubItems(1).Text) > _amount Then
                        ' Every mode other than SO lands here, and only the part above the limit
                        ' remains. In UN mode the limit is zeroed after the comparison, so a row
                        ' above the limit keeps its whole amount, but a row at or below the limit
                        ' still falls to the Else and becomes 0.
                        If CUT_MODE = "UN" Then _amount = 0
                        ' Worked with a limit of 300: a row of 500 becomes 200 in the other modes
                        ' and stays 500 in UN mode, before the ceiling is applied. A row of
                        ' exactly 300 is not strictly greater and becomes 0.
                        L2up.Items(i).SubItems(1).Text = CInt(L2up.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L2up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        ' The ceiling check uses the already-reduced value, so with a ceiling of
                        ' 150 the 200 from the example above is stored as 150.
                        If CDec(L2up.Items(i).SubItems(1).Text) > M_2upMax Then L2up.Items(i).SubItems(1).Text = M_2upMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        L2up.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' Adds the cell after it has been rewritten, so the sum counts kept or passed-on
                ' amounts, not the original bets. CDec throws if the text is not a number.
                sum2UP += CDec(L2up.Items(i).SubItems(1).Text)
            End If
        Next
        ' Lets the form handle pending messages between lists so the panel caption and the
        ' rewritten rows can repaint. Any handler that runs at this point sees some lists cut and
        ' others not yet cut.
        Application.DoEvents()

        'calcurate 2DOWN
        For i = 0 To L2down.Items.Count - 1
            'ตัดเลขปิดรับของประเภท 2down
            _amount = 0
            ' Same rule as the 2up pass, using Keep2Down, KeepType "2down" and M_2downMax.
            If L2down.Items(i).SubItems(0).Text <> "" Then
                _amount = Keep2Down.Text
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    ' Only overrides whose KeepType equals "2down" apply to this list; an override
                    ' stored under any other type string never reaches it.
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "2down" Then
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = L2down.Items(i).SubItems(0).Text Then
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    ' With a limit of 100, a 2down row of 150 is stored as 100, while a row of 60
                    ' keeps 60 and is only recolored.
                    If CInt(L2down.Items(i).SubItems(1).Text) >= _amount Then
                        L2down.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L2down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(L2down.Items(i).SubItems(1).Text) > 0 Then
                        L2down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    ' Each list has its own ceiling field, so raising M_2downMax has no effect on
                    ' the other lists.
                    If CDec(L2down.Items(i).SubItems(1).Text) > M_2downMax Then L2down.Items(i).SubItems(1).Text = M_2downMax
                Else
                    'ตัดล้น
                    If CInt(L2down.Items(i).SubItems(1).Text) > _amount Then
                        If CUT_MODE = "UN" Then _amount = 0
                        ' Other modes with a limit of 100: a row of 150 becomes 50. In UN mode it
                        ' stays 150, and then M_2downMax may still lower it.
                        L2down.Items(i).SubItems(1).Text = CInt(L2down.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L2down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        If CDec(L2down.Items(i).SubItems(1).Text) > M_2downMax Then L2down.Items(i).SubItems(1).Text = M_2downMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        L2down.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' sum2DOWN feeds both T2Down and the T1 grand total.
                sum2DOWN += CDec(L2down.Items(i).SubItems(1).Text)
            End If
        Next
        ' Second message pump, placed before the 3up list is processed.
        Application.DoEvents()

        'calcurate 3UP
        For i = 0 To L3up.Items.Count - 1
            'ตัดเลขปิดรับของประเภท 3up
            _amount = 0
            If L3up.Items(i).SubItems(0).Text <> "" Then
                ' Keep3Up supplies the default limit for 3up rows, and an empty or non-numeric box
                ' throws here as well.
                _amount = Keep3Up.Text
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    ' The type literal "3up" must match the stored KeepType exactly for a
                    ' per-number override to replace Keep3Up.
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "3up" Then
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = L3up.Items(i).SubItems(0).Text Then
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    If CInt(L3up.Items(i).SubItems(1).Text) >= _amount Then
                        L3up.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L3up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(L3up.Items(i).SubItems(1).Text) > 0 Then
                        L3up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    ' The same post-cut ceiling applies, here against M_3upMax.
                    If CDec(L3up.Items(i).SubItems(1).Text) > M_3upMax Then L3up.Items(i).SubItems(1).Text = M_3upMax
                Else
                    'ตัดล้น
                    If CInt(L3up.Items(i).SubItems(1).Text) > _amount Then
                        ' Same UN behavior as in the 2up pass: rows above the limit pass through
                        ' whole, and rows at or below it become 0.
                        If CUT_MODE = "UN" Then _amount = 0
                        L3up.Items(i).SubItems(1).Text = CInt(L3up.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L3up.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3up.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        If CDec(L3up.Items(i).SubItems(1).Text) > M_3upMax Then L3up.Items(i).SubItems(1).Text = M_3upMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        L3up.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' The value is added after rewriting, so sum3UP is the cut amount and not the
                ' original bet.
                sum3UP += CDec(L3up.Items(i).SubItems(1).Text)
            End If
        Next
        Application.DoEvents()

        'calcurate 3DOWN
        For i = 0 To L3down.Items.Count - 1
            'ตัดเลขปิดรับของประเภท 3down
            _amount = 0
            If L3down.Items(i).SubItems(0).Text <> "" Then
                ' Keep3Down gives the default limit, and overrides of type "3down" replace it per
                ' number.
                _amount = Keep3Down.Text
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "3down" Then
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = L3down.Items(i).SubItems(0).Text Then
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    ' SO mode keeps at most the limit here too, and rows with a positive amount
                    ' are always recolored.
                    If CInt(L3down.Items(i).SubItems(1).Text) >= _amount Then
                        L3down.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L3down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(L3down.Items(i).SubItems(1).Text) > 0 Then
                        L3down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    If CDec(L3down.Items(i).SubItems(1).Text) > M_3downMax Then L3down.Items(i).SubItems(1).Text = M_3downMax
                Else
                    'ตัดล้น
                    If CInt(L3down.Items(i).SubItems(1).Text) > _amount Then
                        If CUT_MODE = "UN" Then _amount = 0
                        L3down.Items(i).SubItems(1).Text = CInt(L3down.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L3down.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3down.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        ' Applied only on the reduced path; rows set to 0 in the Else branch never
                        ' need the ceiling.
                        If CDec(L3down.Items(i).SubItems(1).Text) > M_3downMax Then L3down.Items(i).SubItems(1).Text = M_3downMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        L3down.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' sum3DOWN also counts toward T1.
                sum3DOWN += CDec(L3down.Items(i).SubItems(1).Text)
            End If
        Next
        Application.DoEvents()

        'calcurate 2TOD
        For i = 0 To L2tod.Items.Count - 1
            'ตัดเลขปิดรับของประเภท 2tod
            _amount = 0
            If L2tod.Items(i).SubItems(0).Text <> "" Then
                ' Keep2tod is the default limit for 2tod rows.
                _amount = Keep2tod.Text
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    ' Override lookup uses the "2tod" type, with the same first-match rule.
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "2tod" Then
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = L2tod.Items(i).SubItems(0).Text Then
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    If CInt(L2tod.Items(i).SubItems(1).Text) >= _amount Then
                        L2tod.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L2tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(L2tod.Items(i).SubItems(1).Text) > 0 Then
                        L2tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    ' In SO mode M_2todMax caps the row even when it was below the keep limit.
                    If CDec(L2tod.Items(i).SubItems(1).Text) > M_2todMax Then L2tod.Items(i).SubItems(1).Text = M_2todMax
                Else
                    'ตัดล้น
                    If CInt(L2tod.Items(i).SubItems(1).Text) > _amount Then
                        If CUT_MODE = "UN" Then _amount = 0
                        ' Subtraction runs on CInt of the current text, so a decimal amount is
                        ' rounded before the limit is taken off.
                        L2tod.Items(i).SubItems(1).Text = CInt(L2tod.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L2tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L2tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        If CDec(L2tod.Items(i).SubItems(1).Text) > M_2todMax Then L2tod.Items(i).SubItems(1).Text = M_2todMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        L2tod.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' sum2TOD is part of the T1 total.
                sum2TOD += CDec(L2tod.Items(i).SubItems(1).Text)
            End If
        Next
        Application.DoEvents()

        'calcurate 3TOD
        For i = 0 To L3tod.Items.Count - 1
            'ตัดเลขปิดรับของประเภท 3tod
            _amount = 0
            If L3tod.Items(i).SubItems(0).Text <> "" Then
                ' Keep3tod gives the default limit for 3tod rows.
                _amount = Keep3tod.Text
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "3tod" Then
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = L3tod.Items(i).SubItems(0).Text Then
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    If CInt(L3tod.Items(i).SubItems(1).Text) >= _amount Then
                        L3tod.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L3tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(L3tod.Items(i).SubItems(1).Text) > 0 Then
                        L3tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    ' M_3todMax is the final ceiling for 3tod rows in SO mode.
                    If CDec(L3tod.Items(i).SubItems(1).Text) > M_3todMax Then L3tod.Items(i).SubItems(1).Text = M_3todMax
                Else
                    'ตัดล้น
                    If CInt(L3tod.Items(i).SubItems(1).Text) > _amount Then
                        If CUT_MODE = "UN" Then _amount = 0
                        L3tod.Items(i).SubItems(1).Text = CInt(L3tod.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        L3tod.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        L3tod.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        If CDec(L3tod.Items(i).SubItems(1).Text) > M_3todMax Then L3tod.Items(i).SubItems(1).Text = M_3todMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        L3tod.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' sum3TOD is the last of the six sums that make up T1.
                sum3TOD += CDec(L3tod.Items(i).SubItems(1).Text)
            End If
        Next
        Application.DoEvents()

        'calcurate RunUP
        For i = 0 To LrunUp.Items.Count - 1
            'ตัดเลขปิดรับของประเภท runup
            _amount = 0
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                ' The run lists follow the same rule, but their totals are kept out of T1 and
                ' reported in TRUN instead.
                _amount = KeepRunUp.Text
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    ' Overrides for this list are the DataKEEP2 rows typed "runup".
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "runup" Then
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = LrunUp.Items(i).SubItems(0).Text Then
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    If CInt(LrunUp.Items(i).SubItems(1).Text) >= _amount Then
                        LrunUp.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        LrunUp.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        LrunUp.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(LrunUp.Items(i).SubItems(1).Text) > 0 Then
                        LrunUp.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        LrunUp.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    ' M_runUpMax caps runUp rows after the SO cut.
                    If CDec(LrunUp.Items(i).SubItems(1).Text) > M_runUpMax Then LrunUp.Items(i).SubItems(1).Text = M_runUpMax
                Else
                    'ตัดล้น
                    If CInt(LrunUp.Items(i).SubItems(1).Text) > _amount Then
                        If CUT_MODE = "UN" Then _amount = 0
                        LrunUp.Items(i).SubItems(1).Text = CInt(LrunUp.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        LrunUp.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        LrunUp.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        If CDec(LrunUp.Items(i).SubItems(1).Text) > M_runUpMax Then LrunUp.Items(i).SubItems(1).Text = M_runUpMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        LrunUp.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' sumRunUP goes to TrunUp and into TRUN.
                sumRunUP += CDec(LrunUp.Items(i).SubItems(1).Text)
            End If
        Next
        Application.DoEvents()

        'calcurate runDOWN
        For i = 0 To LrunDown.Items.Count - 1
            'ตัดเลขปิดรับของประเภท rundown
            _amount = 0
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                ' KeepRunDown gives the default limit, and overrides typed "rundown" replace it.
                _amount = KeepRunDown.Text
                For k = 0 To data_local.DataKEEP2.Rows.Count - 1
                    If data_local.DataKEEP2.Rows(k)("KeepType") = "rundown" Then
                        If data_local.DataKEEP2.Rows(k)("KeepNumber") & "" = LrunDown.Items(i).SubItems(0).Text Then
                            _amount = CDec(data_local.DataKEEP2.Rows(k)("KeepAmount"))
                            Exit For
                        End If
                    End If
                Next
                'ตัดเว้นเต็ม เสียบได้เต็ม
                If CUT_MODE = "SO" Then
                    If CInt(LrunDown.Items(i).SubItems(1).Text) >= _amount Then
                        LrunDown.Items(i).SubItems(1).Text = _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        LrunDown.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        LrunDown.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    ElseIf CInt(LrunDown.Items(i).SubItems(1).Text) > 0 Then
                        LrunDown.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        LrunDown.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                    End If
                    If CDec(LrunDown.Items(i).SubItems(1).Text) > M_runDownMax Then LrunDown.Items(i).SubItems(1).Text = M_runDownMax
                Else
                    'ตัดล้น
                    If CInt(LrunDown.Items(i).SubItems(1).Text) > _amount Then
                        If CUT_MODE = "UN" Then _amount = 0
                        ' Other modes keep only the excess over the limit, and UN mode keeps the
                        ' whole amount when it exceeds the limit.
                        LrunDown.Items(i).SubItems(1).Text = CInt(LrunDown.Items(i).SubItems(1).Text) - _amount
                        'เปลี่ยนสีตัวที่ถูกตัด
                        LrunDown.Items(i).SubItems(0).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        LrunDown.Items(i).SubItems(1).ForeColor = Color.FromArgb(CByte(Color2_R), CByte(Color2_G), CByte(Color2_B))
                        If CDec(LrunDown.Items(i).SubItems(1).Text) > M_runDownMax Then LrunDown.Items(i).SubItems(1).Text = M_runDownMax
                    Else
                        'ถ้าไม่ล้น ให้แสดงเป็น 0
                        LrunDown.Items(i).SubItems(1).Text = 0
                    End If
                End If

                ' sumRunDOWN goes to TrunDown and into TRUN.
                sumRunDOWN += CDec(LrunDown.Items(i).SubItems(1).Text)
            End If
        Next

        'set text
        T2Up.Text = sum2UP
        ' Per-list totals are written as plain Decimal text with no grouping, so 12345 shows as
        ' 12345, while T1 and TRUN below are grouped.
        T2Down.Text = sum2DOWN
        T3Up.Text = sum3UP
        T3Down.Text = sum3DOWN
        T2tod.Text = sum2TOD
        T3tod.Text = sum3TOD
        TrunUp.Text = sumRunUP
        TrunDown.Text = sumRunDOWN

        ' T1 adds the six non-run sums and formats them with the culture's group separator and no
        ' decimals. For example, 1000 in 2up plus 2000 in 3up, with the rest 0, reads 3,000.
        T1.Text = Format(sum2UP + sum2DOWN + sum3UP + sum3DOWN + sum2TOD + sum3TOD, "#,##0")
        ' TRUN combines only the two run sums; runUp 1500 and runDown 250 give 1,750.
        TRUN.Text = Format(sumRunUP + sumRunDOWN, "#,##0")
    End Sub
#End Region

End Class
