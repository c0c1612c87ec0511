' Fills the limited-number summary labels on the settings form from the `uncle` table, and on form
' load runs the form's loaders before applying English captions. List_เลขอั้น first resets all
' eight summary labels to one placeholder text in the default text colour. It then overwrites the
' label tied to each recognised category with that row's gay value, shown in red. The load handler
' calls List_เลขอั้น last among its loaders, so the labels show the table as it stands when the
' form opens.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Resources
Partial Class FrmSettings2
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "5 เลขอั้น"
    ''' <summary>
    ''' This can be called again at any time because it resets every label before reading, so a
    ''' category missing from the table leaves its label at the placeholder.
    ''' </summary>
    Public Sub List_เลขอั้น()

        U_2UP.Text = "ไม่มีเลขอั้น"
        U_2DOWN.Text = "ไม่มีเลขอั้น"
        U_3UP.Text = "ไม่มีเลขอั้น"
        U_3DOWN.Text = "ไม่มีเลขอั้น"
        U_3TOD.Text = "ไม่มีเลขอั้น"
        U_2TOD.Text = "ไม่มีเลขอั้น"
        U_RUNUP.Text = "ไม่มีเลขอั้น"
        U_RUNDOWN.Text = "ไม่มีเลขอั้น"


        ' Restoring the default colour matters on repeat calls, since red from an earlier fill
        ' would otherwise stay on a label whose row is gone.
        U_2UP.ForeColor = SystemColors.ControlText
        U_2DOWN.ForeColor = SystemColors.ControlText
        U_3UP.ForeColor = SystemColors.ControlText
        U_3DOWN.ForeColor = SystemColors.ControlText
        U_3TOD.ForeColor = SystemColors.ControlText
        U_2TOD.ForeColor = SystemColors.ControlText
        U_RUNUP.ForeColor = SystemColors.ControlText
        U_RUNDOWN.ForeColor = SystemColors.ControlText

        ' The query has no filter, so rows of every category come back, and rows whose category
        ' matches no branch below fall through the ElseIf chain unused.
        Dim ds1 As DataSet = connect("SELECT * FROM `uncle`")
        For i As Integer = 0 To ds1.Tables(0).Rows.Count - 1
            ' The branch chooses the label, not the label's name: 3TOP writes U_2UP, 3TOD writes
            ' U_2DOWN, 2TOP writes U_2TOD and 2TOD writes U_3TOD. If two rows share a category,
            ' the later row's text replaces the earlier one.
            If ds1.Tables(0).Rows(i)("catagory") = "3TOP" Then
                ' For example, a 3TOP row with gay 500 makes U_2UP read "ฝั่ง 3ตัวบน : 500 บาท" in
                ' red.
                U_2UP.Text = "ฝั่ง 3ตัวบน : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_2UP.ForeColor = Color.Red
            ElseIf ds1.Tables(0).Rows(i)("catagory") = "3TOD" Then

                U_2DOWN.Text = "ฝั่ง 3TOD : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_2DOWN.ForeColor = Color.Red
            ElseIf ds1.Tables(0).Rows(i)("catagory") = "DIMUP" Then
                U_3UP.Text = "ฝั่ง DIMUP : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_3UP.ForeColor = Color.Red
            ElseIf ds1.Tables(0).Rows(i)("catagory") = "DIMDOWN" Then
                U_3DOWN.Text = "ฝั่ง DIMDOWN : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_3DOWN.ForeColor = Color.Red
            ElseIf ds1.Tables(0).Rows(i)("catagory") = "2TOP" Then
                U_2TOD.Text = "ฝั่ง 2TOP : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_2TOD.ForeColor = Color.Red
            ElseIf ds1.Tables(0).Rows(i)("catagory") = "2TOD" Then
                U_3TOD.Text = "ฝั่ง 2TOD : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_3TOD.ForeColor = Color.Red
            ElseIf ds1.Tables(0).Rows(i)("catagory") = "RUNUP" Then
                U_RUNUP.Text = "ฝั่ง RUNUP : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_RUNUP.ForeColor = Color.Red
            ElseIf ds1.Tables(0).Rows(i)("catagory") = "RUNDOWN" Then
                U_RUNDOWN.Text = "ฝั่ง RUNDOWN : " & ds1.Tables(0).Rows(i)("gay") & " บาท"
                U_RUNDOWN.ForeColor = Color.Red
            End If
        Next

    End Sub
    ''' <summary>
    ''' Settings load before the three list loaders, and English captions are set only afterwards.
    ''' Any lang value other than "en" keeps the designer captions.
    ''' </summary>
    Private Sub FrmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        LOADSettings()
        List_เก็บรายตัว()
        List_เลขปิด()
        List_เลขอั้น()
        If lang = "en" Then
            Me.Text = "Lottery Draw Bet System Sollazo 012-345-6789 / 098-765-4321"

            PanelEx5.Text = "Lottery Draw Bet System Sollazo 012-345-6789 / 098-765-4321"
            '------------------- labelx22-28
            LabelX28.Text = "3TOP"
            LabelX27.Text = "DIMUP"
            LabelX26.Text = "3TOD"
            LabelX25.Text = "DIMDOWN"
            LabelX24.Text = "2TOP"
            LabelX1.Text = "2TOD"
            '------------------- labelx22-28

            LabelX23.Text = "Rate"


            LabelX22.Text = "Closed Numbers"


            '------------------- labelx6-9
            LabelX6.Text = "TOP"
            LabelX9.Text = "BOT"
            '------------------- labelx6-9
            '------------------- labelx2-8
            LabelX2.Text = "Exclude Number"
            LabelX3.Text = "Whole Number"
            LabelX7.Text = "Exclude Number"
            LabelX8.Text = "Whole Number"
            '------------------- labelx2-8
            LabelX4.Text = "Accept As Is"
            LabelX13.Text = "Buy Price"

            LabelX15.Text = "Pay"
            LabelX17.Text = "Side Has Value"

            '------------------- labelx5+16 
            LabelX5.Text = "Type TOP"
            LabelX16.Text = "Type BOT"
            '------------------- labelx5+16 

            CheckBox1.Text = "3TOP 500 Uses Closed Numbers: How Many Base Digits"

            LabelX12.Text = "Limited Numbers"

            LabelX14.Text = "Settings"
            ' This block only changes captions and touches no values, so switching language cannot
            ' alter the loaded settings or lists.
            ButtonX1.Text = "Save"

        End If
    End Sub
#End Region

End Class
