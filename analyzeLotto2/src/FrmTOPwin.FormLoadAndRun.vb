' Sets up the FrmTOPwin form by filling the keep and limit boxes from a settings query on load,
' halving selected limits flagged in a second query, and then starting Timer1. Run fills the
' number lists with one row per value and pads the two-digit lists so that every list shares the
' row index used by Lno. Keyboard shortcuts call print or close, and wheel turns over Lno become
' repeated keystrokes. The limit boxes are shared state: LoadSettings writes them, and loadอั้น
' reads and rewrites them, so that order must hold.
Imports System.Data
Imports analyze_Lotto2.LottoModule
Imports System.Environment
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports VB = Microsoft.VisualBasic
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Net.Mail

Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F1 prints and Escape closes the form. Other keys go on to the base handling.
        If keyData = Keys.F1 Then
            PrintALL()
            ' Returning True marks the key as consumed, so controls on the form never receive it.
            Return True
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Takes over wheel scrolling for Lno. Marking the event handled stops the default scroll, and
    ''' moving focus to Lno makes the keystrokes sent below reach that list.
    ''' </summary>
    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel
        Dim h As HandledMouseEventArgs = e
        h.Handled = True
        Lno.Focus()

        ' Each wheel event sends the same resource keystroke ten times. A Delta of zero falls into
        ' the Else branch and is treated like a downward turn.
        If e.Delta > 0 Then

            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
            SendKeys.Send(My.Resources.BackUP2Up3)
        Else

            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
            SendKeys.Send(My.Resources.BackUP2Down3)
        End If


    End Sub


    Private Sub FrmTOPwin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' The order matters: loadอั้น parses and halves the P boxes that LoadSettings has just filled,
    ''' so swapping these calls would halve whatever text the boxes held before.
    ''' </summary>
    Private Sub FrmTOP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadSettings()
        loadอั้น()
        LoadPer()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Halves the limit boxes whose flag in the lotto settings row is set, and tints each changed
    ''' box pink.
    ''' </summary>
    Sub loadอั้น()

        Dim ds As DataSet
        ' Only the first row is read, so an empty result table makes Rows(0) throw.
        ds = connect(My.Resources.SelectSettingLotto)
        ' For example, a P2Up of 1000 becomes 500, is formatted with NumberFormat, and has the
        ' Comma resource text removed. CDec throws if the box text is not numeric.
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_P2Up) = My.Resources.Ages_Yes Then
            P2Up.Text = Format(CDec(P2Up.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            P2Up.BackColor = Color.LightPink
        End If
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_P3Up) = My.Resources.Ages_Yes Then
            P3Up.Text = Format(CDec(P3Up.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            P3Up.BackColor = Color.LightPink
        End If
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_P2Down) = My.Resources.Ages_Yes Then
            P2Down.Text = Format(CDec(P2Down.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            P2Down.BackColor = Color.LightPink
        End If
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_P3Down) = My.Resources.Ages_Yes Then
            P3Down.Text = Format(CDec(P3Down.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            P3Down.BackColor = Color.LightPink
        End If
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_P3tod) = My.Resources.Ages_Yes Then
            P3tod.Text = Format(CDec(P3tod.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            P3tod.BackColor = Color.LightPink
        End If
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_P2tod) = My.Resources.Ages_Yes Then
            P2tod.Text = Format(CDec(P2tod.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            P2tod.BackColor = Color.LightPink
        End If
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_PrunUp) = My.Resources.Ages_Yes Then
            PrunUp.Text = Format(CDec(PrunUp.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            PrunUp.BackColor = Color.LightPink
        End If
        If ds.Tables(0).Rows(0).Item(My.Resources.Sett_PrunDown) = My.Resources.Ages_Yes Then
            PrunDown.Text = Format(CDec(PrunDown.Text) / 2, My.Resources.NumberFormat).Replace(My.Resources.Comma, "")
            PrunDown.BackColor = Color.LightPink
        End If


    End Sub

    Sub LoadPer()


    End Sub

    ''' <summary>
    ''' Builds 1000 rows in each digit list and ten rows in each run list, with each value paired
    ''' with a Zero subitem.
    ''' </summary>
    Sub Run()
        For a As Integer = 0 To 999
            ' Values 0 to 99 fill both the three-digit and two-digit lists. Above that, only the
            ' three-digit lists get real values.
            If a <= 99 Then
                With Lno
                    .Items.Add(a + 1)
                End With
                With L3up
                    .Items.Add(Format(a, "000"))
                    ' Items(a) addresses the row just added, so this relies on each list being
                    ' empty when Run starts. A second call would tag the wrong rows.
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L3down
                    .Items.Add(Format(a, "000"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L3tod
                    .Items.Add(Format(a, "000"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L2up
                    Dim index As Integer = .Items.Count
                    .Items.Add(Format(a, "00"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L2down
                    Dim index As Integer = .Items.Count
                    .Items.Add(Format(a, "00"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L2tod
                    Dim index As Integer = .Items.Count
                    .Items.Add(Format(a, "00"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With

            Else
                With Lno
                    .Items.Add(a + 1)
                End With
                With L3up
                    ' The "00" format still prints every digit for values of 100 or more, so these
                    ' rows read 100 to 999.
                    .Items.Add(Format(a, "00"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L3down
                    .Items.Add(Format(a, "00"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L3tod
                    .Items.Add(Format(a, "00"))
                    .Items(a).SubItems.Add(My.Resources.Zero)
                End With
                With L2up
                    Dim index As Integer = .Items.Count
                    ' Blank rows keep the two-digit lists at 1000 rows, so a row index means the
                    ' same position in every list and in Lno.
                    .Items.Add("")
                    .Items(a).SubItems.Add("")
                End With
                With L2down
                    Dim index As Integer = .Items.Count
                    .Items.Add("")
                    .Items(a).SubItems.Add("")
                End With
                With L2tod
                    Dim index As Integer = .Items.Count
                    .Items.Add("")
                    .Items(a).SubItems.Add("")
                End With
            End If
        Next

        ' The run lists hold single digits 0 to 9, and again rely on starting empty for Items(a)
        ' to match.
        For a As Integer = 0 To 9
            With LrunUp
                Dim index As Integer = .Items.Count
                .Items.Add(Format(a, "0"))
                .Items(a).SubItems.Add(My.Resources.Zero)
            End With
            With LrunDown
                Dim index As Integer = .Items.Count
                .Items.Add(Format(a, "0"))
                .Items(a).SubItems.Add(My.Resources.Zero)
            End With
        Next

    End Sub
    ''' <summary>
    ''' Copies the keep and limit values from the first row of the settings query into their text
    ''' boxes. An empty table makes Rows(0) throw.
    ''' </summary>
    Sub LoadSettings()
        Dim Ds As DataSet
        Ds = connect(My.Resources.SelectSetting)
        ' Item returns an Object that is converted implicitly to text here, so a DBNull value
        ' would throw rather than leave the box blank.
        Keep2Up.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Keep2Up)
        Keep2Down.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Keep2Down)
        Keep3Up.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Keep3Up)
        Keep3Down.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Keep3Down)
        Keep2tod.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Keep2tod)
        Keep3tod.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Keep3tod)
        KeepRunUp.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_KeepRunUp)
        KeepRunDown.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_KeepRunDown)
        ' These P boxes hold the limits that loadอั้น later reads back with CDec and may halve.
        P2Up.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Limit2Up)
        P2Down.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Limit2Down)
        P3Up.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Limit3Up)
        P3Down.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Limit3Down)
        P2tod.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Limit2tod)
        P3tod.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_Limit3tod)
        PrunUp.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_LimitRunUp)
        PrunDown.Text = Ds.Tables(0).Rows(0).Item(My.Resources.Sett_LimitRunDown)

    End Sub

    Sub Sort(ByVal LV As ListViewEx)

    End Sub


End Class
