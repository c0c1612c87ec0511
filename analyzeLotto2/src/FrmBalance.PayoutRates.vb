' Reads payout rates from the first row of the ต_ราคา table and turns them into labelled rate
' lists and form text. setArry fills WIN_ALL from one set of ten columns and also writes those
' values into the PRICE_ text boxes. setArry2 fills WIN_ALL2 from a second set of ten columns.
' Both methods query the database again on each call and clear their list first, so calling either
' one again replaces its entries rather than adding to them.
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports System.Data
Imports System.Data.OleDb
Imports ADODB

Partial Public Class FrmBalance
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Needs at least one row in ต_ราคา and reads only row 0. A missing row, or a value in any of
    ''' the ten columns that CDec cannot convert, throws partway through and leaves WIN_ALL
    ''' incomplete.
    ''' </summary>
    Public Sub setArry()
        WIN_ALL.Clear()
        Dim ds2 As DataSet = connect(" SELECT * FROM ต_ราคา  ")
        ' Each nonzero rate becomes a number formatted with at least two digits plus a Thai label,
        ' so 90 gives "90ตวง" and 5 gives "05ตวง". Zero rates are left out, so the list holds
        ' between zero and ten entries.
        If CDec(ds2.Tables(0).Rows(0)("รว_WIN")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("รว_WIN")), "00") & "ตวง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xx")), "00") & "รูด")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxx")), "00") & "สลิด")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxx")), "00") & "ด่าน")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxx")), "00") & "ตลิ่ง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxx")), "00") & "คต")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxx")), "00") & "กขค")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxx")), "00") & "เลียง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxxxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxxx")), "00") & "ยกเด้ง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxxxxx")) <> 0 Then
            WIN_ALL.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxxxx")), "00") & "ตรง")
        End If
        ' Sort followed by Reverse orders the entries from highest to lowest by their text. For
        ' rates under 100 every prefix has the same width, so "90ตวง" comes before "05รูด" and the
        ' text order matches the numeric order.
        WIN_ALL.Sort()
        WIN_ALL.Reverse()
        ' These text boxes are filled even when a rate is zero. The "00.00" format followed by
        ' removing ".00" turns 90 into "90" and 0 into "00", while a fractional rate such as 4.5
        ' stays "04.50".
        PRICE_4ตรง.Text = Format(CDec(ds2.Tables(0).Rows(0)("รว_WIN")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_4โต๊ด.Text = Format(CDec(ds2.Tables(0).Rows(0)("xx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_3หลัง.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxxx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_3หน้า.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_3โต๊ด.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxxxx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_2หน้า.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxxxxx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_2หลัง.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_3โต๊ดหน้า.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_2หน้ากลับ.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxxx")), "00.00").Replace(".00", "").Replace("00.", "")
        PRICE_2หลังกลับ.Text = Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxxxx")), "00.00").Replace(".00", "").Replace("00.", "")
    End Sub
    ''' <summary>
    ''' Follows the same pattern as setArry but reads the columns from x through xxxxxxxxxx1 and
    ''' fills WIN_ALL2. It updates no text boxes, so the displayed prices come only from setArry.
    ''' </summary>
    Public Sub setArry2()
        WIN_ALL2.Clear()
        Dim ds2 As DataSet = connect(" SELECT * FROM ต_ราคา  ")

        If CDec(ds2.Tables(0).Rows(0)("x")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("x")), "00") & "ตวง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xx1")), "00") & "รูด")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxx1")), "00") & "สลิด")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxx1")), "00") & "ด่าน")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxx1")), "00") & "ตลิ่ง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxx1")), "00") & "คต")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxx1")), "00") & "กขค")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxx1")), "00") & "เลียง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxxxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxxx1")), "00") & "ยกเด้ง")
        End If
        If CDec(ds2.Tables(0).Rows(0)("xxxxxxxxxx1")) <> 0 Then
            WIN_ALL2.Add(Format(CDec(ds2.Tables(0).Rows(0)("xxxxxxxxxx1")), "00") & "ตรง")
        End If
        ' Gives WIN_ALL2 the same high-to-low text order as WIN_ALL. The two lists are built
        ' separately, so their lengths can differ.
        WIN_ALL2.Sort()
        WIN_ALL2.Reverse()
    End Sub

End Class
