' Holds a form's customer loading, grid setup and cell-edit handling. LOAD_CUS builds a summary
' line from the first BRANCH row and shows it on PanelEx4. It then fills the p1–p11, W1–W11 and
' ค้างเก่า controls from the BRANCH_CHANGE row that matches Branch_ID and F5_ID, and overwrites
' W1–W8 from the matching อั้น_ columns when their flags are set. RunGrid seeds DataGridView1 with
' numbered rows. The CellEndEdit handler clears any non-numeric entry before recording the cell
' position, starting Timer1, calling SUMGRID and setting ISEDIT.
Partial Public Class FrmLottoMainF5_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Sub Load_CUS"
    'เปิดการทำงานของโปรแกรมแสดงลูกค้า
    Sub LOAD_CUS()


        Dim DS As DataSet
        DS = connect("SELECT Open_Date,Customer_Code,Customer_Name,Phone_No,Other_Phone_No,W100,W200,W300,W400,W500,R100,R200,Road " + _
                     "FROM BRANCH")
        Dim BBB As String = ""
        ' Only the first returned row is used; with no rows BBB stays empty and the panel shows
        ' just its label.
        If DS.Tables(0).Rows.Count <> 0 Then

            ' The year is shifted by 543 to the Thai Buddhist era, so an Open_Date in 2020 is
            ' shown as dd/MM/2563.
            BBB = Format(DS.Tables(0).Rows(0).Item("Open_Date"), "dd/MM/") & (CDbl(Format(DS.Tables(0).Rows(0).Item("Open_Date"), "yyyy")) + 543)


            ' A non-empty Road is read as an OLE Automation date serial, meaning days since 30 Dec
            ' 1899, and its date replaces the Open_Date text with the same +543 year.
            If DS.Tables(0).Rows(0).Item("Road").ToString <> "" Then
                BBB = Format(Date.FromOADate(CDbl(DS.Tables(0).Rows(0).Item("Road"))), "dd/MM/") & (CDbl(Format(Date.FromOADate(CDbl(DS.Tables(0).Rows(0).Item("Road"))), "yyyy")) + 543)

            End If
            ' Each field is appended after a space and its label in a fixed order, so the fields
            ' read as one line on the panel.
            BBB = BBB & (" " & " โค๊ด-ชื่อ " & DS.Tables(0).Rows(0).Item("Customer_Code"))
            BBB = BBB & (" " & " เลขสามตัวชุด" & DS.Tables(0).Rows(0).Item("R100"))
            BBB = BBB & (" " & " เลขสองตัวชุด " & DS.Tables(0).Rows(0).Item("R200"))
            BBB = BBB & (" " & " โทร" & DS.Tables(0).Rows(0).Item("Phone_No"))
            BBB = BBB & (" " & " 100 " & DS.Tables(0).Rows(0).Item("W100"))
            BBB = BBB & (" " & " โทร" & DS.Tables(0).Rows(0).Item("Other_Phone_No"))
        End If
        Me.PanelEx4.Text = "ข้อความ " & BBB

        Dim DSS As DataSet
        ' The row is picked by concatenating Branch_ID and F5_ID into the SQL, and only the first
        ' matching row is read.
        DSS = connect("SELECT * FROM BRANCH_CHANGE where Branch_ID=" & Branch_ID & " and Order_Number=" & F5_ID)
        ' Percentage fields pass False to Cdec2 and get a "%" suffix, while the W amounts below
        ' pass True and have no suffix.
        p1.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p1").ToString, False) & "%"
        p2.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p2").ToString, False) & "%"

        p3.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p3").ToString, False) & "%"
        p4.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p4").ToString, False) & "%"

        p5.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p5").ToString, False) & "%"
        p6.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p6").ToString, False) & "%"


        p7.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p7").ToString, False) & "%"
        p8.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p8").ToString, False) & "%"

        p9.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p9").ToString, False) & "%"
        p10.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p10").ToString, False) & "%"

        p11.Text = Cdec2(DSS.Tables(0).Rows(0).Item("p11").ToString, False) & "%"
        W1.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W1").ToString, True)
        W2.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W2").ToString, True)

        W3.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W3").ToString, True)
        W4.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W4").ToString, True)

        W5.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W5").ToString, True)
        W6.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W6").ToString, True)

        W7.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W7").ToString, True)
        W8.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W8").ToString, True)

        W9.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W9").ToString, True)
        W10.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W10").ToString, True)

        W11.Text = Cdec2(DSS.Tables(0).Rows(0).Item("W11").ToString, True)
        Me.ค้างเก่า.Text = Cdec2(DSS.Tables(0).Rows(0).Item("ค้างเก่า").ToString, True)


        ' These checks must run after the W assignments so that a set flag overwrites the plain
        ' value with its อั้น_ column, first run through Cdec0. W9–W11 have no such override.
        If อั้น_2UP = True Then
            W1.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_2UP").ToString), True)
        End If
        If อั้น_3UP = True Then
            W2.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_3UP").ToString), True)
        End If
        If อั้น_2DOWN = True Then

            W3.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_2DOWN").ToString), True)

        End If
        If อั้น_3DOWN = True Then

            W4.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_3DOWN").ToString), True)
        End If

        If อั้น_2TOD = True Then


            W5.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_2TOD").ToString), True)
        End If

        If อั้น_3TOD = True Then

            W6.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_3TOD").ToString), True)

        End If
        If อั้น_RUNUP = True Then


            W7.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_RUNUP").ToString), True)
        End If
        If อั้น_RUNDOWN = True Then

            W8.Text = Cdec2(Cdec0(DSS.Tables(0).Rows(0).Item("อั้น_RUNDOWN").ToString), True)
        End If


    End Sub

#End Region

#Region "Sub Rungrid"

    ''' <summary>
    ''' Adds 20 rows and numbers them 1 to 20 in the first cell. NCHK rises with I, so it addresses
    ''' rows 0–19, which match the added rows only when the grid starts empty.
    ''' </summary>
    Sub RunGrid()
        Dim NCHK As Integer = 0

        For I As Integer = 0 To 19


            DataGridView1.Rows.Add()
            DataGridView1.Rows(NCHK).Cells(0).Value = NCHK + 1

            NCHK += 1
        Next
    End Sub
#End Region
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' CStr turns a Nothing cell into "", so an emptied cell is stored as "" rather than left
        ' null.
        If CStr(Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "" Then
            Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
        End If
        ' Non-numeric text is cleared. An empty string also fails IsNumeric, so every bad or blank
        ' entry ends up as "".
        If Not IsNumeric(Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
            Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
        End If
        ' The edited cell's position is saved before Timer1 starts, and SUMGRID runs only after
        ' the cell has been cleaned, so the totals see numbers or blanks alone.
        rnow = e.RowIndex
        cnow = e.ColumnIndex
        Timer1.Enabled = True
        SUMGRID()
        ISEDIT = True
    End Sub
End Class
