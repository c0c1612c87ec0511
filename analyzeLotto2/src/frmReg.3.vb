Imports System.Management

Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports C1.Win.C1Ribbon
Imports System.Windows.Forms
Imports System.Threading
Imports DevComponents.AdvTree
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing
Imports PrintableListView


Partial Public Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "พยายายาม reg"
    ''' <summary>
    ''' Builds the registration window and decides from the stored RegCode whether this machine is
    ''' already registered. It sizes the form, points the embedded browser at KPHostname, and sets
    ''' the edition titles from ISPremium and StandAlone; when lang is "en" it overwrites many
    ''' captions. It then hashes each machine ID with RegPro, and once more with a ".เช่า" suffix,
    ''' and compares each result with RegCode. It also fills ListView1 with unique IDs and shows the
    ''' matching panels or the days left. At the end it runs Check_Ref, and it runs it again with a
    ''' shorter ID if the first try leaves LabelRef hidden.
    ''' </summary>
    Private Sub frmReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cancel button stays hidden for the whole life of this form.
        Buttonยกเลิก.Visible = False
        If USEREGG = False Then
            ' When USEREGG is False, the height is locked at 260 by making the size, minimum and
            ' maximum all equal, so the lower panels cannot be shown by resizing.
            Me.Size = New System.Drawing.Size(Me.Width, 260)
            Me.MaximumSize = New System.Drawing.Size(Me.Width, 260)
            Me.MinimumSize = New System.Drawing.Size(Me.Width, 260)
        End If

        Call setmonly()

        ' Thai culture stays in effect for the caption and date work below. It is switched back to
        ' EN only after the remaining-days calculation.
        My.Application.ChangeCulture("TH")
        Meshow = True

        Me.WebBrowser1.Navigate(New Uri(KPHostname & "?option=myapp"))
        ShowHL = 0
        ' The title depends on ISPremium as it stands at this point. The rental-key loop further
        ' down can set ISPremium to True after the captions are already written.
        If ISPremium = False Then
            Label13.Text = "Lotto Analyze Premium Version " & ProgramVersion & ""

            Label1.Text = "Lotto Analyze Premium Version " & ProgramVersion & ""
            ButtonUPGRADE.Visible = False
        Else

            Label13.Text = "Lotto Analyze Premium Version Unlimited Edition " & ProgramVersion & ""

            Label1.Text = "Lotto Analyze Premium Version Unlimited Edition " & ProgramVersion & ""
            ButtonUPGRADE.Visible = True
        End If

        ' A stand-alone build hides the cloud panels and ButtonX8 and uses a fixed 585x308 size.
        ' Its titles replace the ones set just above.
        If LottoModule.StandAlone = True Then

            Label17.Visible = False

            Me.PanelEx3.Visible = False
            Me.PanelEx4.Visible = False
            Me.PanelEx6.Visible = False
            Me.ButtonX8.Visible = False
            Me.Size = New System.Drawing.Size(585, 308)
            If ISPremium = False Then
                Label13.Text = "Lotto Analyze Premium (Stand-alone) Version " & ProgramVersion & ""

                Label1.Text = "Lotto Analyze Premium (Stand-alone) Version " & ProgramVersion & ""
            Else
                Label13.Text = "Lotto Analyze Premium (Stand-alone) Unlimited Edition " & ProgramVersion & ""

                Label1.Text = "Lotto Analyze Premium (Stand-alone) Unlimited Edition " & ProgramVersion & ""
            End If
        End If
        If LottoModule.lang = "en" Then
            ' Label1 is always copied from Label13 after each replace, so the two titles end up
            ' identical.
            Label13.Text = Label13.Text.Replace("Version", "Edition")
            Label1.Text = Label13.Text.Replace("Version", "Edition")

            Label13.Text = Label13.Text.Replace("เวอร์ชัน", "Edition")
            Label1.Text = Label13.Text.Replace("เวอร์ชัน", "Edition")
            ButtonX14.Image = My.Resources.eng
            ButtonX14.Text = "English"
            Label4.Text = "กรอก Lotto Analyze เลขทะเบียน หรือ ตรวจสอบกับเซิร์ฟเวอร์"
            Label2.Text = "ลงทะเบียนด้วย Lotto Analyze"
            ButtonX2.Text = "ยกเลิก"
            Label3.Text = "วันที่สิ้นสุด"
            Label8.Text = "จำนวนวัน"
            Label5.Text = "ชื่อ/บริษัท"

            Label11.Text = "ชื่อ/บริษัท"

            Label6.Text = "รหัส Product key"
            Label10.Text = "รหัส Product key"
            Me.ListView1.Columns(0).Text = "ชื่อ/บริษัท"
            Me.ListView1.Columns(1).Text = "Cloud Code"
            Me.Label15.Text = "Cloud Code"
            Me.ButtonX8.Text = "กรอกเลขทะเบียน"
            Me.ButtonItem10ใหม่.Text = "ตรวจรายการหวยจาก"
            Me.ButtonItem1.Text = "โหลดรายการหวยแบบPDFจาก Server"
            Me.ButtonItem3สำรอง.Text = "โหลดรายการหวยแบบPDFจาก Server สำรอง"
            Me.ButtonX11.Text = "Update Terminal"
            Me.ButtonX1.Text = "ขอแค็ป"
            Me.ButtonX4.Text = "ข้อมูลเครื่อง(Copy)"
            Me.ButtonX7.Text = "ตรวจ Online"
            Me.Text = "ยกเลิก"
            Me.PanelEx5.Text = "กำหนดค่าการใช้ Proxy และ Tor & InputBox"

            Me.Label7.Text = "สำหรับ Network ที่ต้องใส่Usernameและpassword เวลาต่อออกอินเตอร์เน็ต การกำหนดตัวเลือกนี้ จะทำให้การตรวจสอบเลขเด็ด www.ตรวจหวย.net อัตโนมัติใช้ไม่ได้ " _
            & vbCrLf & "ให้ใช้ในกรณีเท่าที่จำเป็นเท่าหนั้น" _
            & vbCrLf & "ติดต่อขอรับรหัส username และ password ได้ที่" _
            & vbCrLf & "ID LINE brinetix"


            Me.Label12.Text = "เวอร์ชั่นนี้ ใช้ได้กับ Tor-Windows-1.1" _
            & vbCrLf & "ติดตั้งใน C: หรือ D: ให้เรียบร้อย" _
            & vbCrLf & "ขั้นแรกให้แตกไฟล์ C:\Tor-windows-1.1" _
                & vbCrLf & "จากนั้น คลิกไฟล์ C:\Tor-windows-1.1\RunTor.bat" _
            & vbCrLf & "เลือกตัวเลือก Tor และ tor Proxy จากนั้น กดปุ่ม Reset" _
            & vbCrLf & "ให้สังเกต พอร์ท socks และพอร์ท tor จากWindows ของ tor ขณะนี้กำลังทำงานอยู่" _
            & vbCrLf & "จากนั้น หยุดการทำงาน tor ไว้ก่อน" _
            & vbCrLf & "จากนั้น เริ่มต้น โปรแกรมนี้ใหม่" _
            & vbCrLf & "ค่าปกติ เป็น socks 9050 และ tor 9051" _
                & vbCrLf & "จากนั้น สามารถเริ่มการทำงานของ tor ได้แล้ว" _
            & vbCrLf & "หากใช้ Windows Firewall ให้ยกเลิกการป้องกันด้วย" _
            & vbCrLf & "ไปที่ Control Panel > Windows Firewall บน Windows 7" _
            & vbCrLf & "หรือ Control Panel > Windows Firewall บน Windows 8 " _
            & vbCrLf & "คลิกที่ Turn Windows Firewall on or off (On Windows 7)" _
            & vbCrLf & "หรือ Customize Setting (On Windows 8)" _
            & vbCrLf & "คลิกยกเลิกการป้องกัน Windows Firewall" _
            & vbCrLf & "คลิก OK" _
            & vbCrLf & "ขอความช่วงเหลือ Tor ที่นี่" _
                & vbCrLf & "https://th-th.facebook.com/torproject" _
            & vbCrLf & "สอบถามข้อมูลเพิ่มเติม  ID LINE : brinetix" _
        & vbCrLf & "หลังจากกำหนดเสร็จสิ้น ให้ทำการยืนยัน รายงานผลแบบอัตโนมัติ หรือ กดปุ่ม แจ้งผลแบบอัตโนมัติ"

            Me.Label14.Text = ""
            Me.ButtonX5.Text = ""
            Me.Label25.Text = ""
            Me.Label25.Visible = False
            Me.Label9.Text = ""
            Me.Label24.Text = ""

            Me.Label16.Text = "เชื่อมต่อ Lotto Analyze Sting Operation คลิกเลย " _
                & vbCrLf & "(Sting Operation" & " team allow to play very closely with criminals and gain their confidence. Then the team " _
                & vbCrLf & "must be able to offer a realistic opportunity for the criminal to commit a crime, or it must" _
                & vbCrLf & "convince the suspect to commit a crime he or she was already predisposed to do, or has" _
                & vbCrLf & "already done. The team can then catch the criminal in the act and apprehend the suspect)"

            Me.ButtonItem11.Text = "หากสร้าง Container หรือ ติดตั้งโปรแกรมเสร็จแล้ว แต่ยังตรวจไม่ได้ ให้เลือกหัวข้อนี้คลิก MAIN หรือ SUB CONTAINER"
            Me.ButtonItem12.Text = "SUB"
            Me.Label22.Visible = False

            Me.Shopee2.Text = "ใช้เพื่อทำเช็คตบแล็คเขียน ไม่ใช้Driveมี 99% ใส่ e ที่หัวเช็ค"

            Me.Label18.Text = "คา"
            Me.Label20.Text = "แพง"

            Me.Label19.Text = "ตบ"
            Me.Label21.Text = "แแล็ค"
            Me.Label17.Text = "" +
            vbCrLf & "--ตัวหนังสือสีเขียว = มีเอกสาร  สีส้ม= เลขเคยตรวจที่อื่น สีแดง อัปโหลดไฟล์เพื่อนำไปตรวจ ที่เครื่อง ออฟฟิต" _
            & vbCrLf & "--พิมพ์ชื่อ เช็ค เพื่อต้อง พิมพ์อีอิเล็ค" _
            & vbCrLf & "--พิมพ์อีอิเล็ค เพื่อเลือก บิล" _
            & vbCrLf & "--พิมพ์อีอิเล็ค เพื่อเลือก ชุดตัวเลข จากตัวพิมพ์เล็ก มาผสม" _
            & vbCrLf & "--ksk เพื่อต้อง พิพ์อีอิเล็ค" _
            & vbCrLf & "---สามารถเรียงชุดลำดับตัวเลขจากน้อยไปมาก แล้วพิมพ์เพื่อให้โปรแกรมคุ้นเคยได้"

            Me.ButtonX10.Text = "ภาษาไทย"

            Me.ButtonX6.Text = "ภาษาอังกฤษ"

        End If

        ' Until a download in the activation handlers replaces them, fromserver and ACT_NOW hold
        ' this fixed text. Those handlers compare them with the ID in TextBox1.
        fromserver = "Cloud Program"
        ACT_NOW = "Cloud Program"
        Dim founded = False

        ' cpu_list holds plain machine IDs for hashing, while each entry of cpu is a pair: index 0
        ' is the ID shown in the list and index 1 is the text for the second column.
        Dim cpu_list As ArrayList = get_cpu_ตรวจสอบ()
        Dim cpu = get_cpu_แสดงlistview()

        ' Every ID is tried with no early exit, so a match on any one of them marks the machine as
        ' registered.
        For x = 0 To cpu_list.Count - 1
            If CalculateMD5(cpu_list(x) & RegPro) = RegCode Then
                founded = True
            End If

        Next

        ' This second pass checks for a rental key, which is the hash of ID, RegPro and ".เช่า". A
        ' match also forces ISPremium to True for later code.
        For x = 0 To cpu_list.Count - 1
            If CalculateMD5(cpu_list(x) & RegPro & ".เช่า") = RegCode Then
                founded = True
                ISPremium = True

            End If

        Next

        ListView1.Items.Clear()
        ' Duplicates are removed by comparing column 0 with the rows already added, and the first
        ' occurrence is kept. For example, the ID pairs A, B, A produce the two rows A and B.
        For xi = 0 To cpu.Count - 1
            Dim dup = False

            For x = 0 To ListView1.Items.Count - 1

                If ListView1.Items(x).SubItems(0).Text = cpu(xi)(0) Then
                    dup = True

                End If

            Next

            If dup = False Then
                Dim c2 = cpu(xi)(1)

                ListView1.Items.Add(cpu(xi)(0))
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(c2)

            End If

        Next


        ' ListView1 must have at least one row here. Both TextBox1 and Lreg start from the first
        ' listed ID.
        Me.TextBox1.Text = ListView1.Items(0).SubItems(0).Text
        Me.Lreg.Text = ListView1.Items(0).SubItems(0).Text
        Me.Label_reg_drvice.Text = LottoModule.C_DES
        ' In the registered case, both panels are shown and the raw RegCode is displayed. A
        ' non-premium window is widened to 960x242.
        If founded = True Then
            Me.PanelEx1.Visible = True

            Me.PanelEx2.Visible = True
            Me.Ldetails.Text = LottoModule.RegCode
            If ISPremium = False Then
                Me.Size = New System.Drawing.Size(960, 242)

            End If
            Me.TimerShowRef.Enabled = True
        Else
            Me.PanelEx2.Visible = False
            Me.PanelEx1.Visible = True

            ' The count of days left includes today, because DateDiff counts day boundaries and 1
            ' is added. For example, if date_end is two days ahead, DateDiff gives 2 and Ldate
            ' shows 3.
            Me.Ldate.Text = DateDiff("d", Date.Now, date_end) + 1

            ' Ldate.Text is converted implicitly for the numeric test. ButtonX1 is disabled once
            ' the days are used up, or whenever always equals 1.
            If Me.Ldate.Text <= 0 Or always = 1 Then
                Me.ButtonX1.Enabled = False
            End If

        End If
        My.Application.ChangeCulture("EN")
        Me.ButtonItem2.Text = "Create container(" & Me.TextBox1.Text & ")"

        ' A saved REG_COM_CODE replaces the displayed ID. LastIndexOf returns -1 only when the
        ' code has no hyphen, so the cloud-code hint appears only for hyphenated codes.
        If LottoModule.REG_COM_CODE <> "" Then
            Me.Lreg.Text = LottoModule.REG_COM_CODE
            If Not (LottoModule.REG_COM_CODE.LastIndexOf("-") = -1) Then
                Label11.Text = "รหัส Cloud Code เพื่อแสดงวันใช้งาน"
            Else
                Label11.Text = ""
            End If
        End If
        ' Detection runs only when the form opens for a first rental. Any exception it throws is
        ' swallowed so that the form still loads.
        Try
            If เปิดเช่าครั้งแรก = True Then
                Call frmMain1.StartDetection()
            End If
        Catch ex As Exception

        End Try
        ' LOAD_AT1 stays at -1 until check_DATA finds a matching rental token and sets it to 0.
        LOAD_AT1 = -1

        ' ButtonX1 and ButtonX8 are shown exactly when PanelEx2 is hidden, which means only for
        ' unregistered machines.
        If Me.PanelEx2.Visible = True Then
            Me.ButtonX1.Visible = False
            Me.ButtonX8.Visible = False
        Else
            Me.ButtonX1.Visible = True
            Me.ButtonX8.Visible = True
        End If

        ' This branch is taken when RegCode equals the MD5 of a fixed literal. It shows a notice
        ' and ButtonX11 instead of starting Timer1.
        If RegCode = CalculateMD5("FreeLTY") Then
            MessageBox.Show("เครื่องได้รับสิทธิ์ใช้งาน Trial ตรวจเว็ย เท่านั้น สามารถใช้บนเครื่องลูกข่าย (ซื้อใหม่(เช่า)ที่MAIN ใช้ Trial ตรวจได้เท่านั้น) เพื่อใช้ auto fill พบว่า 2ทะเบียน คือ " & "20bef098354eb3f3c2d4372ab25323a8 และ bb6e473c872f7339acc40bce8ae7ccf4 10freelty", "Lotto Analyze", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.ButtonX11.Visible = True
        Else
            Timer1.Enabled = True
        End If

        Call Check_Ref()

        ' When Check_Ref leaves LabelRef hidden and the current ID is longer than 20 characters,
        ' the code looks for a later ID of 20 characters or fewer. It scans from index 1, takes
        ' the first such ID and runs Check_Ref once more. For example, the IDs [a 32-character ID,
        ' a 12-character ID] switch TextBox1 to the 12-character one.
        If LabelRef.Visible = False Then
            If TextBox1.Text.Length > 20 Then
                For i = 1 To cpu_list.Count - 1

                    If cpu_list(i).ToString.Length <= 20 Then
                        TextBox1.Text = cpu_list(i)
                        Call Check_Ref()
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub

    Sub loadbank()

        Dim Shopee2 As String = ""
        Try
            Dim plainText = Shopee2
            Dim base64Encode = Convert.FromBase64String(plainText)
            Shopee2 = Encoding.ASCII.GetString(base64Encode)
        Catch ex As Exception
        End Try

    End Sub
#End Region
End Class
