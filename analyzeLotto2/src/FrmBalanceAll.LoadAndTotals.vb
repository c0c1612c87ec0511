' Loads three query results when the form opens, resets four sets of win and loss counters, and
' sets up cell styles for the grids DG and DG2. The other methods work from those results.
' Sumยอดขาย turns the rows of a_numAll into the sales total, the amount after discount and the
' text boxes that show them. sumยอดซื้อ totals the sets in a_numCUT and prices them. setArry and
' setArry2 rank the non-zero amounts in two column ranges of row 0 of a_WIN_ALL. All of these read
' fields the load handler fills, so they can only run after it.
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Data.SqlClient
Imports System.Math
Imports DevComponents.DotNetBar
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Partial Public Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The queries of the sales, the numbers sold and the numbers passed on, the columns read from
    ' them, the name of the light-green grid style, and the format of amounts that CDec reads back.
    Private Const SQL_WIN_ALL As String = "SQL_WIN_ALL"
    Private Const SQL_numAll As String = "SQL_numAll"
    Private Const SQL_numCUT As String = "SQL_numCUT"
    Private Const C02_NAME As String = "C02_NAME"
    Private Const C03_vDG As String = "C03_vDG"
    Private Const C04_NAME As String = "C04_NAME"
    Private Const C05_vDG As String = "C05_vDG"
    Private Const C_DIS As String = "C_DIS"
    Private Const C06_CS_NAME As String = "C06_CS_NAME"
    Private Const C09_Style As String = "#,##0.00"



    ''' <summary>
    ''' Every counter pair starts from a sentinel: a WIN minimum of 999999999 is replaced by the
    ''' first smaller amount, and a LOSE minimum of -999999999 is the floor the loss side starts
    ''' from.
    ''' </summary>
    Private Sub FrmBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonX1.Text = "ทดสอบ"


        WIN_NUM = 0
        WIN_Max = 0
        WIN_Min = 999999999


        LOSE_NUM = 0
        LOSE_Max = 0
        LOSE_Min = -999999999

        WIN_NUM2 = 0
        WIN_Max2 = 0
        WIN_Min2 = 999999999


        LOSE_NUM2 = 0
        LOSE_Max2 = 0
        LOSE_Min2 = -999999999

        WIN_NUM3 = 0
        WIN_Max3 = 0
        WIN_Min3 = 999999999


        LOSE_NUM3 = 0
        LOSE_Max3 = 0
        LOSE_Min3 = -999999999


        WIN_NUM4 = 0
        WIN_Max4 = 0
        WIN_Min4 = 999999999


        LOSE_NUM4 = 0
        LOSE_Max4 = 0
        LOSE_Min4 = -999999999


        ' All eight counts were just set to zero, so both labels first show a count of 0.
        LabelWIN.Text = "กำไร (บน " & (WIN_NUM + WIN_NUM2 + WIN_NUM3 + WIN_NUM4) & " รายการ)"
        LabelLOSE.Text = "ขาดทุน (ล่าง " & (LOSE_NUM + LOSE_NUM2 + LOSE_NUM3 + LOSE_NUM4) & " รายการ)"


        ' These three DG styles give the same colour to the background and the text, so a styled
        ' cell shows as a solid block and its value is hidden; the DG2 styles change only the text
        ' colour.
        With DG.Styles.Add("RED2")
            .BackColor = Color.DarkRed
            .ForeColor = Color.DarkRed
        End With

        With DG.Styles.Add("Green2")
            .BackColor = Color.FromArgb(2, 177, 86)
            .ForeColor = Color.FromArgb(2, 177, 86)
        End With
        With DG.Styles.Add(C06_CS_NAME)
            .BackColor = Color.FromArgb(2, 207, 86)
            .ForeColor = Color.FromArgb(2, 207, 86)
        End With



        With DG2.Styles.Add("RED2")
            .ForeColor = Color.Red
        End With

        With DG2.Styles.Add("Green2")
            .ForeColor = Color.DarkGreen
        End With

        'ตาราง
        a_WIN_ALL = connect(SQL_WIN_ALL)
        a_numAll = connect(SQL_numAll)
        a_numCUT = connect(SQL_numCUT)
        ' The timer is enabled only after all three datasets are assigned, so they are already
        ' filled when it starts.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Needs at least one row in a_WIN_ALL and uses text boxes to hold running values, parsing them
    ''' back with CDec. Example: if the rows of a_numAll add up to 10 in รวมยอด and ราคา is 80.00,
    ''' รวมยอดขาย becomes 800.00; with ส่วนลด at 10, เหลือยอดขาย is 800 - 800*10/100 = 720.00.
    ''' </summary>
    Sub Sumยอดขาย()

        รวมยอด.Text = 0
        ราคา.Text = Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(C02_NAME)), C09_Style)

        รวมยอดขาย.Text = 0
        ส่วนลด.Text = Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(C_DIS)), C09_Style)

        เหลือยอดขาย.Text = 0

        ' Holds one row's C05_vDG value multiplied by what GET_จำนวนชุดลาว returns for that row's
        ' C03_vDG text.
        Dim EEE As Decimal

        ' Each row adds its product to รวมยอด.Text, which was reset to 0 just above, so the box
        ' ends up holding the sum over all rows.
        For I = 0 To a_numAll.Tables(0).Rows.Count - 1
            EEE = CDec(a_numAll.Tables(0).Rows(I).Item(C05_vDG))
            Dim rrr As Decimal = GET_จำนวนชุดลาว(a_numAll.Tables(0).Rows(I).Item(C03_vDG).ToString)
            EEE = EEE * rrr
            รวมยอด.Text = CDec(รวมยอด.Text) + EEE


        Next






        รวมยอดขาย.Text = Format(CDec(รวมยอด.Text) * CDec(ราคา.Text), C09_Style)
        เหลือยอดขาย.Text = Format(CDec(รวมยอดขาย.Text) - (CDec(รวมยอดขาย.Text) * CDec(ส่วนลด.Text)) / 100, C09_Style)


    End Sub
    ''' <summary>
    ''' Sums column 7 of every a_numCUT row into SEND_ชุด, then prices the sets with the C04_NAME
    ''' price and the percentage in column 16 of row 0 of a_WIN_ALL.
    ''' </summary>
    Sub sumยอดซื้อ()
        'จำนวน ชุด
        For I = 0 To a_numCUT.Tables(0).Rows.Count - 1
            ' SEND_ชุด is not reset in this method, so each call adds to whatever value it already
            ' holds.
            SEND_ชุด = SEND_ชุด + a_numCUT.Tables(0).Rows(I).Item(7)
        Next


        SEND_PRICE_TOTAL = 0
        SEND_PRICE = (a_WIN_ALL.Tables(0).Rows(0).Item(C04_NAME))
        SEND_PER = (a_WIN_ALL.Tables(0).Rows(0).Item(16))
        SEND_PRICE_TOTAL = SEND_ชุด * SEND_PRICE

        ' Takes the percentage off the gross amount. Example: 5 sets at 100 give 500, and a
        ' percentage of 20 leaves 500 - 100 = 400.
        SEND_DIS_PRICE = SEND_PRICE_TOTAL - ((SEND_PRICE_TOTAL * SEND_PER) / 100)

    End Sub
    ''' <summary>
    ''' Rebuilds WIN_ALL from columns 17 to 26 of row 0 of a_WIN_ALL. It skips any zero amount, so
    ''' the list holds between zero and ten entries.
    ''' </summary>
    Sub setArry()

        WIN_ALL.Clear()

        WIN_ALL2.Clear()
        ' Each amount is rounded and zero-padded to at least five digits, then a fixed tag is
        ' added for its column. For example, 1200 from column 17 becomes "012003".
        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(17)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(17)), "00000") & "3")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(18)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(18)), "00000") & "A")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(19)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(19)), "00000") & "5")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(20)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(20)), "00000") & "7")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(21)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(21)), "00000") & "9")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(22)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(22)), "00000") & "11")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(23)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(23)), "00000") & "13")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(24)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(24)), "00000") & "15")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(25)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(25)), "00000") & "17")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(26)) <> 0 Then
            WIN_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(26)), "00000") & "19")

        End If

        ' Because the amounts are padded, Sort followed by Reverse orders them from largest to
        ' smallest; for example, "012003" comes before "00350A".
        WIN_ALL.Sort()
        WIN_ALL.Reverse()

        For I = 0 To WIN_ALL.Count - 1
            ' WIN_ALL2 keeps the same order but takes each entry's text from the ninth character
            ' on.
            WIN_ALL2.Add(WIN_ALL.Item(I).ToString.Substring(8))
        Next

    End Sub

    ''' <summary>
    ''' Follows the same steps as setArry, but reads columns 31 to 40 into KEEP_ALL and KEEP_ALL2,
    ''' using the same padding, tags, descending sort and Substring(8).
    ''' </summary>
    Sub setArry2()

        KEEP_ALL.Clear()

        KEEP_ALL2.Clear()
        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(31)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(31)), "00000") & "3")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(32)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(32)), "00000") & "A")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(33)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(33)), "00000") & "5")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(34)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(34)), "00000") & "7")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(35)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(35)), "00000") & "9")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(36)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(36)), "00000") & "11")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(37)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(37)), "00000") & "13")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(38)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(38)), "00000") & "15")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(39)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(39)), "00000") & "17")

        End If

        If CDec(a_WIN_ALL.Tables(0).Rows(0).Item(40)) <> 0 Then
            KEEP_ALL.Add(Format(CDec(a_WIN_ALL.Tables(0).Rows(0).Item(40)), "00000") & "19")

        End If

        KEEP_ALL.Sort()
        KEEP_ALL.Reverse()

        For I = 0 To KEEP_ALL.Count - 1
            KEEP_ALL2.Add(KEEP_ALL.Item(I).ToString.Substring(8))
        Next

    End Sub
    Sub SUM_WON()

        For I = 0 To ตัวถูก1.Count - 1


        Next


    End Sub
End Class
