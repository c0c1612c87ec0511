' Handles key presses in the Ttod and Tdown text boxes of FrmLottoSP4. Pressing Enter either moves
' focus between the two boxes or calls DO_COMMAND. Which one happens depends on the value of
' โหมดกรอกอย่างง่าย, the length of the trimmed Tnum text, and whether the other box is enabled.
' Digit, period and slash keys are then mapped to fixed strings, stored in the shared n field, and
' StartThreadSound is called, so both handlers must keep the same key-to-string table.
Imports analyze_Lotto2.GlobalModule
Imports analyze_Lotto2.LottoModule
Imports PrintableListView
Imports CrystalDecisions.CrystalReports.Engine
Imports analyze_Lotto2.SharedConnection
Imports C1.Win.C1Ribbon
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports WMPLib

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' In the "กำหนดเอง" mode, a 3-character Tnum entry such as "123" makes Enter move to Tdown
    ''' when it is enabled; any other length runs DO_COMMAND at once.
    ''' </summary>
    Private Sub Ttod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ttod.KeyDown

        If (โหมดกรอกอย่างง่าย = "กำหนดเอง") Then
            If e.KeyData = Keys.Enter Then
                If Trim(Tnum.Text).Length = 3 Then  '{
                    If Tdown.Enabled = True Then  '{
                        Tdown.Focus()
                        Return
                    Else  '}{
                        DO_COMMAND()
                        Return
                    End If  '}
                Else  '}{
                    DO_COMMAND()
                    Return
                End If  '}
            End If
        Else
            ' Outside the "กำหนดเอง" mode, Enter here always runs DO_COMMAND without returning, so
            ' execution falls into the key table below, where Enter matches nothing and str stays
            ' empty.
            If (e.KeyData = Keys.Enter) Then
                DO_COMMAND()
            End If
        End If  '}
        '******************************
        Dim str As String = ""

        ' KeyData includes modifier flags, so these exact comparisons match only unmodified keys;
        ' Shift+1, for example, leaves str empty. Keypad and top-row digits give the same string.
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            str = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            str = "mixkhi"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            str = "mixokhi"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            str = "mixsamsipaed"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            str = "mixhaahok"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            str = "mixhokhaa"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            str = "mixjedsii"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            str = "mixeaetkhao"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            str = "mixkaokaw"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            str = "mixsuun"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            str = "vongp"
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            str = "vongS"
        End If  '}

        ' An empty str means the key is not in the table, so n keeps its value and
        ' StartThreadSound is not called.
        If (str <> "") Then
            '{
            n = str
            StartThreadSound()
        End If  '}
    End Sub

    ''' <summary>
    ''' Same Enter handling as Ttod_KeyDown, with the focus order between the two boxes reversed.
    ''' </summary>
    Private Sub Tdown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tdown.KeyDown


        If (โหมดกรอกอย่างง่าย = "กำหนดเอง") Then
            If e.KeyData = Keys.Enter Then
                ' In the "กำหนดเอง" mode, a 3-character Tnum runs DO_COMMAND from Tdown, while any
                ' other length moves back to Ttod if it is enabled.
                If Trim(Tnum.Text).Length = 3 Then  '{
                    DO_COMMAND()
                    Return
                ElseIf Ttod.Enabled = True Then  '}{
                    Ttod.Focus()
                    Return
                Else
                    DO_COMMAND()
                    Return
                End If  '}
            End If
        ElseIf e.KeyData = Keys.Enter Then '}{
            ' Outside that mode, Enter in Tdown moves to an enabled Ttod, whose Enter then runs
            ' DO_COMMAND, so both boxes are visited in turn.
            If Ttod.Enabled = True Then  '{
                Ttod.Focus()
                Return
            Else  '}{
                DO_COMMAND()
                Return
            End If  '}
        End If  '}

        '******************************
        Dim str As String = ""

        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            str = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            str = "mixkhi"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            str = "mixokhi"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            str = "mixsamsipaed"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            str = "mixhaahok"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            str = "mixhokhaa"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            str = "mixjedsii"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            str = "mixeaetkhao"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            str = "mixkaokaw"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            str = "mixsuun"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            str = "vongp"
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            str = "vongS"
        End If  '}

        ' As in Ttod_KeyDown, only a mapped key updates n and calls StartThreadSound.
        If (str <> "") Then
            '{
            n = str
            StartThreadSound()
        End If  '}
    End Sub
 End Class
