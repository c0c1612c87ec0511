' Takes amounts recorded in the findtop table away from the totals shown in eight bet-type list
' views, one list per lotto label. LoadKEEP and LoadKEEP_BEFORE run the same query and loop, both
' keyed on the LNO_DATE value and, when CUT_CUST is set, on one customer. LoadKEEP_BEFORE also
' leaves out rows whose type is '-1'. Both subtract from whatever text the lists already hold, so
' the lists must be filled with starting totals first, and each call lowers them again.
' BginEditALL disables the nine lists and suspends their painting and layout ahead of bulk
' changes.
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Security.Cryptography
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' NameOf yields the identifier as text, so this holds the string "LNO_DATE", and both loaders
    ''' match that against the fp column.
    ''' </summary>
    Private ReadOnly LNO_DATE As String = NameOf(LNO_DATE)

    Public Sub LoadKEEP()
        ' Chooses the table by prefix: USER reads user_findtop, DEMO reads demo_findtop, and any
        ' other mode reads plain findtop.
        Dim ls_db_date As String = ""
        If Database_Mode = "USER" Then
            ls_db_date = "user_"
        ElseIf Database_Mode = "DEMO" Then
            ls_db_date = "demo_"
        Else
            ls_db_date = ""
        End If

        Dim da As DataSet = Nothing
        ' An empty CUT_CUST loads rows for all customers; otherwise only rows whose cust_no equals
        ' it are loaded. Both values pass through MySqlHelper.EscapeString before they are placed
        ' inside quotes.
        If CUT_CUST = "" Then

            da = connect("SELECT * FROM " & ls_db_date & "findtop top where fp = '" & MySqlHelper.EscapeString(CStr(LNO_DATE)) & "'")
        Else

            da = connect("SELECT * FROM " & ls_db_date & "findtop top where fp = '" & MySqlHelper.EscapeString(CStr(LNO_DATE)) & "'  and cust_no = '" & MySqlHelper.EscapeString(CStr(CUT_CUST)) & "'  ")
        End If

        ' Each row is routed by its lotto label to one list, and rows with any other label are
        ' skipped. The item index is CInt(betnumber), so item positions must line up with bet
        ' numbers: a betnumber of "07" updates item 7.
        For i = 0 To da.Tables(0).Rows.Count - 1

            If da.Tables(0).Rows(i)("lotto") = "2ขึ้น" Then
                ' Column 1 is parsed as Decimal, reduced by price and written back as text: "500"
                ' with a price of 120 becomes "380". Text that is not numeric makes CDec throw,
                ' and so does a null price.
                L2up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L2up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))
            ElseIf da.Tables(0).Rows(i)("lotto") = "3d2บน" Then
                L3up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L3up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "2ล่าง" Then
                L2down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L2down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))
            ElseIf da.Tables(0).Rows(i)("lotto") = "3d2ล่าง" Then
                L3down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L3down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))


            ElseIf da.Tables(0).Rows(i)("lotto") = "2ตอง" Then
                L2tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L2tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "3d2โต๊ด" Then
                L3tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L3tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))
            ElseIf da.Tables(0).Rows(i)("lotto") = "วิ่งบน" Then

                LrunUp.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "วิ่งล่าง" Then

                LrunDown.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            End If

        Next



    End Sub
    ''' <summary>
    ''' Same as LoadKEEP except for the query filter, so any change to the routing below has to be
    ''' made in both methods.
    ''' </summary>
    Public Sub LoadKEEP_BEFORE()
        Dim ls_db_date As String = ""
        If Database_Mode = "USER" Then
            ls_db_date = "user_"
        ElseIf Database_Mode = "DEMO" Then
            ls_db_date = "demo_"
        Else
            ls_db_date = ""
        End If

        Dim da As DataSet = Nothing
        If CUT_CUST = "" Then

            ' The type <> '-1' condition is the only place this query differs from LoadKEEP's.
            da = connect("SELECT * FROM " & ls_db_date & "findtop top where fp = '" & MySqlHelper.EscapeString(CStr(LNO_DATE)) & "' and type <> '-1'  ")
        Else

            da = connect("SELECT * FROM " & ls_db_date & "findtop top where fp = '" & MySqlHelper.EscapeString(CStr(LNO_DATE)) & "' and type <> '-1' and cust_no = '" & MySqlHelper.EscapeString(CStr(CUT_CUST)) & "'  ")
        End If

        For i = 0 To da.Tables(0).Rows.Count - 1

            ' Uses the same label-to-list routing and betnumber indexing as LoadKEEP.
            If da.Tables(0).Rows(i)("lotto") = "2ขึ้น" Then
                L2up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L2up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))
            ElseIf da.Tables(0).Rows(i)("lotto") = "3d2บน" Then
                L3up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L3up.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "2ล่าง" Then
                L2down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L2down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))
            ElseIf da.Tables(0).Rows(i)("lotto") = "3d2ล่าง" Then
                L3down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L3down.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "2ตอง" Then
                L2tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L2tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "3d2โต๊ด" Then
                L3tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(L3tod.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "วิ่งบน" Then

                LrunUp.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            ElseIf da.Tables(0).Rows(i)("lotto") = "วิ่งล่าง" Then

                LrunDown.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(da.Tables(0).Rows(i)("betnumber"))).SubItems(1).Text) - CDec(da.Tables(0).Rows(i)("price"))

            End If

        Next

    End Sub

    ''' <summary>
    ''' Prepares for bulk edits. Disabling the lists blocks user input, BeginUpdate stops repainting
    ''' on each item change, and SuspendLayout delays layout passes. The lists stay frozen until
    ''' EndUpdate and ResumeLayout are called on each one.
    ''' </summary>
    Public Sub BginEditALL()
        Lno.Enabled = False
        L2up.Enabled = False
        L3up.Enabled = False
        L2down.Enabled = False
        L3down.Enabled = False
        L2tod.Enabled = False
        L3tod.Enabled = False
        LrunDown.Enabled = False
        LrunUp.Enabled = False

        ' Lno is included here as well as the eight lists the loaders change, so it is frozen
        ' along with them.
        Lno.BeginUpdate()
        L2up.BeginUpdate()
        L3up.BeginUpdate()
        L2down.BeginUpdate()
        L3down.BeginUpdate()
        L2tod.BeginUpdate()
        L3tod.BeginUpdate()
        LrunDown.BeginUpdate()
        LrunUp.BeginUpdate()


        'ListViewEx
        Lno.SuspendLayout()
        L2up.SuspendLayout()
        L3up.SuspendLayout()
        L2down.SuspendLayout()
        L3down.SuspendLayout()
        L2tod.SuspendLayout()
        L3tod.SuspendLayout()
        LrunDown.SuspendLayout()
        LrunUp.SuspendLayout()
    End Sub

End Class
