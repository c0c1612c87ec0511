' Runs a fixed sequence of load and sum routines on the form's ten total text boxes, then copies
' those totals into two sets of shared fields. The ดึง_เงิน_ fields take a box's value only when
' it passes a numeric check; the plain ดึง_ fields always take the box's value through Cdec3.
' FrmTOP_Load does this and then closes the form, while start repeats the same work without
' closing and uses a looser check.
Imports System.Data.SqlClient
Imports analyze_Lotto2.LottoModule
Imports System.Data.OleDb
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The form closes itself at the end of this handler, so loading it is only a way to fill the
    ''' shared ดึง_ fields; nothing stays on screen afterwards.
    ''' </summary>
    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadSettings()


        ' When winMode is empty, Label1 keeps the text it already has.
        If winMode <> "" Then Label1.Text = "โพย " & winMode

        ' Every total box starts at "0" (the integer is converted to text) and every ดึง_ field is
        ' reset to "", so values from an earlier run never carry over.
        T2Up.Text = 0
        T3Up.Text = 0
        T2Down.Text = 0
        T3Down.Text = 0
        T2tod.Text = 0
        T3tod.Text = 0
        TrunDown.Text = 0
        TrunUp.Text = 0
        T4tod.Text = 0
        T5tod.Text = 0
        ดึง_เงิน_สองตัวบน = ""
        ดึง_เงิน_สามตัวบน = ""
        ดึง_เงิน_สองตัวล่าง = ""
        ดึง_เงิน_สามตัวล่าง = ""
        ดึง_เงิน_สองโต๊ด = ""
        ดึง_เงิน_โต๊ด = ""
        ดึง_เงิน_วิ่งบน = ""
        ดึง_เงิน_วิ่งล่าง = ""
        ดึง_เงิน_4โต๊ด = ""
        ดึง_เงิน_5โต๊ด = ""
        ดึง_สองตัวบน = ""
        ดึง_สามตัวบน = ""
        ดึง_สองตัวล่าง = ""
        ดึง_สามตัวล่าง = ""
        ดึง_สองโต๊ด = ""
        ดึง_โต๊ด = ""
        ดึง_วิ่งบน = ""
        ดึง_วิ่งล่าง = ""
        ดึง_4โต๊ด = ""
        ดึง_5โต๊ด = ""
        PanelEx1.Visible = True
        PanelEx1.Text = "ระบบกำลังประมวลผล..."
        BginEditALL()
        ' Lets the processing panel paint before the long run of calls below blocks the UI thread.
        Application.DoEvents()
        ' Run comes first, then the per-type loads, all between BginEditALL and EndEditALL.
        Call Run()
        Call LOAD2UP()
        Call Load2Down()
        Call Load3UP()

        Call Load3Down()

        Call Load2Tod()
        Call Load3Tod()
        Call Load4Tod()
        Call Load5Tod()
        Call LoadRunUp()
        Call LoadRunDown()

        ' SumALL1 runs before the totals are read; SumALL runs only after they have been copied.
        Call SumALL1()

        ' A field is filled only when its total is above zero. For example, a T2Up total of 0 or
        ' -50 leaves ดึง_เงิน_สองตัวบน as "".
        If Cdec2(T2Up.Text, False) > 0 Then ดึง_เงิน_สองตัวบน = Cdec2(T2Up.Text, False)
        If Cdec2(T3Up.Text, False) > 0 Then ดึง_เงิน_สามตัวบน = Cdec2(T3Up.Text, False)

        If Cdec2(T2Down.Text, False) > 0 Then ดึง_เงิน_สองตัวล่าง = Cdec2(T2Down.Text, False)
        If Cdec2(T3Down.Text, False) > 0 Then ดึง_เงิน_สามตัวล่าง = Cdec2(T3Down.Text, False)

        If Cdec2(T2tod.Text, False) > 0 Then ดึง_เงิน_สองโต๊ด = Cdec2(T2tod.Text, False)
        If Cdec2(T3tod.Text, False) > 0 Then ดึง_เงิน_โต๊ด = Cdec2(T3tod.Text, False)

        If Cdec2(TrunUp.Text, False) > 0 Then ดึง_เงิน_วิ่งบน = Cdec2(TrunUp.Text, False)
        If Cdec2(TrunDown.Text, False) > 0 Then ดึง_เงิน_วิ่งล่าง = Cdec2(TrunDown.Text, False)


        If Cdec2(T4tod.Text, False) > 0 Then ดึง_เงิน_4โต๊ด = Cdec2(T4tod.Text, False)
        If Cdec2(T5tod.Text, False) > 0 Then ดึง_เงิน_5โต๊ด = Cdec2(T5tod.Text, False)

        Call SumALL()
        Call EndEditALL()
        ' The ดึง_ fields below are assigned without any check, so each holds whatever Cdec3
        ' returns, even for a zero total.
        PanelEx1.Visible = False

        ดึง_สองตัวบน = Cdec3(T2Up.Text, False)
        ดึง_สามตัวบน = Cdec3(T3Up.Text, False)

        ดึง_สองตัวล่าง = Cdec3(T2Down.Text, False)
        ดึง_สามตัวล่าง = Cdec3(T3Down.Text, False)

        ดึง_สองโต๊ด = Cdec3(T2tod.Text, False)
        ดึง_โต๊ด = Cdec3(T3tod.Text, False)

        ดึง_วิ่งบน = Cdec3(TrunUp.Text, False)
        ดึง_วิ่งล่าง = Cdec3(TrunDown.Text, False)

        ดึง_4โต๊ด = Cdec3(T4tod.Text, False)
        ดึง_5โต๊ด = Cdec3(T5tod.Text, False)

        ' Closing here ends the form right after the shared fields are set.
        Me.Close()


    End Sub

    ''' <summary>
    ''' Does the same work as FrmTOP_Load but leaves the form open, so it can be called again on an
    ''' existing instance.
    ''' </summary>
    Public Sub start()
        LoadSettings()


        If winMode <> "" Then Label1.Text = "โพย " & winMode

        T2Up.Text = 0
        T3Up.Text = 0
        T2Down.Text = 0
        T3Down.Text = 0
        T2tod.Text = 0
        T3tod.Text = 0
        TrunDown.Text = 0
        TrunUp.Text = 0
        T4tod.Text = 0
        T5tod.Text = 0
        ดึง_เงิน_สองตัวบน = ""
        ดึง_เงิน_สามตัวบน = ""
        ดึง_เงิน_สองตัวล่าง = ""
        ดึง_เงิน_สามตัวล่าง = ""
        ดึง_เงิน_สองโต๊ด = ""
        ดึง_เงิน_โต๊ด = ""
        ดึง_เงิน_วิ่งบน = ""
        ดึง_เงิน_วิ่งล่าง = ""
        ดึง_เงิน_4โต๊ด = ""
        ดึง_เงิน_5โต๊ด = ""
        ดึง_สองตัวบน = ""
        ดึง_สามตัวบน = ""
        ดึง_สองตัวล่าง = ""
        ดึง_สามตัวล่าง = ""
        ดึง_สองโต๊ด = ""
        ดึง_โต๊ด = ""
        ดึง_วิ่งบน = ""
        ดึง_วิ่งล่าง = ""
        ดึง_4โต๊ด = ""
        ดึง_5โต๊ด = ""
        PanelEx1.Visible = True
        PanelEx1.Text = "ระบบกำลังประมวลผล..."
        BginEditALL()
        Application.DoEvents()
        Call Run()
        Call LOAD2UP()
        Call Load2Down()
        Call Load3UP()
        Call Load3Down()

        Call Load2Tod()
        Call Load3Tod()
        ' Here the run-up and run-down loads come before the 4-tod and 5-tod loads, which is the
        ' reverse of the order in FrmTOP_Load.
        Call LoadRunUp()
        Call LoadRunDown()
        Call Load4Tod()
        Call Load5Tod()
        Call SumALL1()

        ' Any non-zero total is copied here, so a T2Up total of -50 fills ดึง_เงิน_สองตัวบน, while
        ' FrmTOP_Load would leave it "".
        If Cdec2(T2Up.Text, False) <> 0 Then ดึง_เงิน_สองตัวบน = Cdec2(T2Up.Text, False)
        If Cdec2(T3Up.Text, False) <> 0 Then ดึง_เงิน_สามตัวบน = Cdec2(T3Up.Text, False)

        If Cdec2(T2Down.Text, False) <> 0 Then ดึง_เงิน_สองตัวล่าง = Cdec2(T2Down.Text, False)
        If Cdec2(T3Down.Text, False) <> 0 Then ดึง_เงิน_สามตัวล่าง = Cdec2(T3Down.Text, False)

        If Cdec2(T2tod.Text, False) <> 0 Then ดึง_เงิน_สองโต๊ด = Cdec2(T2tod.Text, False)
        If Cdec2(T3tod.Text, False) <> 0 Then ดึง_เงิน_โต๊ด = Cdec2(T3tod.Text, False)

        If Cdec2(TrunUp.Text, False) <> 0 Then ดึง_เงิน_วิ่งบน = Cdec2(TrunUp.Text, False)
        If Cdec2(TrunDown.Text, False) <> 0 Then ดึง_เงิน_วิ่งล่าง = Cdec2(TrunDown.Text, False)


        If Cdec2(T4tod.Text, False) <> 0 Then ดึง_เงิน_4โต๊ด = Cdec2(T4tod.Text, False)
        If Cdec2(T5tod.Text, False) <> 0 Then ดึง_เงิน_5โต๊ด = Cdec2(T5tod.Text, False)

        Call SumALL()
        Call EndEditALL()
        ' As in the load handler, the ดึง_ fields are then set from every box without a check.
        PanelEx1.Visible = False

        ดึง_สองตัวบน = Cdec3(T2Up.Text, False)
        ดึง_สามตัวบน = Cdec3(T3Up.Text, False)

        ดึง_สองตัวล่าง = Cdec3(T2Down.Text, False)
        ดึง_สามตัวล่าง = Cdec3(T3Down.Text, False)

        ดึง_สองโต๊ด = Cdec3(T2tod.Text, False)
        ดึง_โต๊ด = Cdec3(T3tod.Text, False)

        ดึง_วิ่งบน = Cdec3(TrunUp.Text, False)
        ดึง_วิ่งล่าง = Cdec3(TrunDown.Text, False)

        ดึง_4โต๊ด = Cdec3(T4tod.Text, False)
        ดึง_5โต๊ด = Cdec3(T5tod.Text, False)



    End Sub

  
End Class
