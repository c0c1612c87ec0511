' Tracks which computers are online in a `user_online_1` table, logs filtered messages to the main
' form's list view, and keeps small settings in text files under `Path`. Also holds small numeric
' and string helpers. All database access goes through `connect`, with SQL built by string
' concatenation. Results land in module-level globals such as `onlinecom`, `USE_SOUND_PROCESS` and
' `คัดลอกโต๊ดเป็นกลับ` rather than return values. Each save routine pairs with a load routine that
' reads the same file name back, so the two names must stay identical.
Imports analyze_Lotto2.LottoModule
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

Partial Module LottoModule

    ''' <summary>
    ''' Counts exact, case-sensitive matches. A Nothing `value` throws when the loop enumerates it.
    ''' </summary>
    Public Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
        Dim cnt As Integer = 0
        For Each c As Char In value
            If c = ch Then cnt += 1
        Next c
        Return cnt
    End Function


    Public Sub UserOnline_Disconnect(ByVal COMNAME As String)
        Dim ds As DataSet

        ' Removes only this computer's rows whose timestamp is at or after the start of today.
        ' Single quotes in the name are doubled to keep the literal closed.
        ds = connect("delete from user_online_1 where com_name = '" & Replace(COMNAME, "'", "''") & "' and  `timestamp` >=  (CURDATE()  + INTERVAL 0 " & "day " & ")")
    End Sub
    Public Sub UserOnline_ADD(ByVal COMNAME As String)
        Dim ds As DataSet
        ' Only the ACCESS and OLD modes register presence; any other mode leaves without touching
        ' the table.
        If Database_Mode = "ACCESS" Then
        ElseIf Database_Mode = "OLD" Then


        Else
            Exit Sub
        End If
        ' Deletes today's earlier rows for this computer first, so each computer has at most one
        ' row per day after the insert.
        UserOnline_Disconnect(COMNAME)
        ' The name prefix is removed from `login_Name` before single quotes are doubled.
        ' `CHK_COM_ID` and `ProgramVersion` are inserted without quote escaping.
        ds = connect("insert into user_online_1 (`com_name`,`user_name`,`com_id`,`programversion`) VALUES('" & Replace(COMNAME, "'", "''") & "','" & Replace(login_Name.Replace("เช็คลอตเตอรี่ - ", ""), "'", "''") & "','" & CHK_COM_ID & "','" & ProgramVersion & "')")
    End Sub
    Public Function WEB_LOAD_GET(ByVal url As String) As String
        ' `web_load_1` acts as a busy flag, so only one load runs at a time. A call made while it
        ' is set returns Nothing.
        If web_load_1 = False Then
            web_load_1 = True
            frmMain1.WebAll1.Url = New System.Uri(url)
            ' Pumps UI messages every 100 ms until something else sets `web_load_1` back to False.
            ' The page text is read only after that.
            While web_load_1 = True
                Threading.Thread.Sleep(100)
                Application.DoEvents()
            End While
            WEB_LOAD_GET = frmMain1.WebAll1.DocumentText
        Else

        End If
    End Function
    Public Function เช็คเลขติดลบหน้ากระจาย(ByVal numm As Decimal) As Integer

        Dim num1 As Decimal
        num1 = 0
        ' Negates, then rounds with `CInt`, which rounds halves to even: -2.5 becomes 2 and -3.5
        ' becomes 4.
        num1 = numm * -1
        Return CInt(num1)
    End Function
    Public Function UserOnline_Load() As Integer
        Dim ds As DataSet = Nothing
        ' The ACCESS and OLD queries are identical and also order by `id`. The other mode orders
        ' only by computer and user name.
        If Database_Mode = "ACCESS" Then
            ds = connect("select * from user_online_1  where `timestamp` >=    (CURDATE() + INTERVAL 0 " + "day) order by `com_name`,user_name,id asc")
        ElseIf Database_Mode = "OLD" Then
            ds = connect("select * from user_online_1  where `timestamp` >=    (CURDATE() + INTERVAL 0 " + "day) order by `com_name`,user_name,id asc")
        Else
            ds = connect("select * from user_online_1  where `timestamp` >=    (CURDATE() + INTERVAL 0 " + "day) order by `com_name`,user_name asc")
        End If
        onlinecom = ""
        ' Builds a numbered, newline-separated list such as "1. PC-A" then "2. PC-B". The count
        ' returned equals the number of lines.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If i > 0 Then onlinecom = onlinecom + vbNewLine
            onlinecom &= (i + 1) & ". " & ds.Tables(0).Rows(i).Item("com_name")
        Next
        Return ds.Tables(0).Rows.Count
    End Function

    Public Function SHOW_PERCENT(ByVal FULL_PRICE As Decimal, ByVal DIS_PRICE As Decimal) As Decimal

        SHOW_PERCENT = 0
        ' A zero `FULL_PRICE` throws on Decimal division, and the handler leaves the result at 0.
        ' Example: 200 full and 150 discounted gives (50/200)*100 = 25.
        Try
            SHOW_PERCENT = ((FULL_PRICE - DIS_PRICE) / FULL_PRICE) * 100
        Catch ex As Exception

        End Try
    End Function
    Public Function evaluate(ByVal val1 As Double, ByVal val2 As Double, ByVal opr As String) As Double

        Dim value As Double = 0
        ' An unrecognised operator, including the empty string, falls through and returns 0.
        ' Division by zero gives infinity or NaN, since the operands are Double.
        Select Case opr

            Case "+"
                value = val1 + val2

            Case "-"
                value = val1 - val2

            Case "*"
                value = val1 * val2

            Case "/"
                value = val1 / val2

        End Select
        Return value
    End Function

    ''' <summary>
    ''' Applies operators strictly left to right, with no precedence. "2+3*4" gives (2+3)*4 = 20.
    ''' </summary>
    Public Function evaluate(ByVal expression As String) As String

        Dim valStr As String = ""
        Dim result As Double = 0
        Dim is1stVal As Boolean = True
        Dim opr As String = ""

        For i As Integer = 0 To expression.Length - 1

            Dim ch As String
            ch = expression.Substring(i, 1)

            Select Case ch

                ' Any character not listed here or as an operator, such as a space or a letter, is
                ' silently skipped.
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "."
                    valStr += ch

                Case "+", "-", "*", "/"
                    ' The first operator only stores the number read so far. A leading "-"
                    ' therefore stores 0, so "-5+2" becomes 0-5, then -5+2 = -3.
                    If is1stVal = True Then
                        is1stVal = False

                        result = Val(valStr)
                        valStr = ""
                    Else
                        result = evaluate(result, Val(valStr), opr)
                        valStr = ""
                    End If
                    opr = ch

            End Select

        Next

        ' Applies the last pending operator to the trailing number. With no operator at all, `opr`
        ' is empty and the overload returns 0, so "42" yields "0".
        result = evaluate(result, Val(valStr), opr)
        Return result.ToString


    End Function

    Public Function InsertTab(ByVal tt As String, ByVal text_char_total As Integer) As String

        Dim sp As String
        sp = ""
        ' Strings longer than 5 characters get one tab and shorter ones get two, so short and long
        ' labels line up on the same tab stop.
        If tt.Length > 5 Then
            sp = vbTab
        Else
            sp = vbTab & vbTab
        End If


        Return tt + sp

    End Function
    ''' <summary>
    ''' Returns SQL text for the caller to run, not the time itself. ACCESS reads a table, while the
    ''' other modes ask MySQL's `CURTIME()`.
    ''' </summary>
    Public Function get_sql_servertime() As String
        If Database_Mode = "ACCESS" Then
            Return "SELECT * FROM currdate_time_1 "
        Else
            Return "SELECT CURTIME() as CURTIME"
        End If
    End Function
    Public Function RANDOM_ALL() As String
        Dim rngNumber As Integer

        ' `Next`'s upper bound is exclusive, so values run from 1 to 999998. They are zero-padded
        ' to six digits, so 42 becomes "000042".
        rngNumber = myRand.Next(1, 999999)
        Return rngNumber.ToString("000000")
    End Function
    Public Sub LOG(ByVal st As String, Optional ByVal mustInsert As Boolean = False)

        ' The first three checks reject messages that start with the listed words. The later
        ' checks reject messages containing the listed fragments anywhere.
        If st.ToString.ToUpper.IndexOf("เบิกลาว") = 0 Then Exit Sub
        If st.ToString.ToUpper.IndexOf("เบิกไทย") = 0 Then Exit Sub
        If st.ToString.ToUpper.IndexOf("เบิกอั๋น") = 0 Then Exit Sub
        If st.ToString.ToUpper.IndexOf("VY") <> -1 Then Exit Sub
        If st.ToString.ToUpper.IndexOf("KU") <> -1 Then Exit Sub
        If st.ToString.ToUpper.IndexOf("8H") <> -1 Then Exit Sub
        If st.ToString.ToUpper.IndexOf("MS") <> -1 Then Exit Sub
        If st.ToString.ToUpper.IndexOf("ณ") <> -1 Then Exit Sub

        ' Unless `mustInsert` is True, only messages containing "about", in any case, reach the
        ' log.
        If Not mustInsert Then
            If st.ToLower.IndexOf("about") = -1 Then
                Exit Sub
            End If
        End If
        Dim logText As String
        ' Rewrites the listed word and prefix, then cuts the text to 240 characters.
        logText = st.Replace("หยด", "#").Replace("เช็คลอตเตอรี่ - ", ",")
        If logText.Length > 240 Then
            logText = logText.Substring(0, 240)
        End If


        ' Adds a row stamped with the current time, then fills its sub-items by indexing the newly
        ' added last item.
        frmMain1.ListView1.Items.Add(Format(Date.Now, "dd/MM/yy HH:mm:ss"))

        frmMain1.ListView1.Items(frmMain1.ListView1.Items.Count - 1).SubItems.Add(ชื่อเครื่องหลัก)
        frmMain1.ListView1.Items(frmMain1.ListView1.Items.Count - 1).SubItems.Add(logText)
    End Sub
    Public Sub savesaveSound(ByVal save_ As String)
        Try
            Dim SW As System.IO.StreamWriter
            ' `Path` is joined directly to the file name, so it must end with a separator. The
            ' writer overwrites the file, and any I/O error is ignored.
            SW = New System.IO.StreamWriter(Path & "SaveSound.bin")
            SW.Write(save_)
            SW.Close()


        Catch ex As Exception

        End Try
    End Sub
    Public Sub load_เสียง2020()
        ' With no settings file, the sound flags fall back to fixed defaults, including a 100 ms
        ' delay.
        If System.IO.File.Exists(Path & "soundplay.log") = False Then

            USE_SOUND_PROCESS = False
            USE_SOUND_PROCESS_SYNC = False
            USE_SOUND_THREAD = True
            SoundDelay = 100
            Exit Sub
        End If
        Dim sFile As String
        Dim sr As StreamReader = New StreamReader(Path & "soundplay.log", False)
        sFile = sr.ReadToEnd()
        sr.Close()

        Dim sFile2() As String
        sFile2 = Split(sFile, vbNewLine)
        Dim CNT As Integer
        CNT = 1
        For Each val As String In sFile2
            ' An empty line keeps its slot's previous value but still advances `CNT`, so later
            ' lines keep their positions.
            If val <> "" Then
                If CNT = 1 Then
                    ' A line that can't convert to the target type is ignored, and that setting
                    ' keeps its current value.
                    Try
                        USE_SOUND_PROCESS = val
                    Catch : End Try
                ElseIf CNT = 2 Then

                    Try
                        USE_SOUND_PROCESS_SYNC = val
                    Catch : End Try
                ElseIf CNT = 3 Then
                    Try
                        USE_SOUND_THREAD = val
                    Catch : End Try
                ElseIf CNT = 4 Then
                    Try
                        SoundDelay = val
                    Catch : End Try
                ElseIf CNT = 5 Then
                    Try
                        USE_SOUND_NO = val
                    Catch : End Try
                End If
            End If


            CNT += 1
        Next
    End Sub
    ''' <summary>
    ''' Maps the mode word to a multiplier of 1, 0.5 or 0.25. Any other word gives 0.
    ''' </summary>
    Public Function GET_จำนวนชุดลาว(ByVal moddee As String) As Decimal
        GET_จำนวนชุดลาว = 0
        If moddee = "สอง" Then
            GET_จำนวนชุดลาว = 1
        ElseIf moddee = "สาม" Then
            GET_จำนวนชุดลาว = 0.5
        ElseIf moddee = "สี่" Then
            GET_จำนวนชุดลาว = 0.25

        End If

    End Function
    Public Sub savesaveบนล่าง(ByVal save_ As String)
        Try
            Dim SW As System.IO.StreamWriter
            SW = New System.IO.StreamWriter(Path & "SaveB3_2ล่าง.bin")
            SW.Write(save_)
            SW.Close()


        Catch ex As Exception

        End Try
    End Sub
    Public Sub saveหัดยอดส่งออก(ByVal save_ As String)
        Try
            Dim SW As System.IO.StreamWriter
            SW = New System.IO.StreamWriter(Path & "saveหักยอด.log")
            SW.Write(save_)
            SW.Close()


        Catch ex As Exception

        End Try
    End Sub
    Public Sub loadหัดยอดส่งออก()
        Try

            ' Seeds a missing file with "0" so the read below always finds something.
            If System.IO.File.Exists(Path & "saveหักยอด.log") = False Then
                Dim SW As System.IO.StreamWriter
                SW = New System.IO.StreamWriter(Path & "saveหักยอด.log")
                SW.Write("0")
                SW.Close()
            End If
            Dim sr As StreamReader = New StreamReader(Path & "saveหักยอด.log", System.Text.Encoding.Default)
            Dim Sline As String
            ' Only the first line is used. An empty file makes `ReadLine` return Nothing, which is
            ' then assigned to the global.
            Sline = sr.ReadLine
            sr.Close()
            sr = Nothing
            Dim x As String()

            หักยอดส่งออก_หน้ายอดรวม = Sline


        Catch ex As Exception
        End Try
    End Sub
    Public Sub saveคัดลอก1(ByVal save_ As String)
        Try
            Dim SW As System.IO.StreamWriter
            SW = New System.IO.StreamWriter(Path & "saveคัดลอก1.log")
            SW.Write(save_)
            SW.Close()


        Catch ex As Exception

        End Try
    End Sub
    Public Sub loadคัดลอก1()
        Try

            ' Follows the same create-if-missing, read-first-line pattern as `loadหัดยอดส่งออก`,
            ' but fills `คัดลอกโต๊ดเป็นกลับ`. Errors are swallowed, so the global keeps its old
            ' value on failure.
            If System.IO.File.Exists(Path & "saveคัดลอก1.log") = False Then
                Dim SW As System.IO.StreamWriter
                SW = New System.IO.StreamWriter(Path & "saveคัดลอก1.log")
                SW.Write("0")
                SW.Close()
            End If
            Dim sr As StreamReader = New StreamReader(Path & "saveคัดลอก1.log", System.Text.Encoding.Default)
            Dim Sline As String
            Sline = sr.ReadLine
            sr.Close()
            sr = Nothing
            Dim x As String()

            คัดลอกโต๊ดเป็นกลับ = Sline


        Catch ex As Exception
        End Try
    End Sub

    Public Sub saveคัดลอก2(ByVal save_ As String)
        Try
            Dim SW As System.IO.StreamWriter
            SW = New System.IO.StreamWriter(Path & "saveคัดลอก2.log")
            SW.Write(save_)
            SW.Close()


        Catch ex As Exception

        End Try
    End Sub
    Public Sub loadคัดลอก2()
        Try

            ' Same pattern again, feeding `คัดลอก2กลับเป็นโต๊ด` from the file that `saveคัดลอก2`
            ' writes.
            If System.IO.File.Exists(Path & "saveคัดลอก2.log") = False Then
                Dim SW As System.IO.StreamWriter
                SW = New System.IO.StreamWriter(Path & "saveคัดลอก2.log")
                SW.Write("0")
                SW.Close()
            End If
            Dim sr As StreamReader = New StreamReader(Path & "saveคัดลอก2.log", System.Text.Encoding.Default)
            Dim Sline As String
            Sline = sr.ReadLine
            sr.Close()
            sr = Nothing
            Dim x As String()

            คัดลอก2กลับเป็นโต๊ด = Sline


        Catch ex As Exception
        End Try
    End Sub
End Module
