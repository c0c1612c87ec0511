' Adds up payment amounts from the shared data_local table into two ListViews, then sorts each
' one. Each method keeps only rows of one PAY_TYPE and adds each row's pay to the ListView item
' whose index is the row's pay_per number. The two methods differ only in the PAY_TYPE they keep
' and the ListView they fill. Items must already exist at each index a number can reach, each with
' a numeric second column, because totals are added onto the existing text.
Imports Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports CrystalDecisions.[Shared]
Imports CrystalDecisions.CrystalReports.Engine
Imports ADODB
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LoadRunUp()
        PanelEx1.Text = "เรียง 25 แถว [ขึ้น]"
        Dim ds As DataSet = data_local
        Dim row As Integer = 0
        Dim lastIndex As Integer = ds.Tables("vb_Table").Rows.Count - 1
        For row = 0 To lastIndex
            ' The pay_per text becomes the ListView item index further down.
            Dim num As String = ds.Tables("vb_Table").Rows(row)("pay_per")
            Dim pay As String = ""
            Dim price As Decimal = 0
            Dim subPrice As Decimal = 0

            'get price  
            If ds.Tables("vb_Table").Rows(row)("pay").ToString() <> "" Then
                ' A blank pay leaves price at 0, so the row adds nothing.
                price = ds.Tables("vb_Table").Rows(row)("pay")
            End If
            ' One-character numbers are skipped, so only numbers of two or more characters are
            ' counted.
            If ds.Tables("vb_Table").Rows(row)("pay_per").ToString().Length = 1 Then
                GoTo NextRow
            End If
            If ds.Tables("vb_Table").Rows(row)("PAY_TYPE").ToString() <> "เลขเบิ้ล" Then
                GoTo NextRow
            End If
            If IsNumeric(num) Then
                ' For example, pay_per "07" with pay 20 gives CInt("07") = 7, so 20 is added to
                ' item 7's running total.
                LrunUp.Items(CInt(num)).SubItems(1).Text = CDec(LrunUp.Items(CInt(num)).SubItems(1).Text) + price
            End If
NextRow:
        Next
        'Sort ListView------------------------------
        Sort(LrunUp)
    End Sub
    Public Sub LoadRunDown()
        PanelEx1.Text = "เรียง 25 แถว [ลง]"
        Dim ds As DataSet = data_local
        Dim row As Integer = 0
        Dim lastIndex As Integer = ds.Tables("vb_Table").Rows.Count - 1
        For row = 0 To lastIndex
            Dim num As String = ds.Tables("vb_Table").Rows(row)("pay_per")
            Dim pay As String = ""
            Dim price As Decimal = 0
            Dim subPrice As Decimal = 0
            'get price  
            If ds.Tables("vb_Table").Rows(row)("pay").ToString() <> "" Then
                price = ds.Tables("vb_Table").Rows(row)("pay")
            End If
            If ds.Tables("vb_Table").Rows(row)("pay_per").ToString().Length = 1 Then
                GoTo NextRow
            End If
            ' This is the only filter that differs from LoadRunUp; it keeps a different PAY_TYPE
            ' value.
            If ds.Tables("vb_Table").Rows(row)("PAY_TYPE").ToString() <> "เลขเด่น" Then
                GoTo NextRow
            End If
            If IsNumeric(num) Then
                ' Same accumulation as in LoadRunUp, but it is applied to LrunDown.
                LrunDown.Items(CInt(num)).SubItems(1).Text = CDec(LrunDown.Items(CInt(num)).SubItems(1).Text) + price
            End If
NextRow:
        Next
        'Sort ListView------------------------------
        Sort(LrunDown)
    End Sub
End Class
