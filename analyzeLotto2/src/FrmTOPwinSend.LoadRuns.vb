' Totals run amounts per number from the "lun" table of data_local into the LrunUp or LrunDown
' list view, then sorts that view. The list rows must already exist, one per number, with a
' numeric second column.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPwinSend
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Skips rows whose number is a single character or whose bun is "ล่าง" (lower), and adds
    ''' run_up to the item whose index equals the number.
    ''' </summary>
    Public Sub LoadRunUp()
        PanelEx1.Text = "Run ตรงบน"
        With data_local
            For i = 0 To .Tables("lun").Rows.Count - 1
                Dim asd As String = .Tables("lun").Rows(i)("number")
                Dim numb2 As String = ""
                Dim amoun1, amount2 As Decimal
                amoun1 = 0
                amount2 = 0
                ' A blank run_up counts as zero, so the row adds nothing.
                If .Tables("lun").Rows(i)("run_up").ToString <> "" Then

                    amoun1 = .Tables("lun").Rows(i)("run_up")
                End If

                If .Tables("lun").Rows(i)("number").ToString.Length = 1 Then
                    Continue For
                End If
                If .Tables("lun").Rows(i)("bun").ToString = "ล่าง" Then
                    Continue For
                End If
                If IsNumeric(asd) Then
                    ' For example, number "07" updates item 7: a shown 150 plus run_up 50 becomes
                    ' 200.
                    LrunUp.Items(CInt(asd)).SubItems(1).Text = CDec(LrunUp.Items(CInt(asd)).SubItems(1).Text) + amoun1
                End If
            Next

            Sort(LrunUp)
        End With
    End Sub

    ''' <summary>
    ''' Mirrors LoadRunUp, but skips rows marked "บน" (upper) and fills LrunDown, still adding the
    ''' run_up column.
    ''' </summary>
    Public Sub LoadRunDown()
        PanelEx1.Text = "Run ตรงล่าง"
        With data_local
            For i = 0 To .Tables("lun").Rows.Count - 1
                Dim asd As String = .Tables("lun").Rows(i)("number")
                Dim numb2 As String = ""
                Dim amoun1, amount2 As Decimal
                amoun1 = 0
                amount2 = 0
                If .Tables("lun").Rows(i)("run_up").ToString <> "" Then

                    amoun1 = .Tables("lun").Rows(i)("run_up")
                End If
                If .Tables("lun").Rows(i)("number").ToString.Length = 1 Then
                    Continue For
                End If
                If .Tables("lun").Rows(i)("bun").ToString = "บน" Then
                    Continue For
                End If

                If IsNumeric(asd) Then
                    LrunDown.Items(CInt(asd)).SubItems(1).Text = CDec(LrunDown.Items(CInt(asd)).SubItems(1).Text) + amoun1
                End If

            Next

            ' Sorting runs once, after every total has been added.
            Sort(LrunDown)
        End With
    End Sub

End Class
