' Adds risk amounts from the rows of table "tb" in data_local into the running totals shown in the
' L3down and L2tod lists. Each number's total is the text of subitem 1 of the item whose index
' equals the number's value. Load3Down adds COLUM5 to three-digit rows and spreads COLUM6 over
' every distinct arrangement of the digits for "บน/ล่าง" rows. Load2Tod either copies kept amounts
' from Frm_สู้รวม.L2TOD_KEEP when CUT_MODE is "KEEP_MODE", or adds COLUM5 from "2 ตัวล่าง" rows.
' Each method moves ProgressBarX1 one step of eight, and the list totals must already hold numeric
' text, since each update runs CDec on it.
Imports System.Management
Imports System.Data
Imports System.Data.OleDb
Imports ADODB
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports MySql.Data.MySqlClient


Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each field's value is its own name, so the column read from "tb" is named exactly COLUM4,
    ''' COLUM5 or COLUM6, and renaming a field changes which column is looked up.
    ''' </summary>
    Private ReadOnly COLUM4 As String = NameOf(COLUM4)
    Private ReadOnly COLUM5 As String = NameOf(COLUM5)
    Private ReadOnly COLUM6 As String = NameOf(COLUM6)

    Public Sub Load3Down()

        PanelEx1.Text = "L3Down ยอดความเสี่ยง..."
        Dim tmpdata As DataSet = data_local

        ProgressBarX1.Maximum = 8

        ProgressBarX1.Value += 1

        For R As Integer = 0 To tmpdata.Tables("tb").Rows.Count - 1
            ' Lets the form repaint and handle input once per row while the loop runs.
            Application.DoEvents()
            Dim NUM As String = tmpdata.Tables("tb").Rows(R).Item(COLUM4)
            Dim nums As String = ""
            Dim percent1, percent2 As Decimal
            percent1 = 0
            percent2 = 0
            ' An empty or DBNull cell turns into an empty string, so the amount stays zero instead
            ' of failing the conversion.
            If (tmpdata.Tables("tb").Rows(R).Item(COLUM5).ToString <> "") Then
                percent1 = tmpdata.Tables("tb").Rows(R).Item(COLUM5)
            End If
            If (tmpdata.Tables("tb").Rows(R).Item(COLUM6).ToString <> "") Then
                percent2 = tmpdata.Tables("tb").Rows(R).Item(COLUM6)
            End If
            ' A row goes on only if the number has three characters and either TYPES is "3 ตัวบน"
            ' or TYPES_sub is "บน/ล่าง".
            If tmpdata.Tables("tb").Rows(R).Item(COLUM4).ToString.Length <> 3 Then
                Continue For
            ElseIf tmpdata.Tables("tb").Rows(R).Item("TYPES").ToString <> "3 ตัวบน" Then
                If tmpdata.Tables("tb").Rows(R).Item("TYPES_sub").ToString <> "บน/ล่าง" Then
                    Continue For
                End If
            End If
            ' Rows that are not "บน/ล่าง" add COLUM5 to the number itself; for example, "045"
            ' updates item 45.
            If IsNumeric(tmpdata.Tables("tb").Rows(R).Item(COLUM4)) And tmpdata.Tables("tb").Rows(R).Item("TYPES_sub").ToString <> "บน/ล่าง" Then
                L3down.Items(CInt(NUM)).SubItems(1).Text = CDec(CDec(L3down.Items(CInt(NUM)).SubItems(1).Text) + percent1)
            End If
            If IsNumeric(NUM) And tmpdata.Tables("tb").Rows(R).Item("TYPES_sub").ToString = "บน/ล่าง" And percent2 <> 0 Then
                Dim Total As Decimal = 0
                Dim LoadItems As Boolean = False
                Dim one As String = NUM(0)
                Dim two As String = NUM(1)
                Dim three As String = NUM(2)
                ' A repeated digit allows only three distinct arrangements, so tmpnum puts the odd
                ' digit first and three orders are built; for example, "112" gives tmpnum "211"
                ' and the set 211, 121, 112.
                If one = two Or one = three Or two = three Then
                    LoadItems = True
                End If
                Dim MyArr As New ArrayList
                If LoadItems = True Then
                    Dim tmpnum As String = ""
                    If one = two Then
                        tmpnum = three & one & one
                    ElseIf one = three Then
                        tmpnum = two & one & one
                    ElseIf two = three Then
                        tmpnum = one & two & two
                    End If

                    MyArr.Add(tmpnum(0) & tmpnum(1) & tmpnum(2))
                    MyArr.Add(tmpnum(1) & tmpnum(0) & tmpnum(2))
                    MyArr.Add(tmpnum(2) & tmpnum(1) & tmpnum(0))

                Else
                    MyArr.Add(one & two & three)
                    MyArr.Add(one & three & two)
                    MyArr.Add(two & one & three)
                    MyArr.Add(two & three & one)
                    MyArr.Add(three & one & two)
                    MyArr.Add(three & two & one)

                End If
                ' The number itself is skipped here and credited once by the next block, so each
                ' distinct arrangement gets COLUM6 exactly once; for "111" every entry is skipped
                ' and only that block adds.
                For i As Integer = 0 To MyArr.Count - 1
                    If MyArr.Item(i) = NUM Then Continue For
                    L3down.Items(CInt(MyArr.Item(i))).SubItems(1).Text = CDec(CDec(L3down.Items(CInt(MyArr.Item(i))).SubItems(1).Text) + percent2)
                Next
            End If
            If IsNumeric(NUM) And tmpdata.Tables("tb").Rows(R).Item("TYPES_sub").ToString = "บน/ล่าง" And percent2 <> 0 Then
                L3down.Items(CInt(NUM)).SubItems(1).Text = CDec(CDec(L3down.Items(CInt(NUM)).SubItems(1).Text) + percent2)
            End If

        Next


    End Sub

    Public Sub Load2Tod()

        PanelEx1.Text = "2Tod ยอดความเสี่ยง..."
        Dim tmpdata As DataSet = data_local
        ProgressBarX1.Maximum = 8
        ProgressBarX1.Value += 1
        ' In keep mode the table rows are not read at all: the key comes from subitem 0 of each
        ' L2TOD_KEEP item and the amount from subitem 2, passed through Cdec2.
        If CUT_MODE = "KEEP_MODE" Then

            For L2 As Integer = 0 To Frm_สู้รวม.L2TOD_KEEP.Items.Count - 1

                Dim key1, keepnum As String
                key1 = Frm_สู้รวม.L2TOD_KEEP.Items(L2).SubItems(0).Text
                keepnum = Frm_สู้รวม.L2TOD_KEEP.Items(L2).SubItems(2).Text

                L2tod.Items(CInt(key1)).SubItems(1).Text = CDec(CDec(L2tod.Items(CInt(key1)).SubItems(1).Text) + Cdec2(keepnum, False))

            Next
        Else

            For R As Integer = 0 To tmpdata.Tables("tb").Rows.Count - 1
                Dim NUM As String = tmpdata.Tables("tb").Rows(R).Item(COLUM4)
                Dim NUMS As String = ""
                Dim js1, js2 As Decimal
                js1 = 0
                js2 = 0
                If tmpdata.Tables("tb").Rows(R).Item(COLUM5).ToString <> "" Then
                    js1 = tmpdata.Tables("tb").Rows(R).Item(COLUM5)
                End If

                If tmpdata.Tables("tb").Rows(R).Item(COLUM6).ToString <> "" Then
                    js2 = tmpdata.Tables("tb").Rows(R).Item(COLUM6)
                End If

                ' Only two-character rows whose TYPES is "2 ตัวล่าง" count, and only COLUM5 is
                ' added.
                If tmpdata.Tables("tb").Rows(R).Item(COLUM4).ToString.Length <> 2 Then
                    Continue For
                ElseIf tmpdata.Tables("tb").Rows(R).Item("TYPES").ToString <> "2 ตัวล่าง" Then
                    Continue For

                ElseIf IsNumeric(NUM) Then
                    ' The number goes through SortString before it picks the L2tod item, so the
                    ' total lands on that call's result rather than on the raw number.
                    NUM = SortString(NUM)
                    L2tod.Items(CInt(NUM)).SubItems(1).Text = CDec(CDec(L2tod.Items(CInt(NUM)).SubItems(1).Text) + js1)
                End If


            Next
        End If
    End Sub

End Class
