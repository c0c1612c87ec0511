' Reduces the amounts in the form's eight bet-type list views by previously kept bets, then
' removes rows whose amount is zero or blank. LoadKEEP_BEFORE picks a stored keep table from the
' database mode and customer id. It subtracts each stored row's bet from column 1 of the list item
' that row points to. DELETE_0 then scans the same list views one at a time and drops items whose
' column 1 reads "0.00" or is empty, so it sees whatever amounts the first method left.
#Region " Option "
Option Strict Off
Option Explicit On
#End Region

Imports System
Imports ADODB
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Compared with Database_Mode to choose the table prefix; when Database_Mode matches neither
    ''' field, OFFLINE2 is used.
    ''' </summary>
    Dim Mode_Offline1, Mode_Online As String

#Region "Funtion & Sub"

    Sub LoadKEEP_BEFORE()
        Dim dsQUERY As DataSet
        Dim S As String = ""
        ' The prefix becomes part of the table name, for example ONLINE_so1_top.
        If Database_Mode = Mode_Online Then
            S = "ONLINE"
        ElseIf Database_Mode = Mode_Offline1 Then
            S = "OFFLINE1"
        Else
            S = "OFFLINE2"
        End If
        Dim i As Integer = 0

        '-------------------SO1-------------
        dsQUERY = Nothing
        ' With a non-empty CUST_ID, the id is appended straight to the table name, so CUST_ID 7 in
        ' online mode queries ONLINE_so1_top7.
        If CUST_ID = "" Then
            dsQUERY = connect("SELECT * FROM " & S & "_so1_top")
        Else
            dsQUERY = connect("SELECT * FROM " & S & "_so1_top" & CUST_ID & "")
        End If
        ' keepcount is used as the item index in the target list, so it must be within that list's
        ' item count; rows whose btype matches none of the eight names change nothing.
        For i = 0 To dsQUERY.Tables(0).Rows.Count - 1
            If dsQUERY.Tables(0).Rows(i)("btype") = "L2up" Then
                ' Column 1 is read as Decimal, the bet is subtracted, and the result is written
                ' back as text: an item showing 150.00 with bet 50 becomes 100.00.
                L2up.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(L2up.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            ElseIf dsQUERY.Tables(0).Rows(i)("btype") = "L3up" Then
                L3up.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(L3up.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            ElseIf dsQUERY.Tables(0).Rows(i)("btype") = "L2down" Then
                L2down.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(L2down.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            ElseIf dsQUERY.Tables(0).Rows(i)("btype") = "L3down" Then
                L3down.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(L3down.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            ElseIf dsQUERY.Tables(0).Rows(i)("btype") = "L2tod" Then
                L2tod.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(L2tod.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            ElseIf dsQUERY.Tables(0).Rows(i)("btype") = "L3tod" Then
                L3tod.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(L3tod.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            ElseIf dsQUERY.Tables(0).Rows(i)("btype") = "Lrundown" Then
                ' The stored type Lrundown, with a lower-case d, maps to the LrunDown list.
                LrunDown.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            ElseIf dsQUERY.Tables(0).Rows(i)("btype") = "Lrunup" Then
                LrunUp.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(dsQUERY.Tables(0).Rows(i)("keepcount"))).SubItems(1).Text) - CDec(dsQUERY.Tables(0).Rows(i)("bet"))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each list's item count is read once when its loop starts, and icount is reset to zero before
    ''' each list.
    ''' </summary>
    Sub DELETE_0()
        Dim icount As Integer = 0
        Dim I As Integer = 0

        ' icount counts removals so far; removing an item shifts later items up, so I - icount is
        ' the current position of the originally I-th item. With items A (0.00), B (blank), C
        ' (5.00): I=0 removes A, I=1 looks at index 0 and removes B, I=2 looks at index 0 and
        ' keeps C.
        For I = 0 To L2up.Items.Count - 1
            ' Only the exact text "0.00" or an empty string counts as removable, so "0" or "0.0"
            ' stays.
            If L2up.Items(I - icount).SubItems(1).Text = "0.00" Or L2up.Items(I - icount).SubItems(1).Text = "" Then
                L2up.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next
        '-------------------L3up-------------
        icount = 0
        For I = 0 To L3up.Items.Count - 1
            If L3up.Items(I - icount).SubItems(1).Text = "0.00" Or L3up.Items(I - icount).SubItems(1).Text = "" Then
                L3up.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next
        '-------------------L2down-------------
        icount = 0
        For I = 0 To L2down.Items.Count - 1
            If L2down.Items(I - icount).SubItems(1).Text = "0.00" Or L2down.Items(I - icount).SubItems(1).Text = "" Then
                L2down.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next
        '-------------------L3down-------------
        icount = 0
        For I = 0 To L3down.Items.Count - 1
            If L3down.Items(I - icount).SubItems(1).Text = "0.00" Or L3down.Items(I - icount).SubItems(1).Text = "" Then
                L3down.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next
        '-------------------L2tod-------------
        icount = 0
        For I = 0 To L2tod.Items.Count - 1
            If L2tod.Items(I - icount).SubItems(1).Text = "0.00" Or L2tod.Items(I - icount).SubItems(1).Text = "" Then
                L2tod.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next
        '-------------------L3tod-------------
        icount = 0
        For I = 0 To L3tod.Items.Count - 1
            If L3tod.Items(I - icount).SubItems(1).Text = "0.00" Or L3tod.Items(I - icount).SubItems(1).Text = "" Then
                L3tod.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next

        '-------------------Lrundown-------------
        icount = 0
        ' This pass works on LrunUp and the next pass on LrunDown, whatever the labels above them
        ' say; the two lists are handled independently.
        For I = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(I - icount).SubItems(1).Text = "0.00" Or LrunUp.Items(I - icount).SubItems(1).Text = "" Then
                LrunUp.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next
        '-------------------Lrunup-------------
        icount = 0
        For I = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(I - icount).SubItems(1).Text = "0.00" Or LrunDown.Items(I - icount).SubItems(1).Text = "" Then
                LrunDown.Items(I - icount).Remove()

                icount = icount + 1
            End If
        Next
    End Sub

#End Region


End Class
