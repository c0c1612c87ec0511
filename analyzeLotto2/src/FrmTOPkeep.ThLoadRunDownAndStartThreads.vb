' Adds up one-digit amounts from the shared local data set into a run-down array on a background
' thread, starts eight background loader threads, and routes form function keys to printing, CSV
' export, sorting and closing. thLoadRunDown reads the table and columns named by the string
' fields declared here. It signals that it has finished through okrundown, so code that reads
' arrrundown should wait for that flag. The F2 export rebuilds the Num list, fills it from the
' eight list views through AddNum, and then writes only the numbers that received an amount.
Imports System.Threading
Imports System.IO

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Holds the table name, the column names, the matching type value and the number prefix that
    ''' the loader and the export use. They must be set before thLoadRunDown or the F2 export runs,
    ''' because both use them to index the data set and the list text.
    ''' </summary>
    Dim Lotto_prefix2, Lotto_remainderTH, _2down, _2up, _timt_nameTH, _toco_tital, _tofi_numx, tb_vale As String



    ''' <summary>
    ''' Adds the total column of every one-digit row whose type column equals Lotto_remainderTH into
    ''' arrrundown, keyed by that digit. For example, two rows "7" with totals 50 and 30 add 80 to
    ''' arrrundown(7). Rows of any other length or type add nothing.
    ''' </summary>
    Sub thLoadRunDown()

        Dim dtvl As DataSet = data_local
        For index = 0 To dtvl.Tables(tb_vale).Rows.Count - 1

            Dim numONE As String = dtvl.Tables(tb_vale).Rows(index).Item(_tofi_numx)
            Dim result As String = ""
            Dim total As Decimal = 0
            Dim totalvon As Decimal = 0

            ' A blank total leaves 0, so the row adds nothing instead of failing the decimal
            ' conversion.
            If dtvl.Tables(tb_vale).Rows(index).Item(_toco_tital).ToString <> "" Then
                total = dtvl.Tables(tb_vale).Rows(index).Item(_toco_tital)
            End If

            If dtvl.Tables(tb_vale).Rows(index).Item(_tofi_numx).ToString.Length = 1 Then  'เช็คความยาว
                If dtvl.Tables(tb_vale).Rows(index).Item(_timt_nameTH).ToString <> Lotto_remainderTH Then Continue For
                ' The digit string is converted implicitly to the array index, and the IsNumeric
                ' check keeps a non-digit character from being used as that index.
                If IsNumeric(numONE) Then
                    arrrundown(numONE) = CDec(arrrundown(numONE)) + total
                End If

            End If


        Next
        ' Set only after every row has been added, so it marks the array as complete for readers
        ' on other threads.
        okrundown = True

    End Sub


    ''' <summary>
    ''' Each StartThreadN runs one loader on its own background thread, so an unfinished loader does
    ''' not keep the process alive after the form closes. The thread is kept in a th field.
    ''' </summary>
    Sub StartThread1()
        th1 = New Thread(AddressOf thLOAD2UP)
        th1.IsBackground = True
        th1.Start()
    End Sub

    Sub StartThread2()
        th2 = New Thread(AddressOf thLoad2Down)
        th2.IsBackground = True
        th2.Start()

    End Sub

    Sub StartThread3()
        th3 = New Thread(AddressOf thLoad3UP)
        th3.IsBackground = True
        th3.Start()
    End Sub
    Sub StartThread4()
        th4 = New Thread(AddressOf thLoad3Down)
        th4.IsBackground = True
        th4.Start()
    End Sub
    Sub StartThread5()
        th5 = New Thread(AddressOf thLoad3Tod)
        th5.IsBackground = True
        th5.Start()
    End Sub
    Sub StartThread6()
        th6 = New Thread(AddressOf thLoad2Tod)
        th6.IsBackground = True
        th6.Start()
    End Sub

    Sub StartThread7()
        th7 = New Thread(AddressOf thLoadRunUp)
        th7.IsBackground = True
        th7.Start()
    End Sub

    Sub StartThread8()
        th8 = New Thread(AddressOf thLoadRunDown)
        th8.IsBackground = True
        th8.Start()
    End Sub

    ''' <summary>
    ''' Handles keys before the focused control sees them. F1 prints, F2 exports CSV, F3 and F4 sort
    ''' all eight lists, and Escape closes the form; any other key goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            ' The flag is set before the dialog opens. After the dialog closes, the first checked
            ' report option picks the output, and พิมพ์แบบ3 is used when none of the listed
            ' options is checked.
            Formถามส่งออก2.IS_Report3 = True
            Formถามส่งออก2.ShowDialog()
            If Formถามส่งออก2.REPORT1.Checked Then
                PrintALL()

            ElseIf Formถามส่งออก2.REPORT2.Checked Then
                พิมพ์ต่อตัว_ALL(Formถามส่งออก2.CheckGroup.Checked)

            ElseIf Formถามส่งออก2.REPORT4.Checked Then
                พิมพ์ส่งไลน์("รายชื่อไม่ถูกรางวัล")

            ElseIf Formถามส่งออก2.REPORT5.Checked Then
                พิมพ์ส่งCloud("รายชื่อไม่ถูกรางวัล", 0)

            ElseIf Formถามส่งออก2.REPORT8.Checked Then
                พิมพ์ส่ง1000("รายชื่อไม่ถูกรางวัล", 0)

            Else
                พิมพ์แบบ3("")
            End If

        ElseIf keyData = Keys.F2 Then
            ' Cancelling leaves through Exit Function, which returns False, so the key counts as
            ' unhandled.
            If SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Function
            ' Num is rebuilt with 1,110 slots in this order: 0-9, 00-99, then 000-999. Each slot
            ' holds the number and three empty amount fields that AddNum fills.
            Num.Clear()
            For index = 0 To 9
                Dim lstb() As String = {index, "", "", ""}
                Num.Add(lstb)
            Next

            For index = 0 To 99
                Dim lstb() As String = {Format(index, "00"), "", "", ""}
                Num.Add(lstb)
            Next

            For index = 0 To 999
                Dim lstb() As String = {Format(index, "000"), "", "", ""}
                Num.Add(lstb)
            Next


            ' Rows without an amount are skipped, and the prefix is stripped from the number text
            ' before AddNum matches it. The two- and three-digit up lists and run-up share the
            ' _2up slot, the down lists share _2down, and both tod lists use _2tod.
            For index = 0 To L2up.Items.Count - 1
                If L2up.Items(index).SubItems(1).Text = "" Or L2up.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(L2up.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), L2up.Items(index).SubItems(1).Text, _2up)
            Next

            For index = 0 To L3up.Items.Count - 1
                If L3up.Items(index).SubItems(1).Text = "" Or L3up.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(L3up.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), L3up.Items(index).SubItems(1).Text, _2up)
            Next
            For index = 0 To L2down.Items.Count - 1
                If L2down.Items(index).SubItems(1).Text = "" Or L2down.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(L2down.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), L2down.Items(index).SubItems(1).Text, _2down)
            Next
            For index = 0 To L3down.Items.Count - 1
                If L3down.Items(index).SubItems(1).Text = "" Or L3down.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(L3down.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), L3down.Items(index).SubItems(1).Text, _2down)
            Next

            For index = 0 To L2tod.Items.Count - 1
                If L2tod.Items(index).SubItems(1).Text = "" Or L2tod.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(L2tod.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), L2tod.Items(index).SubItems(1).Text, _2tod)
            Next
            For index = 0 To L3tod.Items.Count - 1
                If L3tod.Items(index).SubItems(1).Text = "" Or L3tod.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(L3tod.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), L3tod.Items(index).SubItems(1).Text, _2tod)
            Next

            For index = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(index).SubItems(1).Text = "" Or LrunUp.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(LrunUp.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), LrunUp.Items(index).SubItems(1).Text, _2up)
            Next

            For index = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(index).SubItems(1).Text = "" Or LrunDown.Items(index).SubItems(1).Text = "" Then Continue For
                AddNum(LrunDown.Items(index).SubItems(0).Text.Replace(Lotto_prefix2, ""), LrunDown.Items(index).SubItems(1).Text, _2down)
            Next
            Dim sSavedFile As System.IO.StreamWriter
            ' False overwrites any existing file, and UTF8 keeps the Thai header readable.
            sSavedFile = New System.IO.StreamWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.UTF8)
            sSavedFile.AutoFlush = True
            ' The Finally block closes the file even if CDec throws on an amount text that is not
            ' numeric.
            Try

            Dim Ss As String = ""
            sSavedFile.WriteLine("เลข,รายการขาย,บน,ล่าง,โต๊ด,หมายเหตุ")
            Dim numS As String = ""
            Dim _2downS As String = ""
            Dim _2upS As String = ""
            Dim _2todS As String = ""
            Dim ssstotal As Decimal = 0
            Dim ssstotalUP As Decimal = 0
            Dim ssstotalTOD As Decimal = 0
            For index = 0 To Num.Count - 1
                numS = Num(index)(0)
                _2upS = Num(index)(1)
                _2downS = Num(index)(2)
                _2todS = Num(index)(3)
                ' Empty slots count as 0. ssstotal sums field 1, ssstotalUP sums field 2 and
                ' ssstotalTOD sums field 3.
                ssstotal += If(_2upS = "", 0D, CDec(_2upS))
                ssstotalUP += If(_2downS = "", 0D, CDec(_2downS))
                ssstotalTOD += If(_2todS = "", 0D, CDec(_2todS))
                If _2upS = "" Then _2upS = ""
                If _2downS = "" Then _2downS = ""
                If _2todS = "" Then _2todS = ""
                ' Numbers with no amount in any slot are left out, so the file lists only numbers
                ' that were sold. Each written line starts with an empty cell.
                If _2upS = "" And _2downS = "" And _2todS = "" Then
                    Continue For
                Else
                    sSavedFile.WriteLine("," & numS & "," & _2upS & "," & _2downS & "," & _2todS & ",")
                End If
            Next
            ' The last line holds the three sums followed by their grand total; for example, sums
            ' of 100, 40 and 10 give 150.
            sSavedFile.WriteLine("," & ssstotal & "," & ssstotalUP & "," & ssstotalTOD & "," & ssstotal + ssstotalUP + ssstotalTOD)
            Finally
                sSavedFile.Close()
            End Try
            If MessageBox.Show("ตรวจสอบ เลือกเลข" & vbCrLf & vbCrLf & "ข้อความจะถูกส่งไปยังเครื่องพิมพ์ เพื่อพิมพ์ออกมา." & vbCrLf & vbCrLf & "คุณยังไม่ได้พิมพ์จริง!", "  การแจ้งเตือน   ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Answering Yes opens the saved file with the program the system associates with
                ' its type.
                Process.Start(SaveFileDialog1.FileName)
            End If

        ElseIf keyData = Keys.Escape Then
            ' Closing the form ends the form's process-bound work only; the loader threads are
            ' background threads, so they do not hold the process open.
            Me.Close()
        ElseIf keyData = Keys.F3 Then
            SortNum(L2up)
            SortNum(L2down)
            SortNum(L3up)
            SortNum(L3down)

            SortNum(L2tod)
            SortNum(L3tod)

            SortNum(LrunUp)
            SortNum(LrunDown)
        ElseIf keyData = Keys.F4 Then
            Sort(L2up)
            Sort(L2down)
            Sort(L3up)
            Sort(L3down)
            Sort(L2tod)
            Sort(L3tod)
            Sort(LrunUp)
            Sort(LrunDown)

        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
        ' Returning True marks the key as handled, so it is not passed on to the focused control.
        Return True
    End Function

End Class
