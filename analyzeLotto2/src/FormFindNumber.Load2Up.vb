' Walks every row of the HILO table in the form's data_local DataSet and turns each row's
' NUM2DIGIT pattern into one or more two-digit numbers, handing each one to AddNumBer. Each call
' also gets the row's rate, POST1, POST2, DESCRIPTION, GROUPNAME and SUBGROUPNAME, the row index
' and a trace string. Only rows whose NUM2DIGIT is exactly two characters and whose COMMENT2
' equals the literal ตรงๆ produce any numbers. Patterns with * or # expand into several numbers
' that share RATE1, and a plain numeric pair yields itself. When RATE2 is filled in on a pair
' without wildcards, the reversed pair is also added with RATE2. PanelEx1 and ProgressBarX1 are
' updated as it runs, and data_local must already contain a HILO table before this is called.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv

Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Single pass over HILO, in row order, so AddNumBer receives numbers in the same order as the
    ''' table rows, each tagged with its row index i.
    ''' </summary>
    Sub LOAD2UP()
        ' The panel caption shows the fixed Thai heading followed by whatever is currently typed
        ' in TextBox1.
        PanelEx1.Text = "เรียงสถิติเลขเด่น " & TextBox1.Text & " ตั้งแต่ปี 2527 ถึงก่อน ต.ค. 2554"
        ' data is only a second reference to the form's data_local; every read below goes straight
        ' to that shared DataSet.
        Dim data As DataSet = data_local
        ProgressBarX1.Value = 0
        ' Maximum is the row count, but Value is set to i, so the bar stops at Count - 1 when the
        ' loop ends.
        ProgressBarX1.Maximum = data.Tables("HILO").Rows.Count

        For i = 0 To data.Tables("HILO").Rows.Count - 1
            ' Every 1000 rows the message queue is pumped so the progress bar repaints; other form
            ' events can run in the middle of the loop at these points.
            If i Mod 1000 = 0 Then
                Application.DoEvents()
            End If
            ProgressBarX1.Value = i
            ' strPrize holds the raw pattern text and is only passed on when it parses as a
            ' number.
            Dim strPrize As String = data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString
            Dim strPrize_2End As String = ""
            ' Both rates default to 0, so a row with an empty or DBNull rate column still produces
            ' numbers, with rate 0.
            Dim rate1IsGreat0 As Decimal = 0.0
            Dim rate2IsGreat0 As Decimal = 0.0
            ' DBNull.ToString returns an empty string, so this test treats a null column the same
            ' as a blank one.
            If data.Tables("HILO").Rows.Item(i).Item("RATE1").ToString <> "" Then
                ' Late-bound conversion from the column's Object value to Decimal; the column
                ' content must be convertible, or this line throws.
                rate1IsGreat0 = data.Tables("HILO").Rows.Item(i).Item("RATE1")
            End If
            If data.Tables("HILO").Rows.Item(i).Item("RATE2").ToString <> "" Then
                rate2IsGreat0 = data.Tables("HILO").Rows.Item(i).Item("RATE2")
            End If
            ' Rows whose NUM2DIGIT is not exactly two characters long are passed over with no call
            ' to AddNumBer.
            If data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Length <> 2 Then
                'ลำดับหลอก

            Else
                ' Rows whose COMMENT2 differs from the literal ตรงๆ are skipped entirely,
                ' including their reversed pair.
                If data.Tables("HILO").Rows.Item(i).Item("COMMENT2").ToString <> "ตรงๆ" Then
                    Continue For
                End If
                ' When COMMENT1 equals the literal ตรงกลับ, only the pair itself is added with
                ' RATE1. No reversed pair is built in this branch, even when RATE2 is set.
                If data.Tables("HILO").Rows.Item(i).Item("COMMENT1").ToString = "ตรงกลับ" Then


                    ' The IsNumeric guard keeps CInt from throwing. For example "07" becomes CInt
                    ' 7, which Format "00" turns back into "07". The last argument is NUM2DIGIT &
                    ' ",RT1,RT2=" followed by RATE1, COMMENT1 and RATE2 joined with no separators,
                    ' e.g. "47,RT1,RT2=2" + COMMENT1 + "3".
                    If IsNumeric(strPrize) Then
                        AddNumBer(Format(CInt(strPrize), "00"), rate1IsGreat0, "ตรงๆ", data.Tables("HILO").Rows(i).Item("POST1").ToString, _
                                  data.Tables("HILO").Rows(i).Item("POST2").ToString, data.Tables("HILO").Rows(i).Item("DESCRIPTION").ToString, _
                                  i, data.Tables("HILO").Rows(i).Item("GROUPNAME").ToString, data.Tables("HILO").Rows(i).Item("SUBGROUPNAME").ToString, _
                                  data.Tables("HILO").Rows(i).Item("NUM2DIGIT") & ",RT1,RT2=" & data.Tables("HILO").Rows(i).Item("RATE1").ToString & data.Tables("HILO").Rows(i).Item("COMMENT1").ToString & data.Tables("HILO").Rows(i).Item("RATE2").ToString)
                    End If
                Else
                    ' The reversed pair is prepared only when RATE2 is non-empty and the pattern
                    ' has no * or #. VB's And evaluates all three tests, but each is a plain
                    ' string check that cannot fail.
                    If data.Tables("HILO").Rows.Item(i).Item("RATE2").ToString <> "" And data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.IndexOf("*") = -1 And data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.IndexOf("#") = -1 Then
                        ' Swaps the two characters, e.g. "47" becomes "74". It is added later with
                        ' RATE2, after the forward pair.
                        strPrize_2End = data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1) & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0)

                    End If


                    If data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString = "_ _" Then
                        Dim arrN1st As ArrayList = New ArrayList()
                        arrN1st.Add("00")
                        arrN1st.Add("01" & "_")
                        arrN1st.Add("02" & "_")
                        arrN1st.Add("03" & "_")
                        arrN1st.Add("04" & "_")
                        arrN1st.Add("05" & "_")
                        arrN1st.Add("06" & "_")
                        arrN1st.Add("07" & "_")
                        arrN1st.Add("08" & "_")
                        arrN1st.Add("09" & "_")
                        For j = 0 To arrN1st.Count - 1
                            AddNumBer(Format(CInt(arrN1st.Item(j)), "00"), rate1IsGreat0, "ตรงๆ", data.Tables("HILO").Rows(i).Item("POST1").ToString, _
                                     data.Tables("HILO").Rows(i).Item("POST2").ToString, data.Tables("HILO").Rows(i).Item("DESCRIPTION").ToString, _
                                     i, data.Tables("HILO").Rows(i).Item("GROUPNAME").ToString, data.Tables("HILO").Rows(i).Item("SUBGROUPNAME").ToString, _
                                     data.Tables("HILO").Rows(i).Item("NUM2DIGIT") & ",RT1,RT2=" & data.Tables("HILO").Rows(i).Item("RATE1").ToString & data.Tables("HILO").Rows(i).Item("COMMENT1").ToString & data.Tables("HILO").Rows(i).Item("RATE2").ToString)
                        Next

                    ElseIf data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.IndexOf("*") = 0 Then
                        ' A leading * keeps the second character fixed and varies the tens digit.
                        ' For example "*5" gives 05, 15, 25 … 95, ten calls, all with RATE1.
                        Dim arrN1st As ArrayList = New ArrayList()
                        arrN1st.Add("0" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("1" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("2" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("3" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("4" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("5" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("6" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("7" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("8" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        arrN1st.Add("9" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(1))
                        For j = 0 To arrN1st.Count - 1
                            AddNumBer(Format(CInt(arrN1st.Item(j)), "00"), rate1IsGreat0, "ตรงๆ", data.Tables("HILO").Rows(i).Item("POST1").ToString, _
                                     data.Tables("HILO").Rows(i).Item("POST2").ToString, data.Tables("HILO").Rows(i).Item("DESCRIPTION").ToString, _
                                     i, data.Tables("HILO").Rows(i).Item("GROUPNAME").ToString, data.Tables("HILO").Rows(i).Item("SUBGROUPNAME").ToString, _
                                      data.Tables("HILO").Rows(i).Item("NUM2DIGIT") & ",RT1,RT2=" & data.Tables("HILO").Rows(i).Item("RATE1").ToString & data.Tables("HILO").Rows(i).Item("COMMENT1").ToString & data.Tables("HILO").Rows(i).Item("RATE2").ToString)
                        Next
                    ElseIf data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.IndexOf("*") = 1 Then
                        ' A trailing * keeps the first character fixed and varies the units digit.
                        ' For example "3*" gives 30, 31 … 39, ten calls with RATE1.
                        Dim arrN1st As ArrayList = New ArrayList()
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "0")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "1")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "2")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "3")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "4")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "5")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "6")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "7")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "8")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "9")

                        For j = 0 To arrN1st.Count - 1
                            AddNumBer(Format(CInt(arrN1st.Item(j)), "00"), rate1IsGreat0, "ตรงๆ", data.Tables("HILO").Rows(i).Item("POST1").ToString, _
                                      data.Tables("HILO").Rows(i).Item("POST2").ToString, data.Tables("HILO").Rows(i).Item("DESCRIPTION").ToString, _
                                      i, data.Tables("HILO").Rows(i).Item("GROUPNAME").ToString, data.Tables("HILO").Rows(i).Item("SUBGROUPNAME").ToString, _
                                      data.Tables("HILO").Rows(i).Item("NUM2DIGIT") & ",RT1,RT2=" & data.Tables("HILO").Rows(i).Item("RATE1").ToString & data.Tables("HILO").Rows(i).Item("COMMENT1").ToString & data.Tables("HILO").Rows(i).Item("RATE2").ToString)
                        Next
                    ElseIf data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.IndexOf("#") <> -1 Then
                        ' With #, the first character is taken as the fixed digit. This first list
                        ' puts it in the tens place, so "3#" gives 30 to 39.
                        Dim arrN1st As ArrayList = New ArrayList()
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "0")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "1")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "2")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "3")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "4")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "5")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "6")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "7")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "8")
                        arrN1st.Add(data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) & "9")

                        ' Next the same digit is placed in the units position after every other
                        ' tens digit. The self-pair is skipped so it is not added twice: "3#" adds
                        ' 03, 13, 23, 43 … 93, nine more, for 19 numbers in total.
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "0") Then
                            arrN1st.Add("0" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "1") Then
                            arrN1st.Add("1" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "2") Then
                            arrN1st.Add("2" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "3") Then
                            arrN1st.Add("3" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "4") Then
                            arrN1st.Add("4" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "5") Then
                            arrN1st.Add("5" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "6") Then
                            arrN1st.Add("6" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "7") Then
                            arrN1st.Add("7" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "8") Then
                            arrN1st.Add("8" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If
                        If Not (data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0) = "9") Then
                            arrN1st.Add("9" & data.Tables("HILO").Rows.Item(i).Item("NUM2DIGIT").ToString.Chars(0))
                        End If


                        ' All expanded numbers, tens-position ones first, go to AddNumBer with
                        ' RATE1 and the same row details and trace string.
                        For j = 0 To arrN1st.Count - 1
                            AddNumBer(Format(CInt(arrN1st.Item(j)), "00"), rate1IsGreat0, "ตรงๆ", data.Tables("HILO").Rows(i).Item("POST1").ToString, _
                                      data.Tables("HILO").Rows(i).Item("POST2").ToString, data.Tables("HILO").Rows(i).Item("DESCRIPTION").ToString, _
                                      i, data.Tables("HILO").Rows(i).Item("GROUPNAME").ToString, data.Tables("HILO").Rows(i).Item("SUBGROUPNAME").ToString, _
                                      data.Tables("HILO").Rows(i).Item("NUM2DIGIT") & ",RT1,RT2=" & data.Tables("HILO").Rows(i).Item("RATE1").ToString & data.Tables("HILO").Rows(i).Item("COMMENT1").ToString & data.Tables("HILO").Rows(i).Item("RATE2").ToString)
                        Next
                    Else
                        ' Fallback for a pair without wildcards. A non-numeric pair such as two
                        ' letters produces no call here.
                        If IsNumeric(strPrize) Then
                            AddNumBer(Format(CInt(strPrize), "00"), rate1IsGreat0, "ตรงๆ", data.Tables("HILO").Rows(i).Item("POST1").ToString, _
                                      data.Tables("HILO").Rows(i).Item("POST2").ToString, data.Tables("HILO").Rows(i).Item("DESCRIPTION").ToString, _
                                      i, data.Tables("HILO").Rows(i).Item("GROUPNAME").ToString, data.Tables("HILO").Rows(i).Item("SUBGROUPNAME").ToString, _
                                      data.Tables("HILO").Rows(i).Item("NUM2DIGIT") & ",RT1,RT2=" & data.Tables("HILO").Rows(i).Item("RATE1").ToString & data.Tables("HILO").Rows(i).Item("COMMENT1").ToString & data.Tables("HILO").Rows(i).Item("RATE2").ToString)
                        End If
                    End If
                    If strPrize_2End <> "" Then
                        If IsNumeric(strPrize_2End) Then
                            ' The reversed call reuses the unreversed NUM2DIGIT in its trace
                            ' string, so both calls for a row carry identical trace text and
                            ' differ only in number and rate.
                            AddNumBer(Format(CInt(strPrize_2End), "00"), rate2IsGreat0, "ตรงๆ", data.Tables("HILO").Rows(i).Item("POST1").ToString, _
                                      data.Tables("HILO").Rows(i).Item("POST2").ToString, data.Tables("HILO").Rows(i).Item("DESCRIPTION").ToString, _
                                      i, data.Tables("HILO").Rows(i).Item("GROUPNAME").ToString, data.Tables("HILO").Rows(i).Item("SUBGROUPNAME").ToString, _
                                      data.Tables("HILO").Rows(i).Item("NUM2DIGIT") & ",RT1,RT2=" & data.Tables("HILO").Rows(i).Item("RATE1").ToString & data.Tables("HILO").Rows(i).Item("COMMENT1").ToString & data.Tables("HILO").Rows(i).Item("RATE2").ToString)
                        End If
                    End If
                End If
            End If
        Next
    End Sub
End Class
