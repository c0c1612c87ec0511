' Reads eight flag columns from a single settings row and, for each one equal to "1", halves the
' number shown in the matching text box and tints that box pink. Each halving works on the box's
' current text, so calling this again halves already-halved values.
Imports System.Data.sqlClient
Imports ADODB

Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub loadอั้น()
        ' Only row 0 is read, so an empty result makes every Rows(0) lookup throw.
        Dim dshuay As DataSet = connect("select outis_run,outis_run1,outis_run2,outis_run3,outis_run4,outis_run5,outis_run6,outis_run7 from tb_otheroutis where outis_id=1")
        If dshuay.Tables(0).Rows(0).Item("outis_run") = "1" Then
            ' CDec needs numeric text. For example, 2500 becomes 1250 and is formatted as "1,250",
            ' then the comma is stripped to "1250" so later CDec calls still parse it.
            P2Up.Text = Format(CDec(P2Up.Text) / 2, "#,##0").Replace(",", "")
            P2Up.BackColor = Color.LightPink
        End If
        ' The remaining flags repeat this pattern, with each column mapped to its own text box.
        If dshuay.Tables(0).Rows(0).Item("outis_run1") = "1" Then
            P3Up.Text = Format(CDec(P3Up.Text) / 2, "#,##0").Replace(",", "")
            P3Up.BackColor = Color.LightPink
        End If

        If dshuay.Tables(0).Rows(0).Item("outis_run2") = "1" Then
            P2Down.Text = Format(CDec(P2Down.Text) / 2, "#,##0").Replace(",", "")
            P2Down.BackColor = Color.LightPink
        End If
        If dshuay.Tables(0).Rows(0).Item("outis_run3") = "1" Then
            P3Down.Text = Format(CDec(P3Down.Text) / 2, "#,##0").Replace(",", "")
            P3Down.BackColor = Color.LightPink
        End If
        If dshuay.Tables(0).Rows(0).Item("outis_run4") = "1" Then
            P3tod.Text = Format(CDec(P3tod.Text) / 2, "#,##0").Replace(",", "")
            P3tod.BackColor = Color.LightPink
        End If
        If dshuay.Tables(0).Rows(0).Item("outis_run5") = "1" Then
            P2tod.Text = Format(CDec(P2tod.Text) / 2, "#,##0").Replace(",", "")
            P2tod.BackColor = Color.LightPink
        End If
        If dshuay.Tables(0).Rows(0).Item("outis_run6") = "1" Then
            PrunUp.Text = Format(CDec(PrunUp.Text) / 2, "#,##0").Replace(",", "")
            PrunUp.BackColor = Color.LightPink
        End If
        If dshuay.Tables(0).Rows(0).Item("outis_run7") = "1" Then
            PrunDown.Text = Format(CDec(PrunDown.Text) / 2, "#,##0").Replace(",", "")
            PrunDown.BackColor = Color.LightPink
        End If
    End Sub


    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)

    End Sub

End Class
