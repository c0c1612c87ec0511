' Flashes a panel with an orange and red gradient that swaps on each timer tick, hiding it and
' stopping the timer once the count passes 18 or the sound button reads OFF.
Imports Excel = Microsoft.Office.Interop.Excel
Imports ADODB
Imports System
Imports System.Threading



Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub TimerArt_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerArt.Tick
        ' An OFF sound button hides the panel at once and leaves Art_Count unchanged.
        If ButtonSound.Text = "OFF" Then
            Panelart.Visible = False
            TimerArt.Enabled = False
        Else
            Art_Count = Art_Count + 1
            Panelart.Visible = True
            ' Starting from 0, the panel flashes for counts 1 to 18 and hides on the tick that
            ' makes it 19.
            If Art_Count > 18 Then
                Panelart.Visible = False
                TimerArt.Enabled = False
            Else

                ' Even counts put orange on BackColor1 and odd counts swap the two colours, so the
                ' gradient flips each tick.
                If (Art_Count Mod 2) = 0 Then

                    Panelart.Style.BackColor1.Color = Color.Orange
                    Panelart.Style.BackColor2.Color = Color.Red

                Else

                    Panelart.Style.BackColor2.Color = Color.Orange
                    Panelart.Style.BackColor1.Color = Color.Red


                End If
            End If
        End If
    End Sub

    Private Sub Panelart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panelart.Click

    End Sub
End Class
