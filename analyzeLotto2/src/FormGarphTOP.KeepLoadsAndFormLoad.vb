' Builds a per-lottery "keep" table and fills the graph form's settings when it loads.
' LoadKEEP_AFTER and LoadKEEP_BEFORE both turn the current lottery name in STTR into a view-name
' suffix. They then change the shared KEEP_ARR totals per number: the "after" view adds to them
' and the "before" view subtracts from them. FormGarphTOP_Load reads the single settings row,
' picks the percentage and keep columns for the lottery in STTR, and fills the labels. It keeps
' isp_busy set while doing so and starts Timer1 as its last step.
Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LoadKEEP_AFTER()
        Dim LTYPE As String = ""

        ' The same STTR-to-suffix mapping is repeated in LoadKEEP_BEFORE, so both must be changed
        ' together or the two views will come from different lotteries.
        If STTR = "หวย ธกส." Then
            LTYPE = "kbaac"
        ElseIf STTR = "หวย ออมสิน" Then
            LTYPE = "mosin"
        ElseIf STTR = "หวยชาว บ้าน" Then
            LTYPE = "chaomosin"
        ElseIf STTR = "หวย ฮานอย" Then
            LTYPE = "hanoy"
        ElseIf STTR = "หวย ฮานอยVip" Then
            LTYPE = "hanoyvip"
        ElseIf STTR = "หวย ฮานอย Asean" Then
            LTYPE = "hanoyasean"
        ElseIf STTR = "หวย GSB" Then
            LTYPE = "gsb"
        ElseIf STTR = "หวย BAAC" Then
            LTYPE = "baac"

        End If

        ' The view name is built by concatenation, e.g. "หวย GSB" gives
        ' show_tranfer_tokeep_gsb_after.
        Dim dt As DataSet = connect("select * from show_tranfer_tokeep_" & LTYPE & "_after")
        Dim i As Integer
        For i = 0 To dt.Tables(0).Rows.Count - 1
            ' Hanoi VIP rows carry a LOTTO_TYPE text that SET_INDEX_TOD turns into an array slot,
            ' while every other lottery uses the LOTTO_TYPE value itself as the KEEP_ARR index.
            If STTR = "หวย ฮานอยVip" Then
                Dim TOD1 As String = dt.Tables(0).Rows(i).Item("LOTTO_TYPE")
                Dim _INDEX As Integer = SET_INDEX_TOD(TOD1)
                KEEP_ARR(_INDEX) += CDec(dt.Tables(0).Rows(i).Item("SUM_KEEP"))
            Else
                ' The column value is converted implicitly to an integer index here, so it must
                ' hold a number within KEEP_ARR's bounds.
                KEEP_ARR(dt.Tables(0).Rows(i).Item("LOTTO_TYPE")) += CDec((dt.Tables(0).Rows(i).Item("SUM_KEEP")))
            End If

        Next
    End Sub
    Public Sub LoadKEEP_BEFORE()
        Dim LTYPE As String = ""

        If STTR = "หวย ธกส." Then
            LTYPE = "kbaac"
        ElseIf STTR = "หวย ออมสิน" Then
            LTYPE = "mosin"
        ElseIf STTR = "หวยชาว บ้าน" Then
            LTYPE = "chaomosin"
        ElseIf STTR = "หวย ฮานอย" Then
            LTYPE = "hanoy"
        ElseIf STTR = "หวย ฮานอยVip" Then
            LTYPE = "hanoyvip"
        ElseIf STTR = "หวย ฮานอย Asean" Then
            LTYPE = "hanoyasean"
        ElseIf STTR = "หวย GSB" Then
            LTYPE = "gsb"
        ElseIf STTR = "หวย BAAC" Then
            LTYPE = "baac"
        End If

        ' This mirrors LoadKEEP_AFTER, but it reads the "_before" view.
        Dim dt As DataSet = connect("select * from show_tranfer_tokeep_" & LTYPE & "_before")
        Dim i As Integer
        For i = 0 To dt.Tables(0).Rows.Count - 1
            If STTR = "หวย ฮานอยVip" Then
                Dim TOD1 As String = dt.Tables(0).Rows(i).Item("LOTTO_TYPE")
                Dim _INDEX As Integer = SET_INDEX_TOD(TOD1)
                ' Subtracting here cancels out amounts that LoadKEEP_AFTER added for the same
                ' slot, so KEEP_ARR ends up holding the net value once both have run.
                KEEP_ARR(_INDEX) -= CDec(dt.Tables(0).Rows(i).Item("SUM_KEEP"))
            Else
                KEEP_ARR(dt.Tables(0).Rows(i).Item("LOTTO_TYPE")) -= CDec((dt.Tables(0).Rows(i).Item("SUM_KEEP")))
            End If

        Next
    End Sub
    Private Sub FormGarphTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' isp_busy stays True for the whole load and is cleared only just before Timer1 starts.
        isp_busy = True
        If ISSUMonly = True Then
            Me.WindowState = FormWindowState.Minimized
        End If
        If mode = "MEMBER" Then
            Button1.Visible = False
        Else
            Button1.Visible = True
        End If
        ' The gain and loss totals are reset to zero each time the form loads.
        return_ได้ = 0
        return_เสีย = 0


        Dim dt As DataSet = connect("select * from lotto_keepstatusandsete")
        ' Only row 0 is read, so the settings table is expected to hold exactly one row.
        GarphCUTMode = CBool(dt.Tables(0).Rows(0).Item("GarphCUTMode"))

        If GarphCUTMode = True Then
            Me.Text = "ที่ต้องเก็บร่วม คิดจากส่วนลด"
        Else
            Me.Text = "ที่ต้องเก็บร่วม คิดจากขาดทุน"
        End If


        If STTR = "หวย ธกส." Then
            L_PER.Text = dt.Tables(0).Rows(0).Item("kbaacper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("kbaackeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("kbaacperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("kbaacper2xs")
        End If
        If STTR = "หวย ออมสิน" Then
            L_PER.Text = dt.Tables(0).Rows(0).Item("mosinper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("mosinkeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("mosinperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("mosinper2xs")
        End If
        If STTR = "หวยชาว บ้าน" Then
            L_PER.Text = dt.Tables(0).Rows(0).Item("chaomosinper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("chaomosinkeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("chaomosinperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("chaomosinper2xs")
        End If
        If STTR = "หวย ฮานอย" Then
            ' The settings columns use the "hanay" prefix, while the view suffix in the load
            ' methods is "hanoy".
            L_PER.Text = dt.Tables(0).Rows(0).Item("hanayper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("hanaykeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("hanayperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("hanayper2xs")
        End If
        If STTR = "หวย ฮานอยVip" Then
            L_PER.Text = dt.Tables(0).Rows(0).Item("hanayvipper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("hanayvipkeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("hanayvipperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("hanayvipper2xs")
        End If




        If STTR = "หวย ฮานอย Asean" Then
            L_PER.Text = dt.Tables(0).Rows(0).Item("hanayaseanper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("hanayaseankeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("hanayaseanperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("hanayaseanper2xs")
        End If


        If STTR = "หวย GSB" Then
            L_PER.Text = dt.Tables(0).Rows(0).Item("gsbper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("gsbkeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("gsbperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("gsbper2xs")
        End If


        If STTR = "หวย BAAC" Then
            L_PER.Text = dt.Tables(0).Rows(0).Item("baacper")
            L_KEEP.Text = dt.Tables(0).Rows(0).Item("baackeep")
            Lper.Text = dt.Tables(0).Rows(0).Item("baacperxs")
            Lper2.Text = dt.Tables(0).Rows(0).Item("baacper2xs")
        End If


        ' A non-empty KEEP_LOCK overrides the keep value read from the database for any lottery.
        If KEEP_LOCK <> "" Then
            L_KEEP.Text = KEEP_LOCK
        End If

        ' Both labels are built before Lper2 is overwritten below, so they show the raw loss and
        ' gain percentages.
        Label21.Text = "เสีย " & Lper2.Text & "%"
        Label22.Text = "ได้ " & Lper.Text & "%"

        ' Lper2 becomes the loss percentage minus the gain percentage, e.g. "10" and "3" give "7".
        ' Both texts must parse as decimals.
        Lper2.Text = CDec(Lper2.Text) - CDec(Lper.Text)
        isp_busy = False
        ' The timer is enabled last, so its first tick sees the labels and mode already set.
        Timer1.Enabled = True
    End Sub


End Class
