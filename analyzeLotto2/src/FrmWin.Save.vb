' Writes the values entered on the form as one new row of lotto2, then copies the first group of
' checkbox states into the อั้น_ fields and writes a log line. The routine first reads a sequence
' number from lotto_history through connect, then builds the INSERT by string concatenation from
' the text boxes, the date picker and two parallel checkbox groups. Database_Mode changes only how
' the date value is written; the rest of both statements is identical. The current culture is
' th-TH while the statement is built and is set to en-US at the end.
Partial Public Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub save()

        DateTimePicker1.Focus()
        ' The culture stays th-TH until the last line, so every Date, Boolean and Double below is
        ' turned into text under it.
        My.Application.ChangeCulture("th-TH")
        connect("SET SQL_SAFE_UPDATES=0")
        Dim i As String
        Dim IDcount As Integer = 0
        ' Rows come back highest num first, so row 0 holds the largest matching num.
        Dim ds As DataSet = connect("   SELECT num from lotto_history where date=''  order by num desc      ")
        If ds.Tables(0).Rows.Count = 0 Then
            ' With no matching rows the sequence number starts at 1.
            IDcount = 1
            connect("   SELECT num from lotto_history order by num desc      ")

        Else
            IDcount = CInt(ds.Tables(0).Rows(0)("num"))
        End If
        ' Only the values "1" and "2" take this branch; any other Database_Mode takes the Else
        ' branch, which writes the date in the culture's own format.
        If (Database_Mode = "1" Or Database_Mode = "2") Then
            i = "INSERT INTO lotto2 ( "
            i &= "date_insert,time_insert,user_key,date,หวย3,หวย2,หวย3ล่าง1,หวย3ล่าง2,หวย3หน้า1,"
            i &= "หวย3หน้า2,num,active,_อั้น3บน ,_อั้น2ล่าง ,_อั้น3ล่าง1 ,_อั้น3ล่าง2 ,_อั้น3หน้า1 ,_อั้น3หน้า2 ,_อั้น2บน,"
            i &= "date_strict,_220U,_230U,_220D,_230D,_320T,_220T,_2runU,_3runU,_2runD,_3runD,"
            i &= "_220U C,_230U C,_220D C,_230D C,_320T C,_220T C,_2runU C,_3runU C,_2runD C,_3runD C "
            i &= ") VALUES ("
            ' The value from get_id is inserted unquoted, as the first item of the VALUES list.
            i &= get_id("Lotto_History", "num")
            If Database_Mode = "2" Then
                ' "0#" pads month and day to two digits, so month 3 and day 5 become 03 and 05 in
                ' a year-month-day string.
                i &= ",'" & DateTimePicker1.Value.Year & "-" & DateTimePicker1.Value.Month.ToString("0#") & "-" & DateTimePicker1.Value.Day.ToString("0#") & "'"
            Else
                ' Here nothing is padded and the order is month-day-year, so month 3 and day 5
                ' give 3-5 followed by the year.
                i &= ",'" & DateTimePicker1.Value.Month & "-" & DateTimePicker1.Value.Day & "-" & DateTimePicker1.Value.Year & "'"
            End If
            ' Doubling each quote keeps typed text inside its SQL literal: O'X is sent as 'O''X'.
            i &= ",'" & สามบน.Text.Replace("'", "''") & "'"
            i &= ",'" & สองล่าง.Text.Replace("'", "''") & "'"
            i &= ",'" & สามล่าง1.Text.Replace("'", "''") & "'"
            i &= ",'" & สามล่าง2.Text.Replace("'", "''") & "'"
            i &= ",'" & สามหน้า1.Text.Replace("'", "''") & "'"
            i &= ",'" & สามหน้า2.Text.Replace("'", "''") & "'"
            ' The sequence number is written as a bare number, without quotes.
            i &= "," & IDcount.ToString
            ' Concatenating a Boolean gives True or False, so each checkbox is stored as the
            ' quoted text 'True' or 'False'.
            i &= ",'" & CheckBox1.Checked & "'"
            i &= ",'" & สองบน.Text.Replace("'", "''") & "'"

            ' The time part is dropped before conversion, so the OLE Automation value is a whole
            ' number of days.
            i &= ",'" & DateTimePicker1.Value.Date.ToOADate & "'"

            i &= ",'" & CheckBox2UP_UN.Checked & "'"
            i &= ",'" & CheckBox3UP_UN.Checked & "'"
            i &= ",'" & CheckBox2DOwn_UN.Checked & "'"
            i &= ",'" & CheckBox3Down_UN.Checked & "'"
            i &= ",'" & CheckBoxtod_UN.Checked & "'"
            i &= ",'" & Checktod2_UN.Checked & "'"
            i &= ",'" & CheckrunUP_UN.Checked & "'"
            i &= ",'" & CheckrunDown_UN.Checked & "'"

            ' This second checkbox group is written to the database only; the fields set after the
            ' If copy the first group.
            i &= ",'" & CheckBox2UP_UN2.Checked & "'"
            i &= ",'" & CheckBox3UP_UN2.Checked & "'"
            i &= ",'" & CheckBox2DOwn_UN2.Checked & "'"
            i &= ",'" & CheckBox3Down_UN2.Checked & "'"
            i &= ",'" & CheckBoxtod_UN2.Checked & "'"
            i &= ",'" & Checktod2_UN2.Checked & "'"
            i &= ",'" & CheckrunUP_UN2.Checked & "'"
            i &= ",'" & CheckrunDown_UN2.Checked & "'"
            i &= ")"

            connect(i)

        Else
            Dim ii As String


            ii = "INSERT INTO lotto2 ( "
            ii &= "date_insert,time_insert,user_key,date,หวย3,หวย2,หวย3ล่าง1,หวย3ล่าง2,หวย3หน้า1,"
            ii &= "หวย3หน้า2,num,active,_อั้น3บน ,_อั้น2ล่าง ,_อั้น3ล่าง1 ,_อั้น3ล่าง2 ,_อั้น3หน้า1 ,_อั้น3หน้า2 ,_อั้น2บน,"
            ii &= "date_strict,_220U,_230U,_220D,_230D,_320T,_220T,_2runU,_3runU,_2runD,_3runD,"
            ii &= "_220U C,_230U C,_220D C,_230D C,_320T C,_220T C,_2runU C,_3runU C,_2runD C,_3runD C "
            ii &= ") VALUES ("
            ii &= get_id("Lotto_History", "num")
            ' Converting the Date to a string here uses th-TH, the culture active at this point,
            ' so its calendar and format rules decide the text.
            ii &= ",'" & DateTimePicker1.Value.Date & "'"
            ii &= ",'" & สามบน.Text.Replace("'", "''") & "'"
            ii &= ",'" & สองล่าง.Text.Replace("'", "''") & "'"
            ii &= ",'" & สามล่าง1.Text.Replace("'", "''") & "'"
            ii &= ",'" & สามล่าง2.Text.Replace("'", "''") & "'"
            ii &= ",'" & สามหน้า1.Text.Replace("'", "''") & "'"
            ii &= ",'" & สามหน้า2.Text.Replace("'", "''") & "'"
            ii &= "," & IDcount.ToString
            ii &= ",'" & CheckBox1.Checked & "'"
            ii &= ",'" & สองบน.Text.Replace("'", "''") & "'"

            ii &= ",'" & DateTimePicker1.Value.Date.ToOADate & "'"

            ii &= ",'" & CheckBox2UP_UN.Checked & "'"
            ii &= ",'" & CheckBox3UP_UN.Checked & "'"
            ii &= ",'" & CheckBox2DOwn_UN.Checked & "'"
            ii &= ",'" & CheckBox3Down_UN.Checked & "'"
            ii &= ",'" & CheckBoxtod_UN.Checked & "'"
            ii &= ",'" & Checktod2_UN.Checked & "'"
            ii &= ",'" & CheckrunUP_UN.Checked & "'"
            ii &= ",'" & CheckrunDown_UN.Checked & "'"

            ii &= ",'" & CheckBox2UP_UN2.Checked & "'"
            ii &= ",'" & CheckBox3UP_UN2.Checked & "'"
            ii &= ",'" & CheckBox2DOwn_UN2.Checked & "'"
            ii &= ",'" & CheckBox3Down_UN2.Checked & "'"
            ii &= ",'" & CheckBoxtod_UN2.Checked & "'"
            ii &= ",'" & Checktod2_UN2.Checked & "'"
            ii &= ",'" & CheckrunUP_UN2.Checked & "'"
            ii &= ",'" & CheckrunDown_UN2.Checked & "'"
            ii &= ")"
            connect(ii)

        End If
        อั้น_2UP = CheckBox2UP_UN.Checked
        อั้น_2DOWN = CheckBox2DOwn_UN.Checked
        อั้น_3UP = CheckBox3UP_UN.Checked
        อั้น_3DOWN = CheckBox3Down_UN.Checked
        อั้น_3TOD = CheckBoxtod_UN.Checked
        อั้น_2TOD = Checktod2_UN.Checked
        อั้น_RUNUP = CheckrunUP_UN.Checked
        อั้น_RUNDOWN = CheckrunDown_UN.Checked
        ' The log line is built from the raw text box contents, without the quote doubling used in
        ' the SQL.
        LOG("บันทึก 3 บน " & สามบน.Text & " 2 บน " & สองบน.Text & " 2 ล่าง " & สองล่าง.Text & "," & สามล่าง1.Text & "," & สามล่าง2.Text & " 3 หน้า 1 " & สามหน้า1.Text & "," & สามหน้า2.Text, True)
        ' This line runs only when every step above completes; if any of them throws an exception,
        ' the culture stays th-TH.
        My.Application.ChangeCulture("en-US")
    End Sub


End Class
