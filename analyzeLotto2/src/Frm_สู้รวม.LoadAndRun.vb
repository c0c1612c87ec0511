' Builds the state of the Frm_สู้รวม form: keyboard shortcuts, adding amounts into the Num table,
' resetting everything when the form loads, and filling the number list views. Load clears the
' keep arrays, list views and text boxes, sets IS_OK and IS_LOADed to False, calls LoadSettings
' and then starts Timer1. Run adds rows by position and expects empty, unsorted lists, which Load
' provides. Closing the form stops TimerRefresh.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports MySql.Data.MySqlClient
Imports ADODB
Imports System.Data.OleDb
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Escape and F1 are caught before the focused control gets them and sent to their click
    ''' handlers with Nothing arguments. Returning True marks the key as handled, and every other
    ''' key goes to the base form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            TextBoxESC_MouseClick(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F1 Then
            TextBoxXF1_MouseClick(Nothing, Nothing)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Searches Num in order for the first row whose column 0 equals NN, and Ntype picks column 1,
    ''' 2 or 3 to add Nprice to. If no row matches, or Ntype is not one of the three, nothing
    ''' changes. For example, column 1 holding 50 with Nprice 20 and Ntype SEP4 becomes 70.
    ''' </summary>
    Sub AddNum(ByVal NN As String, ByVal Nprice As Decimal, ByVal Ntype As String)
        For I As Integer = 0 To Num.Count - 1

            If CStr(Num(I)(0)) = NN Then
                If Ntype = SEP4 Then
                    Num(I)(1) = CDec(Num(I)(1)) + Nprice
                ElseIf Ntype = SEP5 Then
                    Num(I)(2) = CDec(Num(I)(2)) + Nprice
                ElseIf Ntype = SEP29 Then
                    Num(I)(3) = CDec(Num(I)(3)) + Nprice
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Turns off the refresh timer so its ticks stop once the form begins closing.
    ''' </summary>
    Private Sub FrmTOP_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TimerRefresh.Enabled = False
    End Sub

    Private Sub FrmTOP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        arr2UPkeep.Clear()
        arr3UPkeep.Clear()
        arr2TODkeep.Clear()
        arr3TODkeep.Clear()

        IS_OK = False
        Label4.Text = SEP23
        L3tod_KEEP.Items.Clear()
        L2UP_KEEP.Items.Clear()
        L3up_KEEP.Items.Clear()
        L2TOD_KEEP.Items.Clear()
        ' Without a sorter, rows stay in the order they were added, so Run can find each new row
        ' by its loop index.
        L3tod_KEEP.ListViewItemSorter = Nothing
        L2UP_KEEP.ListViewItemSorter = Nothing
        L3up_KEEP.ListViewItemSorter = Nothing
        L2TOD_KEEP.ListViewItemSorter = Nothing

        เก็บ3บน.Text = ""
        เก็บ2บน.Text = ""
        เก็บ3โต๊ด.Text = ""
        เก็บ2โต๊ด.Text = ""
        ส่ง3บน.Text = ""
        ส่ง2บน.Text = ""
        ส่ง3โต๊ด.Text = ""
        ส่ง2โต๊ด.Text = ""

        T1.Text = ""
        T2.Text = ""

        TextBoxX19.Text = ""

        IS_LOADed = False

        Lno.Items.Clear()
        L3up.Items.Clear()
        L3down.Items.Clear()
        L3tod.Items.Clear()
        L2up.Items.Clear()
        L2down.Items.Clear()
        L2tod.Items.Clear()
        LrunUp.Items.Clear()
        LrunDown.Items.Clear()

        ' LoadSettings runs before Timer1 is enabled, so the settings are loaded before the first
        ' tick can happen.
        ComboBox1.SelectedIndex = 1
        ButtonX1.Text = SEP46 & TimeCount & SEP30
        LoadSettings()
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Fills Lno, L3up, L3down and L3tod with 1000 rows for i from 0 to 999, and gives each row the
    ''' SEP53 subitem. PanelEx1 shows the current progress.
    ''' </summary>
    Sub Run()
        Dim i As Integer = 0
        Do Until i > 999
            PanelEx1.Text = SEP47 & Format(i, SEP48)
            ' The two-digit lists get rows only while i is 99 or less, so they end with 100 rows,
            ' for 0 through 99.
            If i <= 99 Then
                With Lno
                    .Items.Add(CStr(i + 1))
                End With
                With L3up
                    .Items.Add(Format(i, SEP52))
                    ' Items(i) is the row just added only when the list started empty, which Load
                    ' makes sure of.
                    .Items(i).SubItems.Add(SEP53)
                End With
                With L3down
                    .Items.Add(Format(i, SEP52))
                    .Items(i).SubItems.Add(SEP53)
                End With
                With L3tod
                    .Items.Add(Format(i, SEP52))
                    .Items(i).SubItems.Add(SEP53)
                End With
                With L2up
                    Dim L2up_count As Integer = .Items.Count
                    .Items.Add(Format(i, SEP54))
                    .Items(i).SubItems.Add(SEP53)
                End With
                With L2down
                    Dim L2down_count As Integer = .Items.Count
                    .Items.Add(Format(i, SEP54))
                    .Items(i).SubItems.Add(SEP53)
                End With
                With L2tod
                    Dim L2tod_count As Integer = .Items.Count
                    .Items.Add(Format(i, SEP54))
                    .Items(i).SubItems.Add(SEP53)
                End With
            Else
                With Lno
                    .Items.Add(CStr(i + 1))
                End With
                With L3up
                    .Items.Add(Format(i, SEP52))
                    .Items(i).SubItems.Add(SEP53)
                End With
                With L3down
                    .Items.Add(Format(i, SEP52))
                    .Items(i).SubItems.Add(SEP53)
                End With
                With L3tod
                    .Items.Add(Format(i, SEP52))
                    .Items(i).SubItems.Add(SEP53)
                End With

            End If
            i += 1
        Loop
        ' Each of the two run lists gets ten rows, one for each J from 0 to 9.
        Dim J As Integer = 0
        Do Until J > 9
            With LrunUp
                Dim LrunUp_index As Integer = .Items.Count
                .Items.Add(Format(J, SEP146))
                .Items(J).SubItems.Add(SEP53)
            End With
            With LrunDown

                Dim LrunDown_index As Integer = .Items.Count
                .Items.Add(Format(J, SEP146))
                .Items(J).SubItems.Add(SEP53)
            End With
            J += 1
        Loop
    End Sub
End Class
