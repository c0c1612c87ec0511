' Builds a pop-up alert listing three-digit numbers derived from the digits in the selected grid
' row, stops the form's timers when it closes, and writes a dated text backup of the locally held
' entries. ShowLoadAlert reads column 1 of DG's current row and builds a list of candidates with
' no duplicates. It stores the list's count and joined text in the form fields art1 and art2, then
' shows an AlertCustom. The closing handler calls CHK_แทรก before it disables four timers.
' Auto_Backup matches each local entry against the sponsor table and writes one line per entry.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The text in column 1 of the current DG row decides the method by its length: 1, 2, 3, or 4
    ''' and more characters. Each branch fills arr_all with three-character strings, and a linear
    ''' scan before each Add keeps out repeats.
    ''' </summary>
    Private Sub ShowLoadAlert()
        Dim arr_all As New ArrayList
        Dim leght As Integer = 0
        Try
            ' If the cell is empty or cannot be read, leght stays 0, so no branch runs and no
            ' alert appears.
            leght = DG.Item(DG.Row, 1).ToString.Length
        Catch ex As Exception

        End Try
        If leght = 1 Then
            Dim num As String = DG.Item(DG.Row, 1)
            ' A single digit matches every three-digit string from "000" to "999" that contains
            ' it. For example, "7" matches "007", "170" and "777". Each i gives a distinct string,
            ' so no duplicate can arise here.
            For i As Integer = 0 To 999
                If Format(i, "000").ToString.IndexOf(num) <> -1 Then
                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = Format(i, "000").ToString Then
                            chk = True
                            Exit For
                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(Format(i, "000").ToString)
                    End If
                End If
            Next i
        ElseIf leght = 2 Then
            Dim num As String = DG.Item(DG.Row, 1)
            ' A doubled digit such as "55" gives "055" to "955", then "505" to "595", then "550"
            ' to "559". The scans skip the second and third "555", which leaves 28 entries.
            If num(0) = num(1) Then
                For i As Integer = 0 To 9

                    arr_all.Add(i & num)
                Next
                For i As Integer = 0 To 9
                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = num(0) & i & num(1) Then
                            chk = True

                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(num(0) & i & num(1))
                    End If
                Next i
                For i As Integer = 0 To 9
                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = (num & i) Then
                            chk = True
                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(num & i)
                    End If
                Next i
            Else

                ' With two different digits, such as "12", the pair is placed as digits 2–3, as
                ' digits 1 and 3 around a middle digit, and as digits 1–2. The same three
                ' placements are then repeated for the reversed pair. Any string that two
                ' placements share, such as "112" from both "i12" and "1i2", is added only once.
                For i As Integer = 0 To 9
                    arr_all.Add(i & num)
                Next
                For i As Integer = 0 To 9
                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = num(0) & i & num(1) Then
                            chk = True

                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(num(0) & i & num(1))
                    End If
                Next i
                For i As Integer = 0 To 9
                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = (num & i) Then
                            chk = True
                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(num & i)
                    End If
                Next i
                ' num is reversed in place, so the three loops below reuse the same patterns for
                ' "21" when the input is "12".
                num = num(1) & num(0)
                For i As Integer = 0 To 9

                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = i & num Then
                            chk = True
                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(i & num)
                    End If
                Next i
                For i As Integer = 0 To 9

                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = num(0) & i & num(1) Then
                            chk = True
                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(num(0) & i & num(1))
                    End If
                Next i
                For i As Integer = 0 To 9

                    Dim chk As Boolean = False
                    For j As Integer = 0 To arr_all.Count - 1
                        If arr_all(j) = num & i Then
                            chk = True
                        End If
                    Next
                    If chk = False Then
                        arr_all.Add(num & i)
                    End If
                Next i
            End If

        ElseIf leght = 3 Then
            Dim num As String = DG.Item(DG.Row, 1)
            ' The six cases are all orderings of the three characters. Repeated digits collapse
            ' under the duplicate check: "112" gives "112", "121" and "211".
            For a As Integer = 1 To 6
                Dim num2 As String = ""
                If a = 1 Then
                    num2 = num
                ElseIf a = 2 Then
                    num2 = num(0) & num(2) & num(1)
                ElseIf a = 3 Then
                    num2 = num(1) & num(0) & num(2)
                ElseIf a = 4 Then
                    num2 = num(1) & num(2) & num(0)
                ElseIf a = 5 Then
                    num2 = num(2) & num(0) & num(1)
                ElseIf a = 6 Then
                    num2 = num(2) & num(1) & num(0)
                End If
                Dim chk As Boolean = False
                For i As Integer = 0 To arr_all.Count - 1
                    If arr_all(i) = num2 Then
                        chk = True
                    End If
                Next
                If chk = False Then
                    arr_all.Add(num2)
                End If
            Next

        ElseIf leght >= 4 Then
            Dim num As String = DG.Item(DG.Row, 1)
            ' k, i and i2 are character positions within num, not digits. The checks below keep
            ' the three positions distinct, so "1234" yields 24 ordered three-digit picks.
            For k As Integer = 0 To num.Length - 1
                Dim num2 As String = ""
                For i As Integer = 0 To num.Length - 1
                    ' num2 holds k as text, so the scan rejects i when it equals k.
                    num2 = k
                    Dim chk As Boolean = False
                    For j As Integer = 0 To num2.Length - 1
                        If num2(j) = i.ToString Then
                            chk = True
                        End If
                    Next
                    If chk = True Then
                    Else
                        For i2 As Integer = 0 To num.Length - 1
                            num2 = k & i


                            Dim chk2 As Boolean = False
                            For j As Integer = 0 To num2.Length - 1
                                If num2(j) = i2.ToString Then
                                    chk2 = True
                                End If
                            Next
                            If chk2 = True Then
                            Else
                                num2 &= i2

                                ' The three chosen position indices are replaced by the characters
                                ' found at those positions in num.
                                num2 = (num(num2(0).ToString)) & (num(num2(1).ToString)) & (num(num2(2).ToString))
                                Dim chk3 As Boolean = False
                                For i3 As Integer = 0 To arr_all.Count - 1
                                    If arr_all(i3) = num2 Then
                                        chk3 = True
                                    End If
                                Next
                                If chk3 = False Then
                                    arr_all.Add(num2)
                                End If
                            End If
                        Next i2
                    End If
                Next
            Next
        End If
        ' The list is turned into its count and a " , "-separated string before the alert is
        ' created. art2 is overwritten at index 0, so no text from an earlier call remains.
        If leght > 0 Then
            art1 = arr_all.Count
            For i As Integer = 0 To arr_all.Count - 1
                If i = 0 Then
                    art2 = arr_all(i)
                Else
                    art2 = art2 & " , " & arr_all(i)
                End If

            Next
            m_AlertOnLoad = New AlertCustom
            ' The alert is placed so that its bottom-right corner meets the bottom-right corner of
            ' the working area of the screen that holds this form.
            Dim ScreenBound As System.Drawing.Rectangle = System.Windows.Forms.Screen.GetWorkingArea(Me)
            m_AlertOnLoad.Location = New System.Drawing.Point(ScreenBound.Right - m_AlertOnLoad.Width, ScreenBound.Bottom - m_AlertOnLoad.Height)
            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 10
            m_AlertOnLoad.AlertAnimation = eAlertAnimation.BottomToTop
            m_AlertOnLoad.AlertAnimationDuration = 0
            m_AlertOnLoad.Show(False)
        End If
    End Sub
    ''' <summary>
    ''' CHK_แทรก runs first, while the timers are still enabled. The timers are then switched off so
    ''' their Tick handlers do not fire while the form shuts down.
    ''' </summary>
    Private Sub FrmLottoSP4_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CHK_แทรก()
        Timer_Backup.Enabled = False
        TimerCkhReg.Enabled = False
        TimerShowSum.Enabled = False
        Timer_CHK_SERVER.Enabled = False
    End Sub

    Public Sub Auto_Backup(ByVal art As Boolean)
        ' Any failure ends the backup, and the error is shown only when art is True.
        Try
            ' Path is used as a prefix with no separator added, so it must already end in a
            ' backslash for the folder to sit under it.
            If System.IO.Directory.Exists(Path & "DBAutoBackup") = False Then
                System.IO.Directory.CreateDirectory(Path & "DBAutoBackup")
            End If
            ' One file is made per calendar day, and the StreamWriter's append flag is False. A
            ' second backup on the same day therefore replaces the earlier file. The content is
            ' UTF-8 plain text, whatever the file extension.
            Dim FileName As String = Path & "DBAutoBackup\" & Format(Date.Now, "yyyy_MM_dd") & ".xls"
            Using sw As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.UTF8)
            sw.AutoFlush = True
            Dim st As String = ""
            ' The sponsor table is fetched once and searched for each entry, so the cost grows
            ' with entries times sponsors.
            Dim dt As DataSet = connect("SELECT * FROM sponsor")
            For r1 As Integer = 0 To data_local.DataInDBsemi.Rows.Count - 1
                ' These placeholder texts, and an empty Date_NewID, are written when no sponsor's
                ' sp_code matches the entry's sp_name.
                Dim sp As String = "ชื่อ..."
                Dim id As String = "รหัส...."
                Dim Date_NewID As String = ""
                For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
                    ' Only the first matching sponsor row is used, because Exit For ends the
                    ' search.
                    If dt.Tables(0).Rows(i).Item("sp_code") = data_local.DataInDBsemi.Rows(r1).Item("sp_name") Then
                        sp = dt.Tables(0).Rows(i).Item("sp_code")
                        id = dt.Tables(0).Rows(i).Item("sp_id")
                        Date_NewID = dt.Tables(0).Rows(i).Item("sp_Date_newid")

                        Exit For
                    End If
                Next
                ' Each line holds the disc number, n1 to n6 joined by " - ", then sp_name and
                ' total1, then the matched sponsor code, id and new-id date.
                sw.WriteLine("เลขที่... " & data_local.DataInDBsemi.Rows(r1).Item("disc_no") & " " & data_local.DataInDBsemi.Rows(r1).Item("n1") & " - " & data_local.DataInDBsemi.Rows(r1).Item("n2") & " - " & data_local.DataInDBsemi.Rows(r1).Item("n3") & " - " & data_local.DataInDBsemi.Rows(r1).Item("n4") & " - " & data_local.DataInDBsemi.Rows(r1).Item("n5") & " - " & data_local.DataInDBsemi.Rows(r1).Item("n6") & "    " & data_local.DataInDBsemi.Rows(r1).Item("sp_name") & " " & data_local.DataInDBsemi.Rows(r1).Item("total1") & "    " & sp & " " & id & " - " & Date_NewID & "")
            Next
            End Using
            ' The confirmation shows the full file path. It comes after End Using, so the file is
            ' already closed when the message appears.
            If art Then
                MessageBox.Show("Auto Backup File Utf8.XLS " & FileName, "แฟ้มข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            If art Then
                MessageBox.Show(ex.Message, "แฟ้มข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If
        End Try
    End Sub


End Class
