' Totals the stakes loaded into data_local.DataInDB and maps function keys to the form's buttons.
' ProcessThread walks the rows in order, taking its section from marker rows or from each row's
' TYPE, and adds NUMBER into three sets of totals (all rows, one person, one plate) for the UP,
' DOWN and TOD sections. SUM restarts that run only when keychange is set, and calls CancelThread
' first so the old run stops before the totals are cleared. A run also ends itself once ThredNo
' moves on. ตรวจสอบสถานะปัจจุบัน finds the section of a grid row by scanning upward.
Imports System.Data.OleDb
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports C1.C1Excel

Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The kind each saved row of this form carries (modename), read back to find its section,
    ' and the kind of a one-digit bet, which adds nothing to the two-digit totals.
    Private Const ชื่อแทง As String = "x"
    Private Const ชื่อแทง_ As String = "y"
    Private Const ชื่อแทง__ As String = "z"
    Private Const ชื่อแทง___ As String = "g"
    Private Const ชื่อ_เลขตัวเดียว_บาท As String = "1"


    Private Sub ProcessThread()

        Dim C As String

        ' Each run takes a new number and keeps it in C. When a later run bumps ThredNo, the check
        ' at the top of the loop ends this run before its next row.
        ThredNo = ThredNo + 1
        C = ThredNo
        Dim CurrentLastNum As String = LAST_NUM
        ' All nine totals restart at zero, so a run never adds onto the result of an earlier one.
        ' No suffix holds UP, suffix 2 holds DOWN and suffix 3 holds TOD.
        L2upT = 0
        L2up_cT = 0
        L2up_pT = 0

        L2upT2 = 0
        L2up_cT2 = 0
        L2up_pT2 = 0

        L2upT3 = 0
        L2up_cT3 = 0
        L2up_pT3 = 0

        Dim NUM1 As Object = ""
        Dim NUM2 As Object = ""
        Dim PAY2 As Object = ""
        Dim CL As Object = ""
        Dim Plate As Object = ""
        Dim [TYPE] As Object = ""
        Try
            ' Rows must be read in order, because a marker row sets the section for the rows that
            ' follow it.
            For I As Integer = 0 To data_local.DataInDB.Rows.Count - 1

                If C <> ThredNo Then Exit For


                Try

                    ' A row whose MODE is itself a section marker only sets L_MODE for the rows
                    ' below it. Otherwise TYPE may switch the section, and a TYPE matching none of
                    ' the four kinds keeps the section from the row before.
                    If data_local.DataInDB.Rows(I).Item("MODE").ToString = UP Or _
                    data_local.DataInDB.Rows(I).Item("MODE").ToString = DOWN Or _
                    data_local.DataInDB.Rows(I).Item("MODE").ToString = TOD Or _
                    data_local.DataInDB.Rows(I).Item("MODE").ToString = GROUP Then
                        L_MODE = data_local.DataInDB.Rows(I).Item("MODE").ToString
                        Continue For
                    Else
                        If data_local.DataInDB.Rows(I).Item("TYPE").ToString = ชื่อแทง Then
                            L_MODE = UP
                        ElseIf data_local.DataInDB.Rows(I).Item("TYPE").ToString = ชื่อแทง_ Then
                            L_MODE = DOWN
                        ElseIf data_local.DataInDB.Rows(I).Item("TYPE").ToString = ชื่อแทง__ Then
                            L_MODE = TOD
                        ElseIf data_local.DataInDB.Rows(I).Item("TYPE").ToString = ชื่อแทง___ Then
                            L_MODE = GROUP
                        End If
                    End If


                    ' UP, DOWN and TOD run the same steps but write to their own totals. GROUP
                    ' rows, whether set by a marker or by TYPE g, add to no total.
                    If L_MODE = UP Then
                        NUM1 = data_local.DataInDB.Rows(I).Item("MODE").ToString
                        NUM2 = data_local.DataInDB.Rows(I).Item("NUMBER").ToString
                        PAY2 = data_local.DataInDB.Rows(I).Item("REPORT").ToString
                        CL = data_local.DataInDB.Rows(I).Item("CLCODE").ToString
                        Plate = data_local.DataInDB.Rows(I).Item("PLATE").ToString
                        [TYPE] = data_local.DataInDB.Rows(I).Item("TYPE").ToString

                        ' An empty MODE skips only this row; the run goes on.
                        If NUM1 = "" Then Continue For
                        ' An empty NUMBER counts as 0 so the CDec below does not fail. A NUMBER
                        ' that still cannot convert throws, and the row-level Catch skips just
                        ' that row.
                        If NUM2 = "" Then NUM2 = 0
                        If PAY2 = "" Then PAY2 = 0

                        ' Only a MODE value exactly four characters long is counted. Example:
                        ' NUMBER 20 on a row whose CLCODE equals รหัสบุคคล and whose PLATE equals
                        ' แผ่นที่ adds 20 to L2upT, L2up_cT and L2up_pT. With another PLATE only
                        ' the first two grow, and with another CLCODE only L2upT grows.
                        If NUM1.Length = 4 Then

                            L2upT = CDec(L2upT) + CDec(NUM2)
                            If CL = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + CDec(NUM2)
                                If Plate = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + CDec(NUM2)
                                End If

                            End If
                            If [TYPE] = ชื่อ_เลขตัวเดียว_บาท Then

                            End If
                        End If
                    ElseIf L_MODE = DOWN Then
                        NUM1 = data_local.DataInDB.Rows(I).Item("MODE").ToString
                        NUM2 = data_local.DataInDB.Rows(I).Item("NUMBER").ToString
                        PAY2 = data_local.DataInDB.Rows(I).Item("REPORT").ToString
                        CL = data_local.DataInDB.Rows(I).Item("CLCODE").ToString
                        Plate = data_local.DataInDB.Rows(I).Item("PLATE").ToString
                        [TYPE] = data_local.DataInDB.Rows(I).Item("TYPE").ToString

                        If NUM1 = "" Then Continue For
                        If NUM2 = "" Then NUM2 = 0
                        If PAY2 = "" Then PAY2 = 0

                        If NUM1.Length = 4 Then
                            L2upT2 = CDec(L2upT2) + CDec(NUM2)
                            If CL = รหัสบุคคล Then
                                L2up_cT2 = CDec(L2up_cT2) + CDec(NUM2)
                                If Plate = แผ่นที่ Then
                                    L2up_pT2 = CDec(L2up_pT2) + CDec(NUM2)
                                End If

                            End If
                            If [TYPE] = ชื่อ_เลขตัวเดียว_บาท Then

                            End If
                        End If
                    ElseIf L_MODE = TOD Then
                        NUM1 = data_local.DataInDB.Rows(I).Item("MODE").ToString
                        NUM2 = data_local.DataInDB.Rows(I).Item("NUMBER").ToString
                        PAY2 = data_local.DataInDB.Rows(I).Item("REPORT").ToString
                        CL = data_local.DataInDB.Rows(I).Item("CLCODE").ToString
                        Plate = data_local.DataInDB.Rows(I).Item("PLATE").ToString
                        [TYPE] = data_local.DataInDB.Rows(I).Item("TYPE").ToString

                        If NUM1 = "" Then Continue For
                        If NUM2 = "" Then NUM2 = 0
                        If PAY2 = "" Then PAY2 = 0

                        If NUM1.Length = 4 Then
                            L2upT3 = CDec(L2upT3) + CDec(NUM2)
                            If CL = รหัสบุคคล Then
                                L2up_cT3 = CDec(L2up_cT3) + CDec(NUM2)
                                If Plate = แผ่นที่ Then
                                    L2up_pT3 = CDec(L2up_pT3) + CDec(NUM2)
                                End If

                            End If
                            If [TYPE] = ชื่อ_เลขตัวเดียว_บาท Then

                            End If
                        End If


                    End If

                Catch

                End Try


            Next

        Catch ex As Exception

        End Try
    End Sub


    Private Sub CancelThread()
        Try

            ' tc is raised before the wait. Join(0) returns True at once when the thread has
            ' already ended. Otherwise the thread is aborted, and the second Join blocks until it
            ' has stopped, so the caller resumes only after the old run is gone. Any exception
            ' here is swallowed.
            tc = True
            If Not t.Join(0) Then
                t.Abort()
                t.Join()
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A key it does not handle goes to the base handler; for the others it returns False, so the
    ''' key is not reported as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' ISCLICK is cleared on every key, handled or not, before any handler runs.
        ISCLICK = False

        If keyData = Keys.F1 Then
            ' F1 to F8 and F10 run the same handlers as the buttons, with Nothing as both sender
            ' and event args. F9 and every other key except Alt+X fall through to the base
            ' handler.
            Call F1_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F2 Then
            Call F2_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F3 Then
            Call F3_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F4 Then
            Call F4_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F5 Then
            Call F5_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F6 Then
            Call F6_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F7 Then
            Call F7_Click(Nothing, Nothing)
        ElseIf keyData = Keys.F8 Then
            Call F8_Click(Nothing, Nothing)

        ElseIf keyData = Keys.F10 Then
            Call F10_Click(Nothing, Nothing)
        ElseIf keyData = (Keys.Alt Or Keys.X) Then
            Me.Close()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If


    End Function

    Public Sub SUM()

        ' Nothing happens unless keychange was set. Clearing it here means a second call without a
        ' new change does not restart the run.
        If Not keychange Then Exit Sub

        ' The old run is stopped before the totals are reset and a new one is started, so it
        ' cannot add to the cleared values. Only the UP totals are cleared here, while
        ' ProcessThread clears all nine itself.
        CancelThread()
        keychange = False


        L2upT = 0
        L2up_cT = 0
        L2up_pT = 0

        Call StartThread()


    End Sub
    Private Sub DG_AfterSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange


    End Sub
    Private Sub DG_BeforeSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.BeforeSelChange


    End Sub

    ''' <summary>
    ''' Walks up column 1 of DG from the top row of CC, checking the selected row first, until a
    ''' cell holds one of the four section markers, then stores that marker in MODE. MODE is written
    ''' only when a marker was found, and any exception during the scan leaves it as it was.
    ''' </summary>
    Public Sub ตรวจสอบสถานะปัจจุบัน(ByVal CC As C1.Win.C1FlexGrid.CellRange)

        Try
            Dim S As String = ""
            Dim I As Integer = CC.r1
            Do While S = ""
                Dim mss As String = DG(I, 1)

                If mss = UP Or mss = DOWN Or mss = TOD Or mss = GROUP Then
                    S = mss
                End If

                I = I - 1
            Loop

            MODE = S

        Catch ex As Exception

        End Try
    End Sub


    Private Sub C1FlexGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown


    End Sub

End Class
