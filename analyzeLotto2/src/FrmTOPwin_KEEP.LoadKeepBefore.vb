' Takes back the amounts held in tblKeep from the totals in eight list views. Each row's frmMain
' text picks the list, its fldNumber is used as the item index, and its fldWIN is taken from that
' item's second column. Because it subtracts from whatever each column shows, it must run after
' the lists are filled, and each further call subtracts again.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LoadKEEP_BEFORE()
        Dim dsLD As DataSet
        dsLD = connect("SELECT fldNumber, fldWIN, frmMain FROM tblKeep")

        ' Rows whose frmMain matches none of the eight names are skipped. Several rows for the
        ' same number and list add up, because each one subtracts from the value the last one
        ' wrote.
        For i As Integer = 0 To dsLD.Tables(0).Rows.Count - 1
            If dsLD.Tables(0).Rows(i)("frmMain") = "L2up" Then
                ' Worked example: fldNumber "07" becomes index 7, and a column showing "300" with
                ' fldWIN 50 becomes "250". An index past the list's end throws.
                L2up.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(L2up.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            ElseIf dsLD.Tables(0).Rows(i)("frmMain") = "L3up" Then
                L3up.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(L3up.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            ElseIf dsLD.Tables(0).Rows(i)("frmMain") = "L2down" Then
                L2down.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(L2down.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            ElseIf dsLD.Tables(0).Rows(i)("frmMain") = "L3down" Then
                L3down.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(L3down.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            ElseIf dsLD.Tables(0).Rows(i)("frmMain") = "L2tod" Then
                L2tod.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(L2tod.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            ElseIf dsLD.Tables(0).Rows(i)("frmMain") = "L3tod" Then
                L3tod.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(L3tod.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            ElseIf dsLD.Tables(0).Rows(i)("frmMain") = "LrunUp" Then
                LrunUp.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(LrunUp.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            ElseIf dsLD.Tables(0).Rows(i)("frmMain") = "LrunDown" Then
                LrunDown.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text = CDec(LrunDown.Items(CInt(dsLD.Tables(0).Rows(i)("fldNumber"))).SubItems(1).Text) - CDec(dsLD.Tables(0).Rows(i)("fldWIN"))
            End If

        Next

    End Sub

End Class
