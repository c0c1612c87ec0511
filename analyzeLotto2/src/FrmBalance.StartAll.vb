' Fills the balance form for the newest draw. StartAll clears every total, loads the winning
' number and its date, then lists the winning rows of t_win and t_win_lao and adds up their
' amounts. Totals are kept as label text formatted with "N", with a trailing .00 dropped and .50
' shown as ½. ShownAmount turns that text back into a Decimal so each row can add to a running
' total. load_WIN must run before runall and runall2, because it sets DAteWin, which both use to
' pick the rows for the draw date.
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System
Imports C1.Win.C1FlexGrid
Imports System.Globalization.CultureInfo

Partial Public Class FrmBalance
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "clear"
    Public Sub Clear()
        ' Only the first row of t_setting is read, so an empty table makes the Rows(0) lookups
        ' below throw.
        Dim ds As DataSet = connect("select * from t_setting  ")

        ' The price, discount and share labels below use the same shown form as every total: 80.00
        ' becomes "80" and 12.50 becomes "12½". This lets ShownAmount read them back.
        ListView1.Items.Clear()
        ListView2.Items.Clear()

        รวมยอด.Text = 0
        ราคา.Text = Format(CType(ds.Tables(0).Rows(0).Item _
                ("ราคาแทง"), Decimal), "N").Replace(".00", "").Replace(".50", "½")
        รวมยอดขาย.Text = 0
        ส่วนลด.Text = Format(CType(ds.Tables(0).Rows(0).Item _
                ("ส่วนลด"), Decimal), "N").Replace(".00", "").Replace(".50", "½")
        เหลือยอดขาย.Text = 0


        WIN_4ตรง.Text = 0
        WIN_4โต๊ด.Text = 0
        WIN_3หลัง.Text = 0
        WIN_3หน้า.Text = 0
        WIN_3โต๊ด.Text = 0
        WIN_2หน้า.Text = 0
        WIN_2หลัง.Text = 0
        WIN_3โต๊ดหน้า.Text = 0
        WIN_2หน้ากลับ.Text = 0
        WIN_2หลังกลับ.Text = 0

        WIN_TOTAL.Text = 0

        PRICE_4ตรง.Text = 0
        PRICE_4โต๊ด.Text = 0
        PRICE_3หลัง.Text = 0
        PRICE_3หน้า.Text = 0
        PRICE_3โต๊ด.Text = 0
        PRICE_2หน้า.Text = 0
        PRICE_2หลัง.Text = 0
        PRICE_3โต๊ดหน้า.Text = 0
        PRICE_2หน้ากลับ.Text = 0
        PRICE_2หลังกลับ.Text = 0


        TOTAL_4ตรง.Text = 0
        TOTAL_4โต๊ด.Text = 0
        TOTAL_3หลัง.Text = 0
        TOTAL_3หน้า.Text = 0
        TOTAL_3โต๊ด.Text = 0
        TOTAL_2หน้า.Text = 0
        TOTAL_2หลัง.Text = 0
        TOTAL_3โต๊ดหน้า.Text = 0
        TOTAL_2หน้ากลับ.Text = 0
        TOTAL_2หลังกลับ.Text = 0

        TOTAL_WIN.Text = 0

        balance.Text = 0
        balance.BackColor = Color.Green

        SEND_ชุด.Text = 0
        SEND_PRICE.Text = Format(CType(ds.Tables(0).Rows(0).Item _
                ("ราคาแทง"), Decimal), "N").Replace(".00", "").Replace(".50", "½")
        SEND_PRICE_TOTAL.Text = 0
        SEND_PER.Text = Format(CType(ds.Tables(0).Rows(0).Item _
                ("กินส่วน"), Decimal), "N").Replace(".00", "").Replace(".50", "½")
        SEND_DIS_PRICE.Text = 0
        SEND_WIN.Text = 0
        SEND_NET.Text = 0
    
    End Sub
#End Region


    Public Sub StartAll()
        PanelEx3.Visible = True
        ' DoEvents lets the panel paint before the work below keeps the UI thread busy.
        Application.DoEvents()

        Clear()
        load_WIN()
        ' When no winning number exists the form is already closing, so the lists and totals stay
        ' as Clear left them.
        If winNumMissing Then Exit Sub
        setArry()
        setArry2()
        runall()
        runall2()
        SUM_WON()

        PanelEx3.Visible = False
    End Sub

#Region "loadexcel"


#Region "load_WIN & create range"
    ''' <summary>
    ''' Set by load_WIN and checked by StartAll right after that call.
    ''' </summary>
    Private winNumMissing As Boolean

    ''' <summary>The amount a total shows, read back with its ½ turned into .50 again.</summary>
    Private Shared Function ShownAmount(ByVal text As String) As Decimal
        ' For example, "12½" becomes "12.50", which gives 12.5.
        Return CDec(text.Replace("½", ".50"))
    End Function

    Public Sub load_WIN()
        winNumMissing = False
        ' The newest t_pattern row by id supplies the draw, and the query shifts its date before
        ' it is read.
        Dim ds As DataSet = connect("select WIN_NUM,ประกาศครั้งที่,date_add(`วันที่ประกาศ`,Interval -543 year) as `วันที่ประกาศ` from t_pattern order by id desc")
        If ds.Tables(0).Rows.Count <> 0 Then
            WIN_NUM = ds.Tables(0).Rows(0).Item("WIN_NUM")
            ' In .NET, th-TH formats dates with the Thai Buddhist calendar. Switching to en-US
            ' makes DAteWin a Gregorian yyyy-MM-dd string that matches the DATE_FORMAT comparisons
            ' in runall and runall2. th-TH is restored right after.
            My.Application.ChangeCulture("en-US")
            DAteWin = Format(CDate(ds.Tables(0).Rows(0).Item("วันที่ประกาศ")), "yyyy-MM-dd")
            My.Application.ChangeCulture("th-TH")
            ' A non-empty WIN_NUM_Form replaces the stored number, but the date still comes from
            ' the newest row.
            If WIN_NUM_Form <> "" Then
                WIN_NUM = WIN_NUM_Form
            End If
        Else
            MessageBox.Show("ไม่พบเลขออก..", "แจ้งข่าว", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' StartAll stops after this returns.
            winNumMissing = True
            Me.Close()
            Exit Sub
        End If

        LabelWin.Text = WIN_NUM

    End Sub
#End Region

#Region "createFall"

    Public Sub runall()
        ListView1.Items.Clear()
        ' Sums total_price*จำนวน per person and winning number, for rows whose shifted date equals
        ' DAteWin.
        Dim ds As DataSet = connect("select ชื่อเซียน , user_id ,sum(total_price*จำนวน) as total_price,ประกาศครั้งที่,WIN_NUM from t_win where DATE_FORMAT(date_add(`วันที่ประกาศ`,Interval -543 year),'%Y-%m-%d')='" + DAteWin + "' group by `ชื่อเซียน`,WIN_NUM")
        Dim count As Integer
        Dim con As String = ""
        Dim num_row As Integer = 0

        For row As Integer = 0 To ds.Tables(0).Rows.Count - 1

            ' count restarts at 1 whenever name plus user_id differs from the previous row, and it
            ' rises by one per row. This numbers consecutive rows of one person.
            If con <> ds.Tables(0).Rows(row).Item("ชื่อเซียน") & "" & ds.Tables(0).Rows(row).Item("user_id") Then
                count = 1
            End If

            ' An empty result from check_num marks a row that gets no list item.
            Dim num As String = check_num(ds.Tables(0).Rows(row).Item("WIN_NUM"), row)

            Dim total_price As Decimal = ds.Tables(0).Rows(row).Item("total_price")
            Dim จำนวนชุดลาว As Decimal = GET_จำนวนชุดลาว(ds.Tables(0).Rows(row).Item("ประกาศครั้งที่").ToString)
            ' The amount is scaled by what GET_จำนวนชุดลาว returns for this row's draw number.
            total_price = total_price * จำนวนชุดลาว

            If num <> "" Then

                ListView1.Items.Add(ds.Tables(0).Rows(row).Item("ชื่อเซียน") & "-" & ds.Tables(0).Rows(row).Item("user_id"))
                ' num_row counts skipped rows, so row - num_row is the index of the item just
                ' added. For example, if rows 0 and 1 are skipped, a winning row 2 lands at index
                ' 0.
                ListView1.Items(row - num_row).SubItems.Add(count)
                ListView1.Items(row - num_row).SubItems.Add(ds.Tables(0).Rows(row).Item("WIN_NUM"))
                ListView1.Items(row - num_row).SubItems.Add(total_price)
                Dim WIN As Decimal = 0
                ' The first WIN_ALL entry containing num supplies its first seven characters as
                ' the rate, so each entry needs at least seven characters. If nothing matches, WIN
                ' stays 0.
                For WIN_COUNT As Integer = 0 To WIN_ALL.Count - 1
                    If WIN_ALL(WIN_COUNT).ToString.IndexOf(num) <> -1 Then
                        WIN = WIN_ALL(WIN_COUNT).ToString.Substring(0, 7)
                        Exit For
                    End If
                Next

                ' The payout is the rate times the amount; for example, a rate of 500 times 20
                ' gives 10,000.
                ListView1.Items(row - num_row).SubItems.Add(Format(WIN * total_price, "N").Replace(".00", "").Replace(".50", "½"))
                ListView1.Items(row - num_row).SubItems.Add(num)
                ListView1.Items(row - num_row).SubItems.Add(Format(WIN, "N").Replace(".00", "").Replace(".50", "½"))
                ListView1.ForeColor = Color.Red
            Else
                num_row = num_row + 1
            End If


            รวมยอด.Text = Format(ShownAmount(รวมยอด.Text) + total_price, "N").Replace(".00", "").Replace(".50", "½")

            ' con keeps this row's person key for the next row's count check. The รวมยอด total
            ' just above takes every row's amount, winning or not.
            con = ds.Tables(0).Rows(row).Item("ชื่อเซียน") & "" & ds.Tables(0).Rows(row).Item("user_id")
            count += 1
        Next
    End Sub
#End Region

#Region "createLAO"
    Public Sub runall2()
        ListView2.Items.Clear()
        ' Columns are read by position: column 4 is checked and shown, column 6 is the amount, and
        ' column 13 goes into the item text. The column order of t_win_lao therefore matters.
        Dim ds As DataSet = connect("select * from t_win_lao where DATE_FORMAT(date_add(`วันที่ประกาศ`,Interval -543 year),'%Y-%m-%d')='" + DAteWin + "' ")

        Dim num_row As Integer = 0
        For row As Integer = 0 To ds.Tables(0).Rows.Count - 1

            Dim num As String = check_num2(ds.Tables(0).Rows(row).Item(4), row)
            If num <> "" Then
                ListView2.Items.Add("จากฝั่ง" & ds.Tables(0).Rows(row).Item(13))

                ListView2.Items(row - num_row).SubItems.Add(ds.Tables(0).Rows(row).Item(4))
                ListView2.Items(row - num_row).SubItems.Add(ds.Tables(0).Rows(row).Item(6))
                Dim WIN As Decimal = 0
                For WIN_COUNT As Integer = 0 To WIN_ALL2.Count - 1
                    ' Uses the same first-match, seven-character rate lookup as runall, here
                    ' against WIN_ALL2.
                    If WIN_ALL2(WIN_COUNT).ToString.IndexOf(num) <> -1 Then
                        WIN = WIN_ALL2(WIN_COUNT).ToString.Substring(0, 7)
                        Exit For
                    End If
                Next

                ListView2.Items(row - num_row).SubItems.Add(Format(WIN * ds.Tables(0).Rows(row).Item(6), "N").Replace(".00", "").Replace(".50", "½"))
                ListView2.Items(row - num_row).SubItems.Add(num)
                ListView2.Items(row - num_row).SubItems.Add(Format(WIN, "N").Replace(".00", "").Replace(".50", "½"))
                ListView2.ForeColor = Color.DarkGreen

                ' SEND_WIN adds up payouts from winning rows only.
                SEND_WIN.Text = Format(ShownAmount(SEND_WIN.Text) + (WIN * ds.Tables(0).Rows(row).Item(6)), "N").Replace(".00", "").Replace(".50", "½")
            Else
                num_row = num_row + 1
            End If

            ' SEND_ชุด adds column 6 for every row.
            SEND_ชุด.Text = Format(ShownAmount(SEND_ชุด.Text) + ds.Tables(0).Rows(row).Item(6), "N").Replace(".00", "").Replace(".50", "½")
            ' The two totals are recomputed on every row, so their final values cover all rows.
            ' For example, 10 × 80 gives 800, and a SEND_PER of 25 leaves 800 − 200 = 600.
            SEND_PRICE_TOTAL.Text = Format(ShownAmount(SEND_ชุด.Text) * ShownAmount(SEND_PRICE.Text), "N").Replace(".00", "").Replace(".50", "½")
            SEND_DIS_PRICE.Text = Format(ShownAmount(SEND_PRICE_TOTAL.Text) - (ShownAmount(SEND_PRICE_TOTAL.Text) * ShownAmount(SEND_PER.Text)) / 100, "N").Replace(".00", "").Replace(".50", "½")

        Next
    End Sub

#End Region

#End Region



End Class
