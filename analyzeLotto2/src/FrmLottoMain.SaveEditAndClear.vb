Imports analyze_Lotto2.LottoModule
Imports System.Net.NetworkInformation
Imports System.Drawing.Bitmap
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmLottoMain
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The customer and vendor tables that SvaeEDIT updates.
    Private Const tb_control_ds As String = "tb_control_ds"
    Private Const tb_control_vendor As String = "tb_control_vendor"


    Public Sub SvaeEDIT()

        If Tname.Text = "" Then
            MessageBox.Show("Please enter the customer name.")
            ButtonX12.Visible = True
        Else

            Dim SC As String = "update " + tb_control_ds + " set "
            SC = SC + "customer_name='" + Tname.Text + "'"
            SC = SC + ",customer_add_no='" + Thouse.Text + "'"
            SC = SC + ",customer_add_thumbol='" + Ttambon.Text + "'"
            SC = SC + ",customer_add_aumpur='" + Tamper.Text + "'"
            SC = SC + ",customer_add_province='" + Tprovince.Text + "'"
            SC = SC + ",customer_add_tel='" + Ttel.Text + "'"
            SC = SC + ",customer_bank='" + Tbank.Text + "'"
            SC = SC + ",customer_bank_branch='" + Tbank_branch.Text + "'"
            SC = SC + ",customer_bank_province='" + Tbank_province.Text + "'"
            SC = SC + ",customer_bank_name='" + Tbank_name.Text + "'"
            SC = SC + ",customer_bank_type='" + Tbank_type.Text + "'"
            SC = SC + ",customer_bank_no='" + Tbank_no.Text + "'"
            SC = SC + ",customer_pay_sp=" + Tpay_sp.Text
            SC = SC + ",customer_pay_debt=" + Tpay_debt.Text
            SC = SC + ",Rate_2UP_PER=" + T2UP_PER.Text
            SC = SC + ",Rate_3UP_PER=" + T3UP_PER.Text
            SC = SC + ",Rate_2UP=" + T2UP.Text
            SC = SC + ",Rate_3UP=" + T3UP.Text
            SC = SC + ",Rate_2DOWN=" + T2DOwn.Text
            SC = SC + ",Rate_3DOWN=" + T3Down.Text
            SC = SC + ",Rate_TOD=" + Ttod.Text
            SC = SC + ",Rate_RUN_UP=" + TrunUP.Text
            SC = SC + ",Rate_RUN_DOWN=" + TrunDown.Text
            SC = SC + ",Rate_TOD2=" + Ttod2.Text
            SC = SC + ",Rate_OTHER='" + Tother.Text + "'"
            SC = SC + ",Rate_4TOD='" + T4tod.Text + "'"
            SC = SC + ",Rate_5TOD='" + T5tod.Text + "'"
            SC = SC + ",Link_customer_code='" + Tlink.Text + "'"

            SC = SC + ",Persent_2UP=" + T2UP_PER.Text
            SC = SC + ",Persent_3UP=" + T3UP_PER.Text
            SC = SC + ",Persent_2DOWN=" + T2DOwn_PER.Text
            SC = SC + ",Persent_3DOWN=" + T3Down_PER.Text
            SC = SC + ",Persent_TOD=" + Ttod_PER.Text
            SC = SC + ",Persent_RUN_UP=" + TrunUP_PER.Text
            SC = SC + ",Persent_RUN_DOWN=" + TrunDown_PER.Text
            SC = SC + ",Persent_TOD2=" + Ttod2_PER.Text
            SC = SC + ",Persent_OTHER='" + Tother_PER.Text + "'"
            SC = SC + ",Persent_4TOD='" + T4tod_PER.Text + "'"
            SC = SC + ",Persent_5TOD='" + T5tod_PER.Text + "'"

            SC = SC + ",UnitPrice_2UP='" + T2UP_UN.Text + "'"
            SC = SC + ",UnitPrice_3UP='" + T3UP_UN.Text + "'"
            SC = SC + ",UnitPrice_2DOWN='" + T2DOwn_UN.Text + "'"
            SC = SC + ",UnitPrice_3DOWN='" + T3Down_UN.Text + "'"
            SC = SC + ",UnitPrice_TOD='" + Ttod_UN.Text + "'"
            SC = SC + ",UnitPrice_TOD2='" + Ttod2_UN.Text + "'"
            SC = SC + ",UnitPrice_RUN_UP='" + TrunUP_UN.Text + "'"
            SC = SC + ",UnitPrice_RUN_DOWN='" + TrunDown_UN.Text + "'"

            SC = SC + " where customer_code='" + Tcode.Text
            SC = SC + "' and BranchID=" & Branch_ID
            connect(SC)
            connect("update " + tb_control_vendor + " set vendor_name='" + Tname.Text + "' where vendor_code='" + Ttel.Text + "' and VendorsToAccountID='" +
                Tlink.Text + "'")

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
