' Code for a form that fills a set of list views with lottery number codes and shows the keep
' values loaded from the database. On load, LoadSettings copies the first row of the Control table
' into the keep text boxes, and then Timer1 is started. Run adds 1000 rows to each three-digit and
' two-digit list so that row i lines up across all of them, and adds 10 rows to each run list.
' Turning the mouse wheel over Lno moves its selection by sending arrow keys. F1 prints and Escape
' closes the form.
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Format patterns that pad with leading zeros: Format(7, SKCODE) gives "007", Format(7,
    ''' SKCODE2) gives "07", and SKCODE3 keeps a single digit.
    ''' </summary>
    Private ReadOnly SKCODE As String = "000"
    Private ReadOnly SKCODE2 As String = "00"
    Private ReadOnly SKCODE3 As String = "0"
    ''' <summary>
    ''' SendKeys codes for one arrow press; the wheel handler sends ten of them per wheel event.
    ''' </summary>
    Private ReadOnly SKICD As String = "{DOWN}"
    Private ReadOnly SKS As String = "{UP}"

    ''' <summary>
    ''' F1 and Escape are reported as handled; every other key goes on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = System.Windows.Forms.Keys.F1 Then
            PrintALL()
            Return True
        ElseIf keyData = System.Windows.Forms.Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        ' The wheel event arrives as HandledMouseEventArgs; setting Handled stops the list's own
        ' scrolling, so only the sent keys move it.
        Dim hme As System.Windows.Forms.HandledMouseEventArgs = e
        hme.Handled = True
        ' Focus is set first because SendKeys delivers keys to the focused control.
        Lno.Focus()
        ' A positive Delta sends ten up presses; a zero or negative Delta sends ten down presses.
        If e.Delta > 0 Then
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
            SendKeys.Send(SKS)
        Else
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
            SendKeys.Send(SKICD)
        End If
    End Sub

    Private Sub FrmTOPwin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub FrmTOP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadSettings()
        ' The timer is started only after the keep boxes have been filled.
        Timer1.Enabled = True
    End Sub
    Sub Run()

        ' Row i must mean the same row in every list, and .Items(i) assumes that the item just
        ' added sits at index i, so the lists must be empty when Run starts.
        For i As Integer = 0 To 999

            ' The two-digit lists have only the codes 00 to 99, so only rows 0 to 99 get a code.
            If i <= 99 Then
                Lno.Items.Add(i + 1)
                With L3up
                    .Items.Add(Format(i, SKCODE))
                    ' Each row gets an empty second column cell.
                    .Items(i).SubItems.Add("")
                End With

                With L3down
                    .Items.Add(Format(i, SKCODE))
                    .Items(i).SubItems.Add("")
                End With

                With L3tod
                    .Items.Add(Format(i, SKCODE))
                    .Items(i).SubItems.Add("")
                End With

                With L2up
                    Dim r As Integer = .Items.Count
                    .Items.Add(Format(i, SKCODE2))
                    .Items(i).SubItems.Add("")
                End With
                With L2down
                    Dim r As Integer = .Items.Count
                    .Items.Add(Format(i, SKCODE2))
                    .Items(i).SubItems.Add("")
                End With

                With L2tod
                    Dim r As Integer = .Items.Count
                    .Items.Add(Format(i, SKCODE2))
                    .Items(i).SubItems.Add("")
                End With
            Else
                ' For example, at i = 100, L3up shows "100" while the two-digit lists get blank
                ' rows, which keeps every list at 1000 rows.
                Lno.Items.Add(i + 1)

                With L3up
                    .Items.Add(Format(i, SKCODE))
                    .Items(i).SubItems.Add("")
                End With

                With L3down
                    .Items.Add(Format(i, SKCODE))
                    .Items(i).SubItems.Add("")
                End With

                With L3tod
                    .Items.Add(Format(i, SKCODE))
                    .Items(i).SubItems.Add("")
                End With

                With L2up
                    Dim r As Integer = .Items.Count
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With
                With L2down
                    Dim r As Integer = .Items.Count
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With

                With L2tod
                    Dim r As Integer = .Items.Count
                    .Items.Add("")
                    .Items(i).SubItems.Add("")
                End With
            End If
        Next


        ' Each run list holds one row per digit, from 0 to 9.
        For i As Integer = 0 To 9

            With LrunUp
                Dim r As Integer = .Items.Count
                .Items.Add(Format(i, SKCODE3))
                .Items(i).SubItems.Add("")

            End With

            With LrunDown
                Dim r As Integer = .Items.Count
                .Items.Add(Format(i, SKCODE3))
                .Items(i).SubItems.Add("")

            End With

        Next
    End Sub

    Sub LoadSettings()
        ' Only the first row of the Control table is read, so an empty table fails at Rows(0).
        Dim Ds As DataSet = connect("select* from Control")

        Keep2Up.Text = Ds.Tables(0).Rows(0)("keep2up")
        Keep2Down.Text = Ds.Tables(0).Rows(0)("keep2down")

        Keep3Up.Text = Ds.Tables(0).Rows(0)("keep3up")
        Keep3Down.Text = Ds.Tables(0).Rows(0)("keep3down")

        Keep2tod.Text = Ds.Tables(0).Rows(0)("keep2tod")
        Keep3tod.Text = Ds.Tables(0).Rows(0)("keep3tod")

        KeepRunUp.Text = Ds.Tables(0).Rows(0)("KeepRunUp")

        KeepRunDown.Text = Ds.Tables(0).Rows(0)("KeepRunDown")

    End Sub
    Sub Sort(ByVal LV As DevComponents.DotNetBar.Controls.ListViewEx)

    End Sub

End Class
