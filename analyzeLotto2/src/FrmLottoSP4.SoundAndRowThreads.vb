' Plays one of a set of sound players chosen by the string key n, numbers grid rows in column 0,
' and starts a low-priority background worker thread. ProcessThreadRows and RunRows use the same
' numbering rule: rows from 1 upward whose column 1 text is shorter than 10 characters get
' consecutive numbers, while longer rows are skipped and shift later numbers down.
' ProcessThreadRows can be cut short by a later call, because each call bumps the shared ThredRows
' counter and stops once it sees a newer value.
Imports LotLibrary.LotLibrary
Imports System.Threading
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The values of n that ProcessThreadSound4 plays, the same keys as ProcessThreadSound6.
    Private Const KUEN As String = "0"
    Private Const KUFRONT2STR As String = "1"
    Private Const KU3FRONT As String = "2"
    Private Const KU3BACK As String = "3"
    Private Const KU3TOTAL As String = "4"
    Private Const KU2FRONT As String = "5"
    Private Const KU2BACK As String = "6"
    Private Const KU2TOTAL As String = "7"
    Private Const KULANG2 As String = "8"
    Private Const KUTEN2 As String = "9"
    Private Const KUHAT As String = "han"
    Private Const KUJUD As String = "jud"
    Private Const KUKUNLANG As String = "kunlang"
    Private Const KUKAB As String = "kab"
    Private Const KU3TODBACK As String = "sam"
    Private Const KU3KABTAODBACK As String = "tao"
    Private Const KU3TAOKABTAODBACK As String = "taokub"
    Private Const KULANGLANG As String = "bon"
    Private Const KULANG3 As String = "llang"
    Private Const KUTODTAO As String = "ttod"
    Private Const KU4SUD As String = "laksud"
    Private Const KU3LANG As String = "lang"
    Private Const KUFC As String = "part0"
    Private Const KUPEOPLE As String = "people"
    Private Const KUPAGE As String = "page"

    Private Sub ProcessThreadSound4()
        ' Compares n against each key in turn; a value matching no key plays nothing.
        If n = KUEN Then

            NoTread_Sound0.Play()


        ElseIf n = KUFRONT2STR Then

            NoTread_Sound1.Play()

        ElseIf n = KU3FRONT Then

            NoTread_Sound2.Play()

        ElseIf n = KU3BACK Then

            NoTread_Sound3.Play()

        ElseIf n = KU3TOTAL Then

            NoTread_Sound4.Play()


        ElseIf n = KU2FRONT Then

            NoTread_Sound5.Play()

        ElseIf n = KU2BACK Then

            NoTread_Sound6.Play()

        ElseIf n = KU2TOTAL Then

            NoTread_Sound7.Play()

        ElseIf n = KULANG2 Then

            NoTread_Sound8.Play()

        ElseIf n = KUTEN2 Then

            NoTread_Sound9.Play()
        ElseIf n = KUHAT Then

            NoTread_SoundHan.Play()

        ElseIf n = KUJUD Then

            NoTread_SoundJUD.Play()

        ElseIf n = KUKUNLANG Then

            NoTread_SoundKUNLANG.Play()

        ElseIf n = KUKAB Then

            NoTread_SoundKAB.Play()


        ElseIf n = KU3TODBACK Then

            NoTread_Sound3TOD.Play()


        ElseIf n = KU3KABTAODBACK Then

            NoTread_SoundKAB.Play()

        ElseIf n = KU3TAOKABTAODBACK Then

            NoTread_Soundtaokub.Play()


        ElseIf n = KULANGLANG Then

            NoTread_SoundBON.Play()


        ElseIf n = KULANG3 Then

            NoTread_SoundLANG.Play()

        ElseIf n = KUTODTAO Then

            NoTread_SoundTOD.Play()

        ElseIf n = KU4SUD Then

            NoTread_SoundSUD.Play()

        ElseIf n = KU3LANG Then

            NoTread_Sound3LANG.Play()
        ElseIf n = KUFC Then

        ElseIf n = KUPEOPLE Then

            NoTread_SoundPEOPLE.Play()

        ElseIf n = KUPAGE Then

            NoTread_SoundPAGE.Play()

        End If


    End Sub

    Private Sub ProcessThreadRows()
        ' Each call increments ThredRows and keeps its own value in th, so a newer call
        ' invalidates any older pass still looping.
        ThredRows = ThredRows + 1
        Dim th As String = ThredRows


        Dim k As Integer = 0
        For I As Integer = 1 To DG.Rows.Count - 1
            ' Stops as soon as another call has bumped ThredRows, leaving the rest of the column
            ' to the newer pass.
            If ThredRows <> th Then
                Exit Sub
            Else
                Try
                    Dim s As String = DG.Item(I, 1)

                    If s.Length < 10 Then

                        ' k counts skipped rows, so numbers stay consecutive: if row 2 of rows 1
                        ' to 4 is long, rows 1, 3 and 4 get 1, 2 and 3.
                        DG.Item(I, 0) = (I - k)
                    Else
                        k = k + 1
                    End If
                Catch ex As Exception
                    ' An empty cell makes s.Length throw, so such rows are skipped and counted in
                    ' k like long rows.
                    k = k + 1
                End Try
            End If
        Next
    End Sub

    Private Sub RunRows()
        debugSMS("RunRows222")


        Dim k As Integer = 0
        ' Renumbers the same way as ProcessThreadRows, but runs the whole column with no way to be
        ' cut short.
        For I As Integer = 1 To DG.Rows.Count - 1
            ' The placeholder is shorter than 10 characters, so empty cells are numbered here,
            ' unlike in ProcessThreadRows.
            Dim s As String = "เช็ค"
            If DG.Item(I, 1) <> Nothing Then
                s = DG.Item(I, 1)
            End If

            If s.Length < 10 Then


                DG.Item(I, 0) = (I - k)
            Else
                k = k + 1
            End If

        Next

    End Sub
    Public Sub StartThread()

        debugSMS("StartThread")
        t = New System.Threading.Thread(AddressOf ProcessThread)

        ' A background thread does not keep the process alive, and the lowest priority keeps it
        ' from competing with the form's work.
        t.IsBackground = True
        t.Priority = ThreadPriority.Lowest
        ' Reset before Start so the new thread never sees a stale value left by an earlier run.
        tc = False
        t.Start()

    End Sub
End Class
