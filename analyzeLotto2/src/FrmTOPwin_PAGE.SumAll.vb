' Filters the form's eight result lists down to the numbers derived from the first row of the
' time_lotto table, then totals what is left. SumALL reads that row once and builds two- and
' three-digit strings and single digits from its L2up and L2down fields. Each string goes through
' CInt and is used as a list position, so the item at position n is taken to stand for number n.
' In each list the matching items are colored yellow and every other item is removed. The second
' column of the remaining rows is summed per list into the T text boxes, with grand totals in T1
' and TRUN.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports System.Data
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Code"
    ''' <summary>
    ''' The row's L2up field must hold at least three characters and L2down at least two, or the
    ''' character indexing throws. Each derived number must also be smaller than the item count of
    ''' the list it is used on.
    ''' </summary>
    Sub SumALL()
        Dim dsTime As DataSet = connect("SELECT * FROM time_lotto limit 0,1")
        Dim SelectL2tod, i As Integer
        Dim SumL2up, SumL2down, SumL3up, SumL3down, SumL2tod, SumL3tod, SumTrunUp, SumTrunDown As Decimal
        Dim Time As String
        Dim vL2up, vL2down, vL3up, vL3down, vL2tod, vL3tod As String
        Dim vL2tod1, vL2tod2 As String
        Dim vL2Bup, vL2Bdown, vL2Tup, vL2Btoddown2, vL2Tdown, vL2Btoddown1 As String
        Dim vL3tod1, vL3tod2, vL3tod3, vL3tod4, vL3tod5, vL3tod6 As String
        Dim RunUp1, RunUp2, RunUp3, RunDown1, RunDown2 As String
        ' Time is the last two characters of L2up: with L2up = "123" it is "23", the position
        ' marked in the L2up list.
        Time = Trim(dsTime.Tables(0).Rows(0)("L2up"))(1) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(2)
        vL2up = Trim(dsTime.Tables(0).Rows(0)("L2up")) 'Search Mean L2up
        vL2down = Trim(dsTime.Tables(0).Rows(0)("L2down"))
        vL3up = Trim(dsTime.Tables(0).Rows(0)("L3up"))
        vL3down = Trim(dsTime.Tables(0).Rows(0)("L3down"))
        vL2tod1 = ""
        vL2tod2 = ""
        '-----------------------5.เปิดรางวังวันที่ 30/07/2011----           
        If dsTime.Tables(0).Rows(0)("fixL2up") = True Then
            vL2tod1 = Trim(dsTime.Tables(0).Rows(0)("vL2tod1"))
            vL2tod2 = Trim(dsTime.Tables(0).Rows(0)("vL2tod2"))
        End If
        '-------------------
        vL2tod = Trim(dsTime.Tables(0).Rows(0)("vL2tod1"))
        vL3tod = Trim(dsTime.Tables(0).Rows(0)("vL2tod2"))
        '--------------------
        vL2Bup = Trim(dsTime.Tables(0).Rows(0)("L2up"))(0) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(1)
        vL2Bdown = Trim(dsTime.Tables(0).Rows(0)("L2up"))(0) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(2)
        vL2Tup = Trim(dsTime.Tables(0).Rows(0)("L2up"))(1) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(2)
        vL2Btoddown2 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(2) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(0)
        vL2Tdown = Trim(dsTime.Tables(0).Rows(0)("L2up"))(2) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(1)
        vL2Btoddown1 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(1) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(0)
        '-------------------3bon
        vL3tod1 = Trim(dsTime.Tables(0).Rows(0)("L2up"))
        vL3tod2 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(0) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(2) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(1)
        vL3tod3 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(1) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(0) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(2)
        vL3tod4 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(1) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(2) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(0)
        vL3tod5 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(2) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(0) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(1)
        vL3tod6 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(2) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(1) + Trim(dsTime.Tables(0).Rows(0)("L2up"))(0)
        '------------
        RunUp1 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(0)
        RunUp2 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(1)
        RunUp3 = Trim(dsTime.Tables(0).Rows(0)("L2up"))(2)
        RunDown1 = Trim(dsTime.Tables(0).Rows(0)("L2down"))(0)
        RunDown2 = Trim(dsTime.Tables(0).Rows(0)("L2down"))(1)
        '------------

        SelectL2tod = 0 'Loop Find Row only 1 
        ' Yellow is the only marker of what to keep, so every mark must be set before the removal
        ' loop that follows it.
        L2up.Items(CInt(Time)).ForeColor = Color.Yellow

        SelectL2tod = 0
        ' Removes every non-yellow item in place. The For bound is fixed at the starting count.
        ' Each pass either removes the item at the cursor, which shifts the next item into that
        ' slot, or moves the cursor on, so each original item is checked exactly once. With A
        ' yellow, B plain and C yellow: pass 1 keeps A and moves the cursor to 1, pass 2 removes
        ' B, and pass 3 keeps C.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                L2up.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next
        ' The L3up list is positioned by the full L2up value, not by the L3up field.
        L3up.Items(CInt(vL2up)).ForeColor = Color.Yellow

        SelectL2tod = 0
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                L3up.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next
        L2down.Items(CInt(vL2down)).ForeColor = Color.Yellow
        SelectL2tod = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                L2down.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next
        ' L3down keeps up to four numbers: the L3up and L3down fields, plus the two vL2tod fields
        ' when fixL2up was set.
        L3down.Items(CInt(vL3up)).ForeColor = Color.Yellow
        L3down.Items(CInt(vL3down)).ForeColor = Color.Yellow
        If vL2tod1 <> "" Then
            L3down.Items(CInt(vL2tod1)).ForeColor = Color.Yellow
            L3down.Items(CInt(vL2tod2)).ForeColor = Color.Yellow
        End If


        SelectL2tod = 0
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                L3down.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next
        ' In this list the positions are the six two-character pairs built from L2up.
        L2tod.Items(CInt(vL2Bup)).ForeColor = Color.Yellow
        L2tod.Items(CInt(vL2Bdown)).ForeColor = Color.Yellow
        L2tod.Items(CInt(vL2Tup)).ForeColor = Color.Yellow
        L2tod.Items(CInt(vL2Btoddown2)).ForeColor = Color.Yellow
        L2tod.Items(CInt(vL2Tdown)).ForeColor = Color.Yellow
        L2tod.Items(CInt(vL2Btoddown1)).ForeColor = Color.Yellow

        SelectL2tod = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                L2tod.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next

        '3 bon tod---------------------
        L3tod.Items(CInt(vL3tod1)).ForeColor = Color.Yellow
        L3tod.Items(CInt(vL3tod2)).ForeColor = Color.Yellow
        L3tod.Items(CInt(vL3tod3)).ForeColor = Color.Yellow
        L3tod.Items(CInt(vL3tod4)).ForeColor = Color.Yellow
        L3tod.Items(CInt(vL3tod5)).ForeColor = Color.Yellow
        L3tod.Items(CInt(vL3tod6)).ForeColor = Color.Yellow

        SelectL2tod = 0
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                L3tod.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next
        '3 bon รูดวิ่ง up------------------------------------
        LrunUp.Items(CInt(RunUp1)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(RunUp2)).ForeColor = Color.Yellow
        LrunUp.Items(CInt(RunUp3)).ForeColor = Color.Yellow

        SelectL2tod = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                LrunUp.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next
        LrunDown.Items(CInt(RunDown1)).ForeColor = Color.Yellow
        LrunDown.Items(CInt(RunDown2)).ForeColor = Color.Yellow

        SelectL2tod = 0
        ' This is the same cursor-based removal; after it, each list holds only its yellow items,
        ' in their original order.
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(SelectL2tod).ForeColor <> Color.Yellow Then
                LrunDown.Items(SelectL2tod).Remove()
            Else
                SelectL2tod = SelectL2tod + 1
            End If
        Next
        PanelEx1.Text = "เลขเด่นที่แมลงพบเศษ"
        ' The totals restart at zero on each call and are rebuilt only from the items left after
        ' the filtering above.
        SumL2up = 0
        SumL2down = 0
        SumL3up = 0
        SumL3down = 0
        SumL2tod = 0
        SumL3tod = 0
        SumTrunUp = 0
        SumTrunDown = 0
        ' Only rows with text in the first column count. The second column must parse as a
        ' number, or CDec throws.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(0).Text <> "" Then
                SumL2up = SumL2up + CDec(L2up.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(0).Text <> "" Then
                SumL2down = SumL2down + CDec(L2down.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(0).Text <> "" Then
                SumL3up = SumL3up + CDec(L3up.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(0).Text <> "" Then
                SumL3down = SumL3down + CDec(L3down.Items(i).SubItems(1).Text)
            End If
        Next

        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(0).Text <> "" Then
                SumL2tod = SumL2tod + CDec(L2tod.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(0).Text <> "" Then
                SumL3tod = SumL3tod + CDec(L3tod.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(0).Text <> "" Then
                SumTrunUp = SumTrunUp + CDec(LrunUp.Items(i).SubItems(1).Text)
            End If
        Next
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(0).Text <> "" Then
                SumTrunDown = SumTrunDown + CDec(LrunDown.Items(i).SubItems(1).Text)
            End If
        Next
        ' The Decimal totals are converted to text implicitly, so any fraction is shown unchanged
        ' here, unlike the formatted grand totals.
        T2Up.Text = SumL2up
        T2Down.Text = SumL2down
        T3Up.Text = SumL3up
        T3Down.Text = SumL3down
        T2tod.Text = SumL2tod
        T3tod.Text = SumL3tod
        '----------
        TrunUp.Text = SumTrunUp
        TrunDown.Text = SumTrunDown
        '--------------
        T1.Text = Format(SumL2up + SumL2down + SumL3up + SumL3down + SumL2tod + SumL3tod, "0")
        TRUN.Text = Format(SumTrunUp + SumTrunDown, "0")
    End Sub
#End Region
End Class
