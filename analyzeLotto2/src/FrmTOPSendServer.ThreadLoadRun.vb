' Sums stakes per single-digit value from the first table of data_local into two tallies, one per
' routine, each routine then setting its own flag. The routines differ only in which gameID they
' skip: "111111" for arrrunUp, "222222" for arrrundown.
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports PrintableListView
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Security.Cryptography
Imports ADODB
Imports NetFwTypeLib
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "thload runUp"
    Sub thLoadRunUp()
        With data_local
            For nt As Integer = 0 To .Tables(0).Rows.Count - 1
                Dim vals$ = .Tables(0).Rows(nt)("val")
                Dim tdate_ = ""
                Dim stake As Decimal = 0
                Dim price As Decimal = 0
                ' A blank stake stays 0, so that row adds nothing.
                If .Tables(0).Rows(nt)("stake").ToString <> "" Then stake = .Tables(0).Rows(nt)("stake")
                ' Only one-character values get past this check, so a numeric vals indexes 0 to 9.
                If .Tables(0).Rows(nt)("val").ToString.Length <> 1 Then Continue For
                If .Tables(0).Rows(nt)("gameID").ToString = "111111" Then Continue For

                If IsNumeric(vals) Then
                    ' Adds to the running total, for example val "7" with stake 20 raises
                    ' arrrunUp(7) by 20.
                    arrrunUp(vals) = CDec(arrrunUp(vals)) + stake
                End If
            Next
        End With
        ' Set only after every row has been summed.
        okrunUp = True
    End Sub
#End Region

#Region "thload runDown"
    Sub thLoadRunDown()
        With data_local
            For nt As Integer = 0 To .Tables(0).Rows.Count - 1
                Dim vals$ = .Tables(0).Rows(nt)("val")
                Dim tdate_ = ""
                Dim stake As Decimal = 0
                Dim price As Decimal = 0
                If .Tables(0).Rows(nt)("stake").ToString <> "" Then stake = .Tables(0).Rows(nt)("stake")
                If .Tables(0).Rows(nt)("val").ToString.Length <> 1 Then Continue For
                ' This routine skips "222222" rather than "111111".
                If .Tables(0).Rows(nt)("gameID").ToString = "222222" Then Continue For
                If IsNumeric(vals) Then
                    arrrundown(vals) = CDec(arrrundown(vals)) + stake
                End If
            Next
        End With
        okrundown = True
    End Sub
#End Region

End Class
