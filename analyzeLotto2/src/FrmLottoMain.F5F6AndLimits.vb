' Runs the main lotto form's toolbar actions: opening the F5 and F6 dialogs for the current
' record, opening the other dialogs, and reloading the limit flags. F5 and F6 both refuse to run
' while Mode is non-empty, call chkADDEDIT, show a modal dialog, then call set_cust_doIT. loadอั้น
' reads one database row into eight checkboxes, copies those states into shared LottoModule
' fields, and colours the matching text boxes. loadอั้น runs after F5 and after FrmWin closes, so
' the limit display reflects changes made in those dialogs.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data
Imports System.Data.OleDb

Imports MySql.Data.MySqlClient
Imports C1.Win.C1FlexGrid


Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub F5()
        ' Any non-empty Mode blocks the action with an error message, so F5 only runs when no add
        ' or edit is in progress.
        If Mode <> "" Then
            MessageBox.Show(DB.CAN_CHANGE, DB.ม_ถกเล_ยน, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        chkADDEDIT()
        ' This check comes after chkADDEDIT, so an empty code after that call stops F5 before any
        ' shared value is set.
        If Tcode.Text = "" Then Exit Sub

        ' If none of the three radio buttons is checked, ดึงข้อมูล keeps whatever value it held
        ' before.
        If RadioButton3.Checked Then
            ดึงข้อมูล = DB.ตังเล_ก
        ElseIf RadioButton1.Checked Then
            ดึงข้อมูล = DB.ตังด_ม
        ElseIf RadioButton2.Checked Then
            ดึงข้อมูล = DB.ตังเล_ก2
        End If
        ' F5_ID and F5_NAME are assigned before either dialog is shown.
        F5_ID = Tcode.Text
        F5_NAME = Tname.Text
        ' The แบบเก่า option picks the older dialog; otherwise the newer one opens and also
        ' receives LabelX22's text. Either way, ShowRow(CurrentRows) redraws the current row
        ' afterwards.
        If Formถามปะหน้า.แบบเก่า.Checked = True Then
            Dim f2 As New FrmLottoMainF5
            f2.ShowDialog()
            f2.Dispose()
            ShowRow(CurrentRows)
        Else

            Dim f2 As New FrmLottoMainF5_NEW
            f2.other_Name = LabelX22.Text
            f2.ShowDialog()
            f2.Dispose()
            ShowRow(CurrentRows)

        End If
        ' This refresh runs whichever dialog was shown, then the limit flags are reloaded.
        set_cust_doIT()
        loadอั้น()
    End Sub
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        F6()
    End Sub
    Sub F6()
        If Mode <> "" Then
            MessageBox.Show(DB.CAN_CHANGE, DB.ม_ถกเล_ยน, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        chkADDEDIT()

        ' Unlike F5, F6 does not check Tcode and does not reload the limit flags.
        Dim f2 As New FrmLottoMainF6
        f2.ShowDialog()
        f2.Dispose()
        set_cust_doIT()

    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Dim f As New FrmWin
        f.ShowDialog()
        f.Dispose()
        ' Limit flags are reloaded after FrmWin closes.
        loadอั้น()
    End Sub

    Sub loadอั้น()

        ' Only the first row of the first table is read. With zero rows, the checkboxes and
        ' LottoModule flags keep their previous values.
        Dim ds As DataSet = connect(DB.Select_อ_น_ID)
        If ds.Tables(0).Rows.Count <> 0 Then

            ' All eight boxes are cleared first, so any column that does not match leaves its box
            ' unchecked.
            CheckBox2UP_UN.Checked = False
            CheckBox3UP_UN.Checked = False
            CheckBox2DOwn_UN.Checked = False
            CheckBox3Down_UN.Checked = False
            CheckBoxtod_UN.Checked = False
            Checktod2_UN.Checked = False

            CheckrunUP_UN.Checked = False
            CheckrunDown_UN.Checked = False

            ' The stored value is upper-cased before comparing, so lower-case entries also match
            ' DB.อ_น, but the comparison is otherwise exact.
            If ds.Tables(0).Rows(0)(DB.อ_น2ต_ว_บน).ToString.ToUpper = DB.อ_น Then CheckBox2UP_UN.Checked = True
            If ds.Tables(0).Rows(0)(DB.อ_น3ต_ว_บน).ToString.ToUpper = DB.อ_น Then CheckBox3UP_UN.Checked = True
            If ds.Tables(0).Rows(0)(DB.อ_น2ต_ว_ล_ง).ToString.ToUpper = DB.อ_น Then CheckBox2DOwn_UN.Checked = True
            If ds.Tables(0).Rows(0)(DB.อ_น3ต_ว_ล_ง).ToString.ToUpper = DB.อ_น Then CheckBox3Down_UN.Checked = True
            If ds.Tables(0).Rows(0)(DB.อ_น3โต_ด).ToString.ToUpper = DB.อ_น Then CheckBoxtod_UN.Checked = True
            If ds.Tables(0).Rows(0)(DB.อ_น2โต_ด).ToString.ToUpper = DB.อ_น Then Checktod2_UN.Checked = True

            If ds.Tables(0).Rows(0)(DB.อ_นว_งบน).ToString.ToUpper = DB.อ_น Then CheckrunUP_UN.Checked = True
            If ds.Tables(0).Rows(0)(DB.อ_นว_งล_ง).ToString.ToUpper = DB.อ_น Then CheckrunDown_UN.Checked = True

            ' These shared fields mirror the checkbox states and are updated only when a row was
            ' found.
            LottoModule.อั้น_2UP = CheckBox2UP_UN.Checked
            LottoModule.อั้น_2DOWN = CheckBox2DOwn_UN.Checked
            LottoModule.อั้น_3UP = CheckBox3UP_UN.Checked
            LottoModule.อั้น_3DOWN = CheckBox3Down_UN.Checked
            LottoModule.อั้น_3TOD = CheckBoxtod_UN.Checked
            LottoModule.อั้น_2TOD = Checktod2_UN.Checked
            LottoModule.อั้น_RUNUP = CheckrunUP_UN.Checked
            LottoModule.อั้น_RUNDOWN = CheckrunDown_UN.Checked
        End If


        ' Colouring runs even when no row was found, reflecting whatever the checkboxes already
        ' hold: red on white text when flagged, Gainsboro on black otherwise.
        If CheckBox2UP_UN.Checked = True Then
            T2UP_UN.BackColor = Color.Red
            T2UP_UN.ForeColor = Color.White
        Else
            T2UP_UN.BackColor = Color.Gainsboro
            T2UP_UN.ForeColor = Color.Black
        End If

        If CheckBox3UP_UN.Checked = True Then
            T3UP_UN.BackColor = Color.Red
            T3UP_UN.ForeColor = Color.White
        Else
            T3UP_UN.BackColor = Color.Gainsboro
            T3UP_UN.ForeColor = Color.Black
        End If
        If CheckBox2DOwn_UN.Checked = True Then
            T2DOwn_UN.BackColor = Color.Red
            T2DOwn_UN.ForeColor = Color.White
        Else
            T2DOwn_UN.BackColor = Color.Gainsboro
            T2DOwn_UN.ForeColor = Color.Black
        End If
        If CheckBox3Down_UN.Checked = True Then
            T3Down_UN.BackColor = Color.Red
            T3Down_UN.ForeColor = Color.White
        Else
            T3Down_UN.BackColor = Color.Gainsboro
            T3Down_UN.ForeColor = Color.Black
        End If
        If CheckBoxtod_UN.Checked = True Then
            Ttod_UN.BackColor = Color.Red
            Ttod_UN.ForeColor = Color.White
        Else
            Ttod_UN.BackColor = Color.Gainsboro
            Ttod_UN.ForeColor = Color.Black
        End If
        If CheckrunUP_UN.Checked = True Then
            TrunUP_UN.BackColor = Color.Red
            TrunUP_UN.ForeColor = Color.White
        Else
            TrunUP_UN.BackColor = Color.Gainsboro
            TrunUP_UN.ForeColor = Color.Black
        End If
        If CheckrunDown_UN.Checked = True Then
            TrunDown_UN.BackColor = Color.Red
            TrunDown_UN.ForeColor = Color.White
        Else
            TrunDown_UN.BackColor = Color.Gainsboro
            TrunDown_UN.ForeColor = Color.Black
        End If
        If Checktod2_UN.Checked = True Then
            Ttod2_UN.BackColor = Color.Red
            Ttod2_UN.ForeColor = Color.White
        Else
            Ttod2_UN.BackColor = Color.Gainsboro
            Ttod2_UN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        Dim f As New FrmAccount
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        ' ButtonX9 only shows a message and does nothing else.
        MessageBox.Show(DB.COMINGSOON)
    End Sub

End Class
