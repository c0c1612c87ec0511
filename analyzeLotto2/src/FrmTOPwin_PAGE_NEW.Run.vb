' Builds and resets the number grids of the form: Run fills a set of ListViews with one row per
' number on the first call and, on later calls, rewrites those same rows in place. LoadSettings
' copies stored values from the timb_KeepWin table into the Keep text boxes. Run treats an empty
' L2up as the sign that no list has been filled yet, so all lists are created together and later
' addressed purely by row index. Every row gets one blank subitem when it is created, which is
' what lets the reset branch write SubItems(1) without adding it first.
Imports analyze_Lotto2.LottoModule
Imports SharedObject_ZALVEDOR.SugnedTooply
Imports SharedObject_ZALVEDOR.คำสั่งเลข

Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub Run()
        ' An empty L2up is taken to mean nothing has been filled. The first branch fills every
        ' list in one pass, so a non-empty L2up implies the other lists already hold their full
        ' row counts, and the else branch relies on that when it indexes rows directly.
        If L2up.Items.Count = 0 Then

            ' This adds 10,000 rows, with row i labelled i through String_4Digit. Items(i) is the
            ' item just added because the list started empty.
            For i As Integer = 0 To 9999

                With L4tod 'Fill ListView4 ตัวโต๊ด 4 ตัว
                    .Items.Add(Format(i, SharedObject_ZALVEDOR.คำสั่งเลข.String_4Digit))
                    .Items(i).SubItems.Add("")
                End With
            Next

            ' L5tod follows the same pattern with 100,000 rows: the label comes from ห้าหลัก and
            ' the second column is left blank.
            For i As Integer = 0 To 99999

                With L5tod 'Fill ListView5 ตัวโต๊ด 5 ตัว
                    .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.ห้าหลัก))
                    .Items(i).SubItems.Add("")
                End With
            Next

            ' One pass builds 1,000 rows in each list so that all of them share the same index.
            ' For example, i = 150 gives Lno the value 151, gives L3up, L3down and L3tod
            ' Format(150, สามหลัก), and adds a blank row to each two-digit list.
            For i As Integer = 0 To 999

                ' Only i from 0 to 99 gets a label in L2up, L2down and L2tod. The two branches
                ' differ only in that text.
                If i <= 99 Then 'เอาแค่สองหลักแรก
                    With Lno
                        ' Lno holds the counts 1 to 1000, one above the index. The reset branch
                        ' never rewrites it.
                        .Items.Add(i + 1) 'จำนวนการปัดทั้งหมด
                    End With

                    With L3up 'Fill ListView ตัวบน 3 ตัว
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L3down 'Fill ListView ตัวล่าง 3 ตัว
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L3tod 'Fill ListView ตัวโต๊ด 3 ตัว
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L2up 'Fill ListView3 ตัวบน 2 ตัว
                        Dim index_up As Integer = .Items.Count
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สองหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L2down 'Fill ListView ตัวล่าง 2 ตัว
                        Dim index_down As Integer = .Items.Count
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สองหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L2tod 'Fill ListView ตัวโต๊ด 2 ตัว
                        Dim index_tod As Integer = .Items.Count
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สองหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    Continue For
                Else
                    With Lno
                        .Items.Add(i + 1) 'จำนวนการปัดทั้งหมด
                    End With

                    With L3up 'Fill ListView ตัวบน 3 ตัว
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L3down 'Fill ListView ตัวล่าง 3 ตัว
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L3tod 'Fill ListView ตัวโต๊ด 3 ตัว
                        .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก))
                        .Items(i).SubItems.Add("")
                    End With

                    With L2up 'Fill ListView3 ตัวบน 2 ตัว
                        Dim index_up As Integer = .Items.Count
                        ' Rows 100 to 999 of the two-digit lists are blank placeholders. They keep
                        ' those lists at 1,000 rows, so Items(i) stays valid for every i, both in
                        ' this loop and in the reset loop.
                        .Items.Add("")
                        .Items(i).SubItems.Add("")
                    End With

                    With L2down 'Fill ListView ตัวล่าง 2 ตัว
                        Dim index_down As Integer = .Items.Count
                        .Items.Add("")
                        .Items(i).SubItems.Add("")
                    End With

                    With L2tod 'Fill ListView ตัวโต๊ด 2 ตัว
                        Dim index_tod As Integer = .Items.Count
                        .Items.Add("")
                        .Items(i).SubItems.Add("")
                    End With
                End If

            Next

            ' This adds ten rows, labelled 0 to 9 through หนึ่งหลัก, to LrunUp and LrunDown, each
            ' with a blank second column.
            For i As Integer = 0 To 9
                With LrunUp 'Fill ListView ตัวเลขลอย ตัวบน 4 ตัว 0-9
                    Dim index_up As Integer = .Items.Count
                    .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.หนึ่งหลัก))
                    .Items(i).SubItems.Add("")
                End With
                With LrunDown 'Fill ListView ตัวเลขลอย ตัวล่าง 4 ตัว 0-9
                    Dim index_down As Integer = .Items.Count
                    .Items.Add(Format(i, SharedObject_ZALVEDOR.ข้อความ.หนึ่งหลัก))
                    .Items(i).SubItems.Add("")
                End With
            Next


        Else
            'Fill ListView ตัวบน 3 ตัว
            L3up.ListViewItemSorter = Nothing
            'Fill ListView ตัวล่าง 3 ตัว
            L3down.ListViewItemSorter = Nothing
            'Fill ListView ตัวโต๊ด 3 ตัว
            L3tod.ListViewItemSorter = Nothing
            'Fill ListView3 ตัวบน 2 ตัว
            L2up.ListViewItemSorter = Nothing
            'Fill ListView ตัวล่าง 2 ตัว
            L2down.ListViewItemSorter = Nothing
            'Fill ListView ตัวโต๊ด 2 ตัว
            L2tod.ListViewItemSorter = Nothing
            'Fill ListView ตัวเลขลอย ตัวบน
            LrunUp.ListViewItemSorter = Nothing
            'Fill ListView ตัวเลขลอย ตัวล่าง
            LrunDown.ListViewItemSorter = Nothing

            ' This assignment and the ones above it detach any comparer from the lists. The loops
            ' below rewrite rows by position, so row i is relabelled with i whatever order an
            ' earlier sort left the items in.
            L4tod.ListViewItemSorter = Nothing
            L5tod.ListViewItemSorter = Nothing

            ' The 4-digit and 5-digit lists, 110,000 rows together, are reset only when ดึง_45โต๊ด
            ' is True. Otherwise they keep their current text and colour.
            If ดึง_45โต๊ด = True Then

                For i As Integer = 0 To 9999

                    ' This assumes row i exists, which holds once the first branch has added
                    ' 10,000 rows.
                    L4tod.Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.คำสั่งเลข.String_4Digit)
                    L4tod.Items(i).SubItems(1).Text = ""
                    ' ForeColor goes back to white on every reset row. The first branch never sets
                    ' it, so freshly built rows keep the list's default colour until their first
                    ' reset.
                    L4tod.Items(i).ForeColor = Color.White

                Next

                For i As Integer = 0 To 99999

                    L5tod.Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.ห้าหลัก)
                    L5tod.Items(i).SubItems(1).Text = ""
                    L5tod.Items(i).ForeColor = Color.White

                Next

            End If

            ' This mirrors the 1,000-row fill. The three-digit lists get their label back, the
            ' two-digit lists get a label only for i up to 99 and blank text above that, and every
            ' row has its second column and colour cleared.
            For i As Integer = 0 To 999
                If i <= 99 Then 'เอาแค่สองหลักแรก
                    With L3up 'Fill ListView ตัวบน 3 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L3down 'Fill ListView ตัวล่าง 3 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L3tod 'Fill ListView ตัวโต๊ด 3 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L2up 'Fill ListView3 ตัวบน 2 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สองหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L2down 'Fill ListView ตัวล่าง 2 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สองหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With
                    With L2tod 'Fill ListView ตัวโต๊ด 2 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สองหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With
                    Continue For
                Else
                    With L3up 'Fill ListView ตัวบน 3 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L3down 'Fill ListView ตัวล่าง 3 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L3tod 'Fill ListView ตัวโต๊ด 3 ตัว
                        .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.สามหลัก)
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L2up 'Fill ListView3 ตัวบน 2 ตัว
                        ' Rows past 99 are blanked again, so any text written into them since the
                        ' last reset is erased.
                        .Items(i).SubItems(0).Text = ""
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With

                    With L2down 'Fill ListView ตัวล่าง 2 ตัว
                        .Items(i).SubItems(0).Text = ""
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With
                    With L2tod 'Fill ListView ตัวโต๊ด 2 ตัว
                        .Items(i).SubItems(0).Text = ""
                        .Items(i).SubItems(1).Text = ""
                        .Items(i).ForeColor = Color.White
                    End With
                    Continue For
                End If
            Next


            ' The ten LrunUp and LrunDown rows are reset the same way, with their label restored,
            ' second column cleared and colour set to white.
            For i As Integer = 0 To 9
                With LrunUp 'Fill ListView ตัวเลขลอย ตัวบน 4 ตัว 0-9
                    .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.หนึ่งหลัก)
                    .Items(i).SubItems(1).Text = ""
                    .Items(i).ForeColor = Color.White
                End With
                With LrunDown 'Fill ListView ตัวเลขลอย ตัวล่าง 4 ตัว 0-9
                    .Items(i).SubItems(0).Text = Format(i, SharedObject_ZALVEDOR.ข้อความ.หนึ่งหลัก)
                    .Items(i).SubItems(1).Text = ""
                    .Items(i).ForeColor = Color.White
                End With
            Next

        End If

    End Sub

    Sub LoadSettings()
        ' This reads the whole timb_KeepWin table through connect but uses only its first row.
        ' When the table has no rows, Rows(0) throws, so the table must hold at least one row.
        Dim oDs = connect("select * from timb_KeepWin")

        ' Each column goes to its matching Keep box: up2, down2, up3, down3, tod2, tod3, upRun and
        ' DownRun. Later rows, if any, are ignored.
        Keep2Up.Text = oDs.Tables(0).Rows(0).Item("up2")
        Keep2Down.Text = oDs.Tables(0).Rows(0).Item("down2")
        Keep3Up.Text = oDs.Tables(0).Rows(0).Item("up3")
        Keep3Down.Text = oDs.Tables(0).Rows(0).Item("down3")
        Keep2tod.Text = oDs.Tables(0).Rows(0).Item("tod2")
        Keep3tod.Text = oDs.Tables(0).Rows(0).Item("tod3")
        KeepRunUp.Text = oDs.Tables(0).Rows(0).Item("upRun")
        KeepRunDown.Text = oDs.Tables(0).Rows(0).Item("DownRun")

    End Sub

    Public Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)
    End Sub

End Class
