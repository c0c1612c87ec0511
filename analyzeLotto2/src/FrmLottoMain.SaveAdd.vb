' Saves a new customer record from the form's text boxes into the MySQL lotto table, writes a
' matching row to lotto_log, and returns the form to its idle state. SvaeADD checks that a name
' was typed, builds one INSERT statement as text and passes it to connect; the log insert goes
' through connect afterwards. Every text box value passes through MySqlHelper.EscapeString and is
' wrapped in single quotes, so it arrives as a string literal whatever the column type.
Imports MySql.Data.MySqlClient
Imports ADODB
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports NetFwTypeLib
Imports JRO
Imports System.Management
Imports System.ServiceProcess

Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Stops before any database work when the name box is empty, so neither the record nor the log
    ''' row is written. A name of only spaces is not equal to "" and passes this check.
    ''' </summary>
    Sub SvaeADD()
        If Tname.Text = "" Then
            ' The two Chr(13) characters put a blank line between the Thai and the English
            ' message.
            MessageBox.Show("กรุณาระบุ ชื่อ สกุล" & Chr(13) & Chr(13) & "Please fill in name.", "ผิดพลาด (Error)", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' ButtonX12 stays visible on this path, whereas a successful save hides it.
            ButtonX12.Visible = True
            Exit Sub
        End If

        ' The column list and the value list are matched only by position: 50 columns, 50 values.
        ' Adding or moving a column means adding or moving its value at the same place, or values
        ' land in the wrong fields or the counts differ and MySQL rejects the insert.
        Dim strSQL As String = "insert into lotto(id,lotto_name,lotto_house,lotto_tambon"
        strSQL += ",lotto_amper"
        strSQL += ",lotto_province"
        strSQL += ",lotto_tel"
        strSQL += ",lotto_bank"
        strSQL += ",lotto_bank_branch"
        strSQL += ",lotto_bank_province"
        strSQL += ",lotto_bank_name"
        strSQL += ",lotto_bank_type"
        strSQL += ",lotto_bank_no"
        strSQL += ",lotto_pay_sp"
        strSQL += ",lotto_pay_debt"
        strSQL += ",lotto_UP_PER"
        strSQL += ",lotto_UP3_PER"
        strSQL += ",lotto_UP2"
        strSQL += ",lotto_UP3"
        strSQL += ",lotto_down2"
        strSQL += ",lotto_down3"
        strSQL += ",lotto_tod"
        strSQL += ",lotto_run_UP"
        strSQL += ",lotto_run_down"
        strSQL += ",lotto_code"
        strSQL += ",branch_id"
        strSQL += ",lotto_tod2"
        strSQL += ",lotto_REMARK"
        strSQL += ",lotto_UP2_PER"
        strSQL += ",lotto_UP3_PER2"
        strSQL += ",lotto_down2_PER"
        strSQL += ",lotto_down3_PER"
        strSQL += ",lotto_tod_PER"
        strSQL += ",lotto_run_UP_PER"
        strSQL += ",lotto_run_down_PER"
        strSQL += ",lotto_tod2_PER"
        strSQL += ",lotto_diff"
        strSQL += ",lotto_diff_PER"
        strSQL += ",lotto_tod4"
        strSQL += ",lotto_tod4_per"
        strSQL += ",lotto_tod5"
        strSQL += ",lotto_tod5_per"
        strSQL += ",lotto_UP2_UN"
        strSQL += ",lotto_UP3_UN2"
        strSQL += ",lotto_down2_UN"
        strSQL += ",lotto_down3_UN"
        strSQL += ",lotto_tod_UN"
        strSQL += ",lotto_tod2_UN"
        strSQL += ",lotto_run_UP_UN"
        strSQL += ",lotto_run_down_UN"
        strSQL += ")"
        ' MySQL accepts VALUE as a synonym of VALUES.
        strSQL += " value"
        strSQL += "("
        ' This value is added without quotes or escaping, so get_id must return text that is
        ' already a valid SQL literal. It lands in the first column, id.
        strSQL &= get_id("lotto", "id")
        ' Escaping before quoting keeps typed quotes and backslashes inside the literal.
        ' Numeric-looking columns receive text such as '12'.
        strSQL += ",'" & MySqlHelper.EscapeString(Tname.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Thouse.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Ttambon.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tamper.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tprovince.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Ttel.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tbank.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tbank_branch.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tbank_province.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tbank_name.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tbank_type.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tbank_no.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tpay_sp.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tpay_debt.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T2UP_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T3UP_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T2UP.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T3UP.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T2DOwn.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T3Down.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Ttod.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(TrunUP.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(TrunDown.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tcode.Text) & "'"
        ' Branch_ID is added unquoted and unescaped, so its text must already be a valid SQL
        ' literal, the same rule as for the id.
        strSQL += "," & Branch_ID
        strSQL += ",'" & MySqlHelper.EscapeString(Ttod2.Text) & "'"
        ' Tlink fills lotto_REMARK here and also user_name in the log row.
        strSQL += ",'" & MySqlHelper.EscapeString(Tlink.Text) & "'"
        ' These two fill lotto_UP2_PER and lotto_UP3_PER2 from the same T2UP_PER and T3UP_PER
        ' boxes used for lotto_UP_PER and lotto_UP3_PER, so both pairs of columns get identical
        ' text.
        strSQL += ",'" & MySqlHelper.EscapeString(T2UP_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T3UP_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T2DOwn_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T3Down_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Ttod_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(TrunUP_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(TrunDown_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Ttod2_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tother.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Tother_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T4tod.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T4tod_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T5tod.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T5tod_PER.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T2UP_UN.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T3UP_UN.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T2DOwn_UN.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(T3Down_UN.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Ttod_UN.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(Ttod2_UN.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(TrunUP_UN.Text) & "'"
        strSQL += ",'" & MySqlHelper.EscapeString(TrunDown_UN.Text) & "'"
        strSQL += ")"

        ' The log insert follows only after connect returns. This routine does not check the
        ' outcome of the insert before logging.
        connect(strSQL)

        ' Uses the INSERT ... SET form. LOG_DETAIL is a fixed prefix followed by the escaped name
        ' and phone, joined by a space.
        connect("insert into lotto_log set LOG_DETAIL='เพิ่ม ชื่อ สกุล:" & MySqlHelper.EscapeString(Tname.Text) & " " & MySqlHelper.EscapeString(Ttel.Text) & "',user_name='" & MySqlHelper.EscapeString(Tlink.Text) & "'")
        ' On success, focus moves to the code box and the form is reset through AllOnly and
        ' CHECKROW. ButtonX12 is hidden and Mode is cleared.
        Tcode.Focus()
        AllOnly(True)
        ButtonX12.Visible = False
        Mode = ""
        CHECKROW(True)
    End Sub
End Class
