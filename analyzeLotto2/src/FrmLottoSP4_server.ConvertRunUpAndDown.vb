' Converts per-digit "run" totals into three-digit and "digit**" entries and writes them through
' SQL and into the local DataInDB table. Both methods first rebuild the shared Return3ตรง list,
' then write the negated original run amounts, then write every converted entry. Rates come from
' the first row returned by connect(Texts.s410). Return3ตรง is cleared at the start of each
' method, so whichever method runs last owns its contents.
Imports System.Math
Imports System.Data.SqlClient
Imports ADODB

Partial Public Class FrmLottoSP4_server


    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' The index in arrRUNup is the digit and its value is the amount; digits with a zero amount
    ''' produce no entries and no writes.
    ''' </summary>
    Sub แปลงวิ่งบน(ByVal page As Integer)

        Return3ตรง.Clear()

        Dim chudTRUE As String = ""    ' ชุดที่ถูก main
        Dim stateTRUE As Integer = 1    ' สถานะชุดที่ถูก main
        Dim stateTRUE_FULL As String = ""    ' สถานะชุดที่ถูก full
        ' Assumes the query returns at least one row; an empty table throws on Rows(0).
        Dim namebet12 As DataSet = connect(Texts.s410)
        Dim money_bet1_up As Object = namebet12.Tables(0).Rows(0)(Texts.s217)
        Dim money_bet1_down As Object = namebet12.Tables(0).Rows(0)(Texts.s224)
        Dim money_bet1_under As Object = namebet12.Tables(0).Rows(0)(Texts.s0)
        For x As Integer = 0 To arrRUNup.Count - 1
            chudTRUE = Texts.s7
            stateTRUE = 0
            stateTRUE_FULL = Texts.s25
            Dim cc1 As String = x
            Dim ss1 As Decimal = arrRUNup(x)
            If IsNumeric(cc1) Then
                If ss1 = 0 Then Continue For
                Dim result_bet As New ArrayList
                Dim chud As String = cc1
                ' Worked example: ss1=10, up rate 2, under rate 3, down rate 4 gives total 20,
                ' basa=Ceiling(20/3)=7 and besa=Ceiling(20/4)=5.
                Dim total_bet_chud1 As Object = Math.Ceiling((ss1 * CDec(money_bet1_up)))
                Dim total_bet_chud11 = Math.Ceiling(total_bet_chud1 / CDec(money_bet1_under))
                Dim total_bet_chud111 = Math.Ceiling(total_bet_chud1 / CDec(money_bet1_down))
                Dim basa As Object = total_bet_chud11
                Dim besa As Object = total_bet_chud111
                ' When y or z equals the digit, that position becomes empty and the string falls
                ' short of three characters. For digit 5 this keeps only "5yz" with y and z both
                ' not 5, which is 81 entries, each with amount basa.
                For y As Integer = 0 To 9 Step 1
                    Dim zero As String = cc1
                    Dim head As String = ""
                    Dim body As String = ""
                    If y = cc1 Then
                        head = ""
                    Else
                        head = y
                    End If
                    For z As Integer = 0 To 9 Step 1
                        If z = cc1 Then
                            body = ""
                        Else
                            body = z
                        End If
                        Dim c3 As Object = zero & head & body
                        If c3.ToString.Length = 3 Then
                            Return3ตรง.Add(New String() {c3, basa, chudTRUE, stateTRUE, stateTRUE_FULL})
                        End If
                    Next
                Next
                ' After the 81 three-digit entries, one "digit**" entry is added carrying the
                ' down-rate amount besa.
                Dim sum = New String() {cc1 & "**", besa, chudTRUE, stateTRUE, stateTRUE_FULL}
                Return3ตรง.Add(sum)
            End If
        Next

        ' Writes each nonzero run amount negated so the original run is cancelled before the
        ' converted entries are added.
        For x As Integer = 0 To arrRUNup.Count - 1
            If CDec(arrRUNup(x)) = 0 Then Continue For
            ' The percentage is taken before the row is written, so the last row shows below 100;
            ' with 10 digits it shows 90%.
            PanelEx3.Text = "นำข้อมูลแปลงยอดวิ่งบน (" & Format(x / arrRUNup.Count * 100, "0") & "%)"
            PanelEx3.Visible = True
            ' DoEvents repaints the progress panel between blocking database calls.
            Application.DoEvents()
            ' The RANDOM_ALL() result is appended to the format pattern, not to the formatted
            ' date.
            Dim tdate As String = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
            Dim sql1 = String.Format(Texts.dda, x, arrRUNup(x) * -1, "", "", Texts.s4, Texts.s7, tdate, Texts.s25, page)
            connect(sql1)
            data_local.DataInDB.AddDataInDBRow(x, arrRUNup(x) * -1, "", "", Texts.s4, Texts.s7, Texts.s25, page, tdate, Texts.s8, Texts.s9)
        Next
        ' Each converted entry is written with its positive amount, using the same arguments for
        ' the SQL statement and the local row.
        For x As Integer = 0 To Return3ตรง.Count - 1

            PanelEx3.Text = "นำข้อมูลแปลง 303 (" & Format(x / Return3ตรง.Count * 100, "0") & "%)"
            PanelEx3.Visible = True
            Application.DoEvents()
            Dim tdate As String = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
            Dim sql1 = String.Format(Texts.dda, Return3ตรง(x)(0), Return3ตรง(x)(1), "", "", Texts.s4, Texts.s7, tdate, Texts.s25, page)
            connect(sql1)
            data_local.DataInDB.AddDataInDBRow(Return3ตรง(x)(0), Return3ตรง(x)(1), "", "", Texts.s4, Texts.s7, Texts.s25, page, tdate, Texts.s8, Texts.s9)
        Next

    End Sub
 

    ''' <summary>
    ''' Same flow as the upper conversion, except that each nonzero digit yields only a single
    ''' "digit**" entry.
    ''' </summary>
    Sub แปลงวิ่งล่าง(ByVal page As Integer)

        Return3ตรง.Clear()
        Dim chudTRUE As String = ""    ' ชุดที่ถูก main
        Dim stateTRUE As Integer = 1    ' สถานะชุดที่ถูก main
        Dim stateTRUE_FULL As String = ""    ' สถานะชุดที่ถูก full
        Dim namebet12 As DataSet = connect(Texts.s410)
        Dim money_bet1_up As Object = namebet12.Tables(0).Rows(0)(Texts.s201)
        Dim money_bet1_under As Object = namebet12.Tables(0).Rows(0)(Texts.s208)

        For x As Integer = 0 To arrRUNdown.Count - 1
            chudTRUE = Texts.s7
            stateTRUE = 0
            stateTRUE_FULL = Texts.s25
            Dim cc1 As String = x
            Dim ss1 As Decimal = arrRUNdown(x)
            If IsNumeric(cc1) Then
                If ss1 = 0 Then Continue For
                ' Example: amount 10, rate 2 and divisor 3 give 20, then Ceiling(20/3)=7.
                Dim total_bet_chud1 As Object = Math.Ceiling((ss1 * CDec(money_bet1_up)))
                Dim total_bet_chud11 = Math.Ceiling(total_bet_chud1 / CDec(money_bet1_under))
                Dim c3 = New String() {cc1 & "**", total_bet_chud11, chudTRUE, stateTRUE, stateTRUE_FULL}
                Return3ตรง.Add(c3)
            End If
        Next

        ' An empty list means every amount was zero, so neither the reversal nor the converted
        ' writes run.
        If Return3ตรง.Count <> 0 Then
            For x As Integer = 0 To arrRUNdown.Count - 1
                If CDec(arrRUNdown(x)) = 0 Then Continue For
                PanelEx3.Text = "นำข้อมูลแปลงยอดวิ่งล่าง (" & Format(x / arrRUNdown.Count * 100, "0") & "%)"
                PanelEx3.Visible = True
                Application.DoEvents()
                Dim tdate As String = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
                ' Uses Texts.s224 as the type argument where the upper conversion uses Texts.s4,
                ' which keeps the two sets of rows separate.
                Dim sql1 = String.Format(Texts.dda, x, arrRUNdown(x) * -1, "", "", Texts.s224, Texts.s7, tdate, Texts.s25, page)
                connect(sql1)
                data_local.DataInDB.AddDataInDBRow(x, arrRUNdown(x) * -1, "", "", Texts.s224, Texts.s7, Texts.s25, page, tdate, Texts.s8, Texts.s9)
            Next

            For x As Integer = 0 To Return3ตรง.Count - 1
                PanelEx3.Text = "นำข้อมูลแปลง 303 (" & Format(x / Return3ตรง.Count * 100, "0") & "%)"
                PanelEx3.Visible = True
                Application.DoEvents()
                Dim tdate As String = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
                Dim sql1 = String.Format(Texts.dda, Return3ตรง(x)(0), Return3ตรง(x)(1), "", "", Texts.s224, Texts.s7, tdate, Texts.s25, page)
                connect(sql1)
                data_local.DataInDB.AddDataInDBRow(Return3ตรง(x)(0), Return3ตรง(x)(1), "", "", Texts.s224, Texts.s7, Texts.s25, page, tdate, Texts.s8, Texts.s9)
            Next


        End If


    End Sub

End Class
