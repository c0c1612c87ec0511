' Shows payment or account details on the registration form from one encoded string passed to
' chk_account. The string is cleaned, Base64-decoded as UTF-8, and split into entries by backslash
' and into fields by pipe. Each entry adds either a downloaded picture or a row of three buttons
' to FlowLayoutPanel1. Flag entries instead set the visibility of two panels or the
' แสดงรายเดือนอย่างเดียว field. When the panel ends up nearly empty, addKP fills it, and setmonly
' runs last.
#Region "Imports"

Imports System.Net

#End Region


Partial Public Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub chk_account(acc_str As String)
        ' Clears the panel first so that repeated calls replace the rows rather than stacking
        ' them.
        FlowLayoutPanel1.Controls.Clear()
        ' An empty input only calls addKP. It returns before the visibility updates and setmonly,
        ' so those keep their previous state.
        If acc_str = "" Then
            addKP()
            Exit Sub
        End If

        ' Removes every "ของ" before decoding, because Convert.FromBase64String throws on
        ' characters outside the Base64 alphabet.
        If acc_str.IndexOf("ของ") <> -1 Then acc_str = acc_str.Replace("ของ", "")

        Dim link_bill As String = ""
        ' If decoding fails, the Catch leaves link_bill empty, parsing is skipped, and the cleared
        ' panel (count 0) leads to addKP at the end.
        Try
            Dim stringData As String = acc_str
            Dim arrData() As Byte = Convert.FromBase64String(stringData)
            Dim decode_stringData As String = System.Text.Encoding.UTF8.GetString(arrData)
            ' Trims the decoded text and deletes all "บิล" markers before splitting.
            link_bill = Trim(decode_stringData).Replace("บิล", "")
        Catch ex As Exception
        End Try

        Dim haveopenbill As Boolean = False
        If link_bill <> "" Then
            Try
                Dim span() = link_bill.Split("\")

                For iii = 0 To span.Length - 1
                    Dim sp2() = span(iii).ToString.Split("|")

                    ' The tags "หวย1" and "หวย" only set flags and add no controls.
                    If sp2(0).ToString = "หวย1" Then
                        haveopenbill = True
                    ElseIf sp2(0).ToString = "หวย" Then
                        แสดงรายเดือนอย่างเดียว = True
                    Else
                        ' This branch reads field 3, so an entry needs four fields. A shorter
                        ' entry throws into the outer Catch, which ends the loop, so later entries
                        ' are not shown.
                        If sp2(3).ToString.IndexOf("https://") <> -1 Then
                            Dim pb As New PictureBox
                            ' Downloads the image bytes synchronously on the UI thread and builds
                            ' the bitmap from a memory stream.
                            pb.Image = New Bitmap(New IO.MemoryStream(New WebClient().DownloadData(sp2(3).ToString)))
                            pb.Location = New Point(5, 31)
                            pb.Name = "SHOPEE"
                            pb.Size = New Size(259, 118)
                            pb.TabIndex = 3
                            pb.TabStop = False
                            FlowLayoutPanel1.Controls.Add(pb)
                        Else

                            Dim btt = New DevComponents.DotNetBar.ButtonX()
                            Dim btt2 = New DevComponents.DotNetBar.ButtonX()
                            Dim btt3 = New DevComponents.DotNetBar.ButtonX()
                            btt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
                            btt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
                            ' The tag in field 0 picks the icon. Unmatched tags get no image, and
                            ' the label chain below leaves their text unset.
                            If sp2(0).ToString = "พร้อมเพย์" Then
                                btt.Image = My.Resources.PP
                            ElseIf sp2(0).ToString = "กสิกร" Then
                                btt.Image = My.Resources.kbank
                            ElseIf sp2(0).ToString = "กรุงเทพ" Then
                                btt.Image = My.Resources.bkkbank
                            ElseIf sp2(0).ToString = "ไทยพาณิชย์" Then
                                btt.Image = My.Resources.scb
                            ElseIf sp2(0).ToString = "กรุงศรี" Then
                                btt.Image = My.Resources.krungsri
                            ElseIf sp2(0).ToString = "กรุงไทย" Then
                                btt.Image = My.Resources.ktb
                            ElseIf sp2(0).ToString = "ทรูมันนี่" Then
                                btt.Image = My.Resources.truemoney
                            Else
                                btt.Image = Nothing
                            End If
                            btt.ImageFixedSize = New Size(20, 20)
                            ' The widths 87 + 123 + 50 plus the 2-pixel left margin give 262
                            ' pixels, one row of the flow panel. The x positions 2, 89 and 212 are
                            ' the running sums.
                            btt.Location = New Point(2, 0)
                            btt.Margin = New Padding(2, 0, 0, 0)
                            btt.Name = "btn_img"
                            btt.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
                            btt.Size = New Size(87, 28)
                            btt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
                            btt.TabIndex = 0
                            If sp2(0).ToString = "พร้อมเพย์" Then
                                btt.Text = "เลขพร้อมเพย์"
                            ElseIf sp2(0).ToString = "กสิกร" Then
                                btt.Text = "เลขบัญชี"
                            ElseIf sp2(0).ToString = "กรุงเทพ" Then
                                btt.Text = "เลขบัญชี"
                            ElseIf sp2(0).ToString = "ไทยพาณิชย์" Then
                                btt.Text = "เลขบัญชี"
                            ElseIf sp2(0).ToString = "กรุงศรี" Then
                                btt.Text = "เลขบัญชี"
                            ElseIf sp2(0).ToString = "กรุงไทย" Then
                                btt.Text = "เลขบัญชี"
                            ElseIf sp2(0).ToString = "ทรูมันนี่" Then
                                btt.Text = "เลขพร้อมเพย์"
                            End If

                            btt.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left

                            btt2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
                            btt2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
                            btt2.Font = New System.Drawing.Font("TH SarabunPSK", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
                            btt2.Location = New System.Drawing.Point(89, 0)
                            btt2.Margin = New System.Windows.Forms.Padding(0)
                            btt2.Name = "btn_txt"
                            btt2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
                            btt2.Size = New System.Drawing.Size(123, 28)
                            btt2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
                            btt2.TabIndex = 1
                            ' Field 1 is shown as the middle button's text.
                            btt2.Text = sp2(1).ToString
                            btt3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
                            btt3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
                            btt3.Location = New System.Drawing.Point(212, 0)
                            btt3.Margin = New System.Windows.Forms.Padding(0)
                            btt3.Name = "btn_copy"
                            btt3.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
                            btt3.Size = New System.Drawing.Size(50, 28)
                            btt3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled

                            btt3.TabIndex = 2
                            ' Two fixed values in field 2 get fixed captions. Any other value goes
                            ' through encode_UTF8.
                            If sp2(2).ToString = "รูปภาพ" Then
                                btt3.Text = "เปิดรูปภาพ"
                            ElseIf sp2(2).ToString = "ลิงค์ยืม" Then
                                btt3.Text = "คลิกยืม"
                            Else
                                btt3.Text = encode_UTF8(sp2(2).ToString)
                            End If

                            btt3.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
                            ' The panel lays out its children in the order they are added: icon,
                            ' then text, then action.
                            FlowLayoutPanel1.Controls.Add(btt)
                            FlowLayoutPanel1.Controls.Add(btt2)
                            FlowLayoutPanel1.Controls.Add(btt3)
                        End If
                    End If
                Next
            Catch ex As Exception

            End Try

        End If
        ' One complete row adds three controls and skips addKP. A count of zero to two, such as
        ' only flag entries or one or two pictures, adds the addKP content.
        If FlowLayoutPanel1.Controls.Count <= 2 Then addKP()
        ' Both panels stay hidden unless a "หวย1" entry was reached before any exception.
        Shopee1.Visible = haveopenbill
        Shopee2.Visible = haveopenbill

        setmonly()
    End Sub


End Class
