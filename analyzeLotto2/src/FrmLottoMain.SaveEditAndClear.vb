Imports analyze_Lotto2.LottoModule
Imports System.Net.NetworkInformation
Imports System.Drawing.Bitmap
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The customer and vendor tables that SvaeEDIT updates.
    Private Const tb_control_ds As String = "tb_control_ds"
    Private Const tb_control_vendor As String = "tb_control_vendor"


    ''' <summary>
    ''' Updates the customer row whose customer_code equals Tcode and whose BranchID equals
    ''' Branch_ID, then renames the matching vendor row. As in the add path, only an exactly empty
    ''' name is refused, and ButtonX12 stays visible so the edit can be retried.
    ''' </summary>
    Public Sub SvaeEDIT()

        If Tname.Text = "" Then
            MessageBox.Show("Please enter the customer name.")
            ButtonX12.Visible = True
        Else

            ' The arguments passed to connect below line up in order with @p0 to @p47, 48 in all.
            ' Adding or moving a column needs a placeholder and an argument at the same place in
            ' both lists.
            Dim SC As String = "update " + tb_control_ds + " set "
            SC = SC + "customer_name=@p0"
            SC = SC + ",customer_add_no=@p1"
            SC = SC + ",customer_add_thumbol=@p2"
            SC = SC + ",customer_add_aumpur=@p3"
            SC = SC + ",customer_add_province=@p4"
            SC = SC + ",customer_add_tel=@p5"
            SC = SC + ",customer_bank=@p6"
            SC = SC + ",customer_bank_branch=@p7"
            SC = SC + ",customer_bank_province=@p8"
            SC = SC + ",customer_bank_name=@p9"
            SC = SC + ",customer_bank_type=@p10"
            SC = SC + ",customer_bank_no=@p11"
            SC = SC + ",customer_pay_sp=@p12"
            SC = SC + ",customer_pay_debt=@p13"
            ' T2UP_PER and T3UP_PER each feed two columns. T2UP_PER goes to Rate_2UP_PER as @p14
            ' and to Persent_2UP as @p28, and T3UP_PER goes to Rate_3UP_PER and Persent_3UP.
            SC = SC + ",Rate_2UP_PER=@p14"
            SC = SC + ",Rate_3UP_PER=@p15"
            SC = SC + ",Rate_2UP=@p16"
            SC = SC + ",Rate_3UP=@p17"
            SC = SC + ",Rate_2DOWN=@p18"
            SC = SC + ",Rate_3DOWN=@p19"
            SC = SC + ",Rate_TOD=@p20"
            SC = SC + ",Rate_RUN_UP=@p21"
            SC = SC + ",Rate_RUN_DOWN=@p22"
            SC = SC + ",Rate_TOD2=@p23"
            SC = SC + ",Rate_OTHER=@p24"
            SC = SC + ",Rate_4TOD=@p25"
            SC = SC + ",Rate_5TOD=@p26"
            ' Tlink fills Link_customer_code here and is also used to find the vendor row in the
            ' second update.
            SC = SC + ",Link_customer_code=@p27"

            SC = SC + ",Persent_2UP=@p28"
            SC = SC + ",Persent_3UP=@p29"
            SC = SC + ",Persent_2DOWN=@p30"
            SC = SC + ",Persent_3DOWN=@p31"
            SC = SC + ",Persent_TOD=@p32"
            SC = SC + ",Persent_RUN_UP=@p33"
            SC = SC + ",Persent_RUN_DOWN=@p34"
            SC = SC + ",Persent_TOD2=@p35"
            SC = SC + ",Persent_OTHER=@p36"
            SC = SC + ",Persent_4TOD=@p37"
            SC = SC + ",Persent_5TOD=@p38"

            SC = SC + ",UnitPrice_2UP=@p39"
            SC = SC + ",UnitPrice_3UP=@p40"
            SC = SC + ",UnitPrice_2DOWN=@p41"
            SC = SC + ",UnitPrice_3DOWN=@p42"
            SC = SC + ",UnitPrice_TOD=@p43"
            SC = SC + ",UnitPrice_TOD2=@p44"
            SC = SC + ",UnitPrice_RUN_UP=@p45"
            SC = SC + ",UnitPrice_RUN_DOWN=@p46"

            ' Tcode is the last argument, so it becomes @p47 and selects the row. customer_code is
            ' not in the SET list, so this update never changes the key.
            SC = SC + " where customer_code=@p47"
            ' Branch_ID is joined as plain text without quotes, so it must already be a numeric
            ' literal. It limits the update to the current branch.
            SC = SC + " and BranchID=" & Branch_ID
            connect(SC, Tname.Text, Thouse.Text, Ttambon.Text, Tamper.Text, Tprovince.Text, Ttel.Text,
                Tbank.Text, Tbank_branch.Text, Tbank_province.Text, Tbank_name.Text, Tbank_type.Text,
                Tbank_no.Text, Tpay_sp.Text, Tpay_debt.Text, T2UP_PER.Text, T3UP_PER.Text, T2UP.Text, T3UP.Text,
                T2DOwn.Text, T3Down.Text, Ttod.Text, TrunUP.Text, TrunDown.Text, Ttod2.Text, Tother.Text,
                T4tod.Text, T5tod.Text, Tlink.Text, T2UP_PER.Text, T3UP_PER.Text, T2DOwn_PER.Text,
                T3Down_PER.Text, Ttod_PER.Text, TrunUP_PER.Text, TrunDown_PER.Text, Ttod2_PER.Text,
                Tother_PER.Text, T4tod_PER.Text, T5tod_PER.Text, T2UP_UN.Text, T3UP_UN.Text, T2DOwn_UN.Text,
                T3Down_UN.Text, Ttod_UN.Text, Ttod2_UN.Text, TrunUP_UN.Text, TrunDown_UN.Text, Tcode.Text)
            ' The three values map in order: Tname to vendor_name, Ttel to vendor_code and Tlink
            ' to VendorsToAccountID. The vendor row is therefore found by the phone number and
            ' Tlink, not by Tcode.
            connect("update " + tb_control_vendor + " set vendor_name=@p0 where vendor_code=@p1 and VendorsToAccountID=@p2",
                Tname.Text, Ttel.Text, Tlink.Text)

            ' CurrentRows is used as a 1-based position. An out-of-range index, such as
            ' CurrentRows of 0 giving -1, is swallowed, and the list view then keeps the old name
            ' while the table holds the new one.
            Try
                'Update for list view
                ListView1.Items(CurrentRows - 1).SubItems(1).Text = Tname.Text
            Catch ex As Exception

            End Try


            Tcode.Focus()
            AllOnly(True)
            ButtonX12.Visible = False
            Mode = ""
            ShowRow(CurrentRows)

        End If
    End Sub

    ''' <summary>
    ''' Sets read-only on the code, name, address, bank, payment, rate and unit-price boxes as a
    ''' group. The _PER boxes, Tother, T4tod, T5tod and Tlink are not touched, so this call never
    ''' changes whether they can be edited.
    ''' </summary>
    Public Sub AllOnly(ByVal rr As Boolean)
        Tcode.ReadOnly = rr
        Tname.ReadOnly = rr
        Thouse.ReadOnly = rr
        Ttambon.ReadOnly = rr
        Tamper.ReadOnly = rr
        Tprovince.ReadOnly = rr
        Ttel.ReadOnly = rr
        Tbank.ReadOnly = rr
        Tbank_branch.ReadOnly = rr
        Tbank_name.ReadOnly = rr
        Tbank_no.ReadOnly = rr
        Tbank_province.ReadOnly = rr
        Tbank_type.ReadOnly = rr
        Tpay_sp.ReadOnly = rr
        Tpay_debt.ReadOnly = rr
        T2UP_PER.ReadOnly = rr
        T3UP_PER.ReadOnly = rr
        T2DOwn.ReadOnly = rr
        T2UP.ReadOnly = rr
        T3Down.ReadOnly = rr
        T3UP.ReadOnly = rr
        Ttod.ReadOnly = rr
        TrunDown.ReadOnly = rr
        TrunUP.ReadOnly = rr
        Ttod2.ReadOnly = rr

        T2UP_UN.ReadOnly = rr
        T3UP_UN.ReadOnly = rr
        T2DOwn_UN.ReadOnly = rr
        T3Down_UN.ReadOnly = rr
        Ttod_UN.ReadOnly = rr
        TrunDown_UN.ReadOnly = rr
        TrunUP_UN.ReadOnly = rr
        Ttod2_UN.ReadOnly = rr
    End Sub

    ''' <summary>
    ''' Empties every entry box, Tlink included, so a save that follows at once stops at the
    ''' blank-name check until a name is typed. It also hides ButtonX12 and shows Button6.
    ''' </summary>
    Public Sub clear()
        Tcode.Text = ""
        Tname.Text = ""
        Thouse.Text = ""
        Ttambon.Text = ""
        Tamper.Text = ""
        Tprovince.Text = ""
        Ttel.Text = ""
        Tbank.Text = ""
        Tbank_branch.Text = ""
        Tbank_name.Text = ""
        Tbank_no.Text = ""
        Tbank_province.Text = ""
        Tbank_type.Text = ""
        Tpay_sp.Text = ""
        Tpay_debt.Text = ""
        T2UP_PER.Text = ""
        T3UP_PER.Text = ""
        T2DOwn.Text = ""
        T2UP.Text = ""
        T3Down.Text = ""
        T3UP.Text = ""
        Ttod.Text = ""
        TrunDown.Text = ""
        TrunUP.Text = ""
        Ttod2.Text = ""
        Tother.Text = ""
        T4tod.Text = ""
        T5tod.Text = ""
        T2DOwn_PER.Text = ""
        T2UP_PER.Text = ""
        T3Down_PER.Text = ""
        T3UP_PER.Text = ""
        Ttod_PER.Text = ""
        TrunDown_PER.Text = ""
        TrunUP_PER.Text = ""
        Ttod2_PER.Text = ""
        Tother_PER.Text = ""
        T4tod_PER.Text = ""
        T5tod_PER.Text = ""
        T2UP_UN.Text = ""
        T3UP_UN.Text = ""
        T2DOwn_UN.Text = ""
        T3Down_UN.Text = ""
        Ttod_UN.Text = ""
        Ttod2_UN.Text = ""
        TrunUP_UN.Text = ""
        TrunDown_UN.Text = ""
        Tlink.Text = ""
        ButtonX12.Visible = False
        Button6.Visible = True
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        DoAdd()
    End Sub

End Class
