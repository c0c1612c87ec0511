' Two KeyDown handlers for the Tdown and Ttod boxes: Enter either moves focus between them or
' calls DO_COMMAND, and digit, period and slash keys set the form field n to a fixed label. How
' Enter is routed depends on whether LottoModule.โหมดกรอกอย่างง่าย is "บน" and on how long the
' trimmed Tnum text is. Both handlers share one key-to-label table. When n changes,
' StartThreadSound runs only if ButtonSound shows "เปิดเสียง".
Imports System.Collections.Specialized.BitVector32

Imports Microsoft.Win32
Imports Microsoft.VisualBasic.CallType
Imports Microsoft.VisualBasic
Imports System
Imports System.Resources
Imports System.Data.OleDb
Imports System.Xml.Schema
Imports System.Threading.Timer
Imports System.Drawing.Printing
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.Timer
Imports System.Windows.Forms.ComboBox
Imports System.Windows.Forms.ProgressBar
Imports System.Windows.Forms.DataGridView
Imports System.Runtime.InteropServices.Marshal
Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Tdown_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Tdown.KeyDown

        ' In "บน" mode, a trimmed Tnum of exactly 3 characters submits straight from Tdown. For
        ' example, "12" sends focus to Ttod when Ttod is enabled and submits otherwise.
        If LottoModule.โหมดกรอกอย่างง่าย = "บน" Then
            If e.KeyData = Keys.Enter Then
                If Trim(Tnum.Text).Length = 3 Then
                    DO_COMMAND()

                Else
                    If Ttod.Enabled = True Then
                        Ttod.Focus()
                    Else
                        DO_COMMAND()
                    End If

                End If
            End If

        Else
            ' Outside "บน" mode, Ttod is always visited after Tdown when it is enabled, so
            ' DO_COMMAND from here happens only when Ttod is disabled.
            If e.KeyData = Keys.Enter Then
                If Ttod.Enabled = True Then
                    Ttod.Focus()
                Else
                    DO_COMMAND()
                End If
            End If

        End If

        ' This runs for every key, Enter included. Enter matches no branch, so it leaves n
        ' unchanged.
        Dim keySelectorN As String = ""

        ' KeyData carries modifier flags, so Shift+1 does not equal Keys.D1 and is ignored.
        ' Top-row and numpad digits give the same label.
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            keySelectorN = "บน"


        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            keySelectorN = "รูด"

        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            keySelectorN = "บด"


        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            keySelectorN = "โต๊ด"

        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            keySelectorN = "เต็ง"

        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            keySelectorN = "ข"

        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            keySelectorN = "ค"

        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            keySelectorN = "รง"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            keySelectorN = "กข"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            keySelectorN = "ชุด"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            keySelectorN = "กค"
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            keySelectorN = "+-"

        End If

        ' n is overwritten only when a mapped key was pressed. This handler does not suppress the
        ' key, so its keystroke is still delivered as usual.
        If keySelectorN <> "" Then 'ถ้า Key N อาจะกดไม่ตรงกับพิมพ์ ต้องใช้เงื่อนไขเลือก
            n = keySelectorN

            If ButtonSound.Text = "เปิดเสียง" Then
                StartThreadSound()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Mirrors Tdown_KeyDown, but the Enter routing is reversed so that Ttod is the last stop in
    ''' most cases.
    ''' </summary>
    Private Sub Ttod_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Ttod.KeyDown
        If LottoModule.โหมดกรอกอย่างง่าย = "บน" Then
            If e.KeyData = Keys.Enter Then
                ' In "บน" mode with a 3-character Tnum, Enter sends focus back to Tdown, where the
                ' next Enter submits. Shorter numbers submit from here.
                If Trim(Tnum.Text).Length = 3 Then
                    If Tdown.Enabled = True Then
                        Tdown.Focus()
                    Else
                        DO_COMMAND()
                    End If

                Else
                    DO_COMMAND()
                End If
            End If

        Else

            ' Outside "บน" mode, Ttod is the final box, so Enter always submits.
            If e.KeyData = Keys.Enter Then
                DO_COMMAND()

            End If

        End If

        ' This table duplicates the one in Tdown_KeyDown. Edit both together, or the same key will
        ' set n differently depending on which box has focus.
        Dim keySelectorN As String = ""

        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            keySelectorN = "บน"


        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            keySelectorN = "รูด"

        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            keySelectorN = "บด"


        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            keySelectorN = "โต๊ด"

        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            keySelectorN = "เต็ง"

        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            keySelectorN = "ข"

        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            keySelectorN = "ค"

        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            keySelectorN = "รง"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            keySelectorN = "กข"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            keySelectorN = "ชุด"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            keySelectorN = "กค"
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            keySelectorN = "+-"

        End If

        If keySelectorN <> "" Then 'ถ้า Key N อาจะกดไม่ตรงกับพิมพ์ ต้องใช้เงื่อนไขเลือก
            n = keySelectorN

            If ButtonSound.Text = "เปิดเสียง" Then
                StartThreadSound()
            End If
        End If


    End Sub


End Class
