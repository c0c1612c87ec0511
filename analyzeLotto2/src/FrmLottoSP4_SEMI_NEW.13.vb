' Drives a lottery-entry grid form for one named computer. On load it checks that a main-computer
' name is set, styles the grid, reads limits and display flags from configuration row 1, fills the
' grid from the data table, prepares number sounds (either a background thread or preloaded sound
' players) and starts the periodic timers. Loaddata and Loaddata_only fill the same local table
' from the database. The grid handlers colour marker cells and route keys and row insertion
' through searchLastMode. The shared module flags ISbuSy, UP and the sound settings link these
' steps, so load order matters.
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports System.Threading
Imports LottoAnalyze.AccessData
Imports analyze_Lotto2.LottoModule
Imports System.Management
Imports System.Math

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "FOR000-Variable"
#End Region

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Art_Count = 0
        IS_ERROR = False
        ' Without a main-computer name the form cannot choose whose rows to load, so it shows an
        ' error and closes before any grid, database or timer setup runs.
        If ชื่อเครื่องหลัก = "" Then
            MessageBox.Show("กรุณาใส่ชื่อเครื่อง - คอมพิวเตอร์หลัก ∕ ใน Properties ของ Shortcut ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Else

            ' UP must be set here, before the grid styles are added, because one style is named
            ' after its value and dg_OwnerDrawCell compares cell text against that same value.
            If ระบบบนไม่เอาตัวล่าง = True Then
                UP = "บน" 'ระบบบนไม่เอาตัวล่าง = True / ต้นฉบับ : ระบบ บน,ตรง,ล่าง
                FormChangeGroup.ButtonUP.Text = "<Ctrl>+H-บน"
            Else
                UP = "ตรง"
                FormChangeGroup.ButtonUP.Text = "<Ctrl>+H-ตรง"
            End If
            ' Column 0 is made either readable (30 px) or almost hidden (5 px), depending on the
            ' ShowRows setting.
            If ShowRows = True Then
                DG.Cols(0).Width = 30
            Else
                DG.Cols(0).Width = 5
            End If

            COUNT_BACKUP = 0
            COUNT_KEY = 0
            lastkey = Date.Now
            com_use.Text = ชื่อเครื่องหลัก
            ' Column 7 is shown at 40 px only when the insert-row option is on; otherwise its
            ' width of 0 hides it.
            If ปุ่มแทรกแถว = True Then
                DG.Cols(7).Width = 40
            Else
                DG.Cols(7).Width = 0
            End If

            ' ISbuSy stays True until Loaddata returns, marking the form as busy while the grid
            ' and data are being built.
            ISbuSy = True
            IS_SHOW_NEW = False
            ReadMonitorRealtime()
            Label39.Text = "สำหรับคอมพิวเตอร์ เข้าระบบปกติ "
            If ISTrial = False Then Label39.Text = "ใช้โปรแกรมทดลอง"

            load_เสียง2020()
            Dim dt As DataSet

            Dim StiStylCentr As C1.Win.C1FlexGrid.CellStyle
            Dim StiSty_UP As C1.Win.C1FlexGrid.CellStyle
            Dim StiSty_DOWN As C1.Win.C1FlexGrid.CellStyle
            Dim StiSty_TOD As C1.Win.C1FlexGrid.CellStyle
            Dim StiSty_GROUP As C1.Win.C1FlexGrid.CellStyle

            ' Styles are named after the marker values UP, DOWN, TOD and GROUP, so a cell whose
            ' text equals a marker can look up its style by that same text.
            StiStylCentr = DG.Styles.Add(UP)
            StiStylCentr.BackColor = Color.Yellow

            StiStylCentr = DG.Styles.Add(DOWN)
            StiStylCentr.BackColor = Color.LightGreen

            StiStylCentr = DG.Styles.Add(TOD)
            StiStylCentr.BackColor = Color.LightPink

            StiStylCentr = DG.Styles.Add(GROUP)
            StiStylCentr.BackColor = Color.Blue : StiStylCentr.ForeColor = Color.White

            ' Each marker also gets a paler variant named with a trailing "-", for example UP &
            ' "-" gives "บน-" or "ตรง-". dg_OwnerDrawCell does not apply these variants.
            StiSty_UP = DG.Styles.Add(UP & "-")
            StiSty_UP.BackColor = System.Drawing.Color.FromArgb(255, 255, 180)

            StiSty_DOWN = DG.Styles.Add(DOWN & "-")
            StiSty_DOWN.BackColor = System.Drawing.Color.FromArgb(200, 255, 200)

            StiSty_TOD = DG.Styles.Add(TOD & "-")
            StiSty_TOD.BackColor = System.Drawing.Color.FromArgb(255, 200, 255)

            StiSty_GROUP = DG.Styles.Add(GROUP & "-")
            StiSty_GROUP.BackColor = System.Drawing.Color.FromArgb(200, 255, 255)

            ' OwnerDraw mode makes the grid raise OwnerDrawCell for every cell, which is how the
            ' marker colours are applied.
            DG.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
            If MODE = "" Then
            End If

            ' Configuration row id = 1 is read straight into shared module fields. Rows(0) assumes
            ' that row exists; if the query returns no rows, indexing fails here.
            dt = connect("select * from configcomelec where id = 1")
            Block2UP = dt.Tables(0).Rows(0).Item("Block2UP")
            Block3UP = dt.Tables(0).Rows(0).Item("Block3UP")
            Block2down = dt.Tables(0).Rows(0).Item("Block2down")
            Block3down = dt.Tables(0).Rows(0).Item("Block3down")
            Block2tod = dt.Tables(0).Rows(0).Item("Block2tod")
            Block3tod = dt.Tables(0).Rows(0).Item("Block3tod")
            BlockRunUp = dt.Tables(0).Rows(0).Item("BlockRunUp")
            BlockRunDown = dt.Tables(0).Rows(0).Item("BlockRunDown")

            ART_GROUP = dt.Tables(0).Rows(0).Item("ART_GROUP")

            SUMTOD = dt.Tables(0).Rows(0).Item("SUMTOD")

            SHOW_GROUP_NUMBER = dt.Tables(0).Rows(0).Item("SHOW_GROUP_NUMBER")


            SHOW_COLOR = dt.Tables(0).Rows(0).Item("SHOW_COLOR")

            TMP_ID = dt.Tables(0).Rows(0).Item("اسم").ToString()

            ' Loaddata needs com_use.Text, which is set above, because it selects rows by that
            ' computer name.
            Loaddata()

            ISbuSy = False

            Timer_Backup.Enabled = True

            custt = LottoModule.connect("SELECT * FROM  sourcelotto ")
            chk_อย่างง่าย()
            load_กรอกอย่าง่าย()
            ' In threaded mode, any earlier sound thread is aborted first, inside an ignored Try,
            ' so only one player runs. StopThread and tcs are then reset before a new background
            ' thread starts, so it does not keep the form alive on exit.
            If LottoModule.USE_SOUND_THREAD = True Then
                If ButtonSound.Text = "ปิดเสียง" Then
                    StopThread = True
                Else

                    ' Selects the thread procedure: USE_SOUND_NO of "0" uses
                    ' ProcessThreadSoundNEW5. Otherwise USE_SOUND_PROCESS False uses
                    ' ProcessThreadSoundNEW and True uses ProcessThreadSoundNEW3.
                    If Trim(USE_SOUND_NO) = "0" Then
                        Try
                            ts.Abort()
                        Catch ex As Exception
                        End Try

                        StopThread = False
                        ts = New System.Threading.Thread(AddressOf LottoModule.ProcessThreadSoundNEW5)
                        ts.IsBackground = True
                        tcs = False
                        ts.Start()
                    Else
                        If USE_SOUND_PROCESS = False Then

                            Try
                                ts.Abort()
                            Catch ex As Exception
                            End Try

                            StopThread = False
                            ts = New System.Threading.Thread(AddressOf LottoModule.ProcessThreadSoundNEW)
                            ts.IsBackground = True
                            tcs = False
                            ts.Start()
                        Else

                            Try
                                ts.Abort()
                            Catch ex As Exception
                            End Try

                            StopThread = False
                            ts = New System.Threading.Thread(AddressOf LottoModule.ProcessThreadSoundNEW3)
                            ts.IsBackground = True
                            tcs = False
                            ts.Start()
                        End If

                    End If
                End If
            Else
                ' In non-threaded mode, one SoundPlayer is built per digit and per spoken word.
                ' Several players share the same resource (llang is used three times, ttod twice).
                NoTread_Sound0 = New System.Media.SoundPlayer(My.Resources._0)
                NoTread_Sound1 = New System.Media.SoundPlayer(My.Resources._1)
                NoTread_Sound2 = New System.Media.SoundPlayer(My.Resources._2)
                NoTread_Sound3 = New System.Media.SoundPlayer(My.Resources._3)
                NoTread_Sound4 = New System.Media.SoundPlayer(My.Resources._4)
                NoTread_Sound5 = New System.Media.SoundPlayer(My.Resources._5)
                NoTread_Sound6 = New System.Media.SoundPlayer(My.Resources._6)
                NoTread_Sound7 = New System.Media.SoundPlayer(My.Resources._7)
                NoTread_Sound8 = New System.Media.SoundPlayer(My.Resources._8)
                NoTread_Sound9 = New System.Media.SoundPlayer(My.Resources._9)

                NoTread_SoundHan = New System.Media.SoundPlayer(My.Resources.han)
                NoTread_SoundJUD = New System.Media.SoundPlayer(My.Resources.jud)
                NoTread_SoundKUNLANG = New System.Media.SoundPlayer(My.Resources.llang)
                NoTread_SoundKAB = New System.Media.SoundPlayer(My.Resources.kab)
                NoTread_Sound3TOD = New System.Media.SoundPlayer(My.Resources.ttod)
                NoTread_Soundtaokub = New System.Media.SoundPlayer(My.Resources.taokub)
                NoTread_SoundBON = New System.Media.SoundPlayer(My.Resources.bon)
                NoTread_SoundLANG = New System.Media.SoundPlayer(My.Resources.llang)
                NoTread_SoundTOD = New System.Media.SoundPlayer(My.Resources.ttod)
                NoTread_SoundSUD = New System.Media.SoundPlayer(My.Resources.laksud)
                NoTread_Sound3LANG = New System.Media.SoundPlayer(My.Resources.llang)
                NoTread_SoundPEOPLE = New System.Media.SoundPlayer(My.Resources.people)
                NoTread_SoundPAGE = New System.Media.SoundPlayer(My.Resources.page)

                ' Calling Load here reads each sound up front, so the first play does not have to
                ' load it.
                NoTread_Sound0.Load()
                NoTread_Sound1.Load()
                NoTread_Sound2.Load()
                NoTread_Sound3.Load()
                NoTread_Sound4.Load()
                NoTread_Sound5.Load()
                NoTread_Sound6.Load()
                NoTread_Sound7.Load()
                NoTread_Sound8.Load()
                NoTread_Sound9.Load()

                NoTread_SoundHan.Load()
                NoTread_SoundJUD.Load()
                NoTread_SoundKUNLANG.Load()
                NoTread_SoundKAB.Load()
                NoTread_Sound3TOD.Load()
                NoTread_Soundtaokub.Load()
                NoTread_SoundBON.Load()
                NoTread_SoundLANG.Load()
                NoTread_SoundTOD.Load()
                NoTread_SoundSUD.Load()

                NoTread_Sound3LANG.Load()
                NoTread_SoundPEOPLE.Load()
                NoTread_SoundPAGE.Load()
            End If

            แผ่นที่ = "01"
            รหัสบุคคล = "000"

            ' SEARCH_COM copies the computer name after loading, for use by later searches.
            SEARCH_COM = com_use.Text

            LOADแผ่น()
            CHK_S()
            lastload = Date.Now

            Timer4.Enabled = True
            Timer_CHK_SERVER.Enabled = True
            ' The sum display refresh runs slightly behind the key delay. For example, a delayKey
            ' of 300 gives an interval of 392 ms.
            TimerShowSum.Interval = LottoModule.delayKey + 92
            TimerShowSum.Enabled = True


            TimerISError.Enabled = True
            Timerเลขปิด.Enabled = True
            TimerArt.Enabled = True
        End If

    End Sub

#Region "FOR030-METHOD"
    ''' <summary>
    ''' Rebuilds the local table from the database and then resets the grid to five empty entry
    ''' rows. Callers see ISbuSy True for the whole run.
    ''' </summary>
    Public Sub Loaddata()
        Dim dt As DataSet

        Dim i As Integer
        ISbuSy = True

        Dim STR_ID As String

        IS_INSERT = False

        ' The local table is cleared before the query, so a reload replaces rows rather than
        ' appending to them.
        data_local.DataInDB_SEMI_NEWW.Rows.Clear()

        ' Single quotes in the computer name are doubled to fit inside the SQL literal. Rows come
        ' back in ginseq order, which sets the order they are added to the local table.
        dt = connect("SELECT * FROM data WHERE comm='" & com_use.Text.Replace("'", "''") & "' ORDER BY ginseq")

        STR_ID = ""
        i = 1

        DG.BeginUpdate()
        For j As Integer = 0 To dt.Tables(0).Rows.Count - 1
            ' In gn and gtot, "/" is replaced with "-" before storing. Loaddata_only stores these
            ' values unchanged.
            data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(dt.Tables(0).Rows(j).Item("gc"), dt.Tables(0).Rows(j).Item("gn").ToString.Replace("/", "-"), dt.Tables(0).Rows(j).Item("gt"), dt.Tables(0).Rows(j).Item("gtot").ToString.Replace("/", "-"), dt.Tables(0).Rows(j).Item("gin"), dt.Tables(0).Rows(j).Item("block2UP"), dt.Tables(0).Rows(j).Item("block2down"), dt.Tables(0).Rows(j).Item("block2tod"), dt.Tables(0).Rows(j).Item("block_image"), dt.Tables(0).Rows(j).Item("ginleft").ToString)
        Next
        ' BeginUpdate and EndUpdate wrap the fill so the grid repaints only once.
        DG.EndUpdate()

        ' BackUpRows holds the row count just loaded, and keychange is raised so that SUM
        ' recalculates totals.
        BackUpRows = data_local.DataInDB_SEMI_NEWW.Rows.Count
        keychange = True
        SUM()

        ' The loop bound is fixed when the loop starts, and row 1 is removed each time, leaving
        ' only the header row. For example, 6 rows give 5 removals, leaving row 0.
        For index As Integer = 1 To DG.Rows.Count - 1
            DG.RemoveItem(1)
        Next

        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")
        DG.AddItem("")

        ' After five blank rows are appended, the cursor is put on the first data cell, ready for
        ' input.
        DG.Select(1, 1)

        ISbuSy = False
        ' searchLastMode runs only after ISbuSy is cleared.
        searchLastMode()

    End Sub

    ''' <summary>
    ''' Refills the local table from the same query as Loaddata. It leaves the grid rows, ISbuSy,
    ''' the "/" conversion and the SUM refresh untouched.
    ''' </summary>
    Public Sub Loaddata_only()
        Dim dt As DataSet
        Dim i As Integer

        IS_INSERT = False
        data_local.DataInDB_SEMI_NEWW.Rows.Clear()

        dt = connect("SELECT * FROM data WHERE comm='" & com_use.Text.Replace("'", "''") & "' ORDER BY ginseq")

        For i = 0 To dt.Tables(0).Rows.Count - 1
            data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(dt.Tables(0).Rows(i).Item("gc"), dt.Tables(0).Rows(i).Item("gn"), dt.Tables(0).Rows(i).Item("gt"), dt.Tables(0).Rows(i).Item("gtot"), dt.Tables(0).Rows(i).Item("gin"), dt.Tables(0).Rows(i).Item("block2UP"), dt.Tables(0).Rows(i).Item("block2down"), dt.Tables(0).Rows(i).Item("block2tod"), dt.Tables(0).Rows(i).Item("block_image"), dt.Tables(0).Rows(i).Item("ginleft").ToString)
        Next
    End Sub

    Private Sub dg_OwnerDrawCell(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles DG.OwnerDrawCell
        Dim draw_base As Boolean = False
        ' Only a cell whose whole text equals a marker gets that marker's style. Any other text
        ' keeps the grid's normal style.
        If CStr(DG(e.Row, e.Col)) = UP Then
            e.Style = DG.Styles(UP)
            draw_base = True
        End If

        If CStr(DG(e.Row, e.Col)) = DOWN Then
            e.Style = DG.Styles(DOWN)
            draw_base = True
        End If

        If CStr(DG(e.Row, e.Col)) = TOD Then
            e.Style = DG.Styles(TOD)
            draw_base = True
        End If
        If CStr(DG(e.Row, e.Col)) = GROUP Then
            e.Style = DG.Styles(GROUP)
            draw_base = True
        End If

    End Sub

#End Region

    Private Sub _flex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DG.KeyPress
        ' The "บ" key is consumed (Handled = True), so it is never typed into the cell, and it
        ' triggers searchLastMode instead.
        If e.KeyChar = "บ" Then
            e.Handled = True
            searchLastMode()
        End If
    End Sub

    Private Sub DG_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles DG.StartEdit
        ' Editing ends as soon as it starts, so cells cannot be edited in place. Input has to come
        ' through the form's key handlers.
        DG.FinishEditing()
    End Sub

#Region "FormOutBlock"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' A blank row is added only when column 1 of the row above the cursor is not a marker (UP,
        ' TOD, DOWN or GROUP). searchLastMode runs in both cases.
        If DG(DG.Row - 1, 1) = UP Or DG(DG.Row - 1, 1) = TOD Or DG(DG.Row - 1, 1) = DOWN Or DG(DG.Row - 1, 1) = GROUP Then
        Else
            DG.AddItem("")
        End If

        searchLastMode()
    End Sub
#End Region

End Class
