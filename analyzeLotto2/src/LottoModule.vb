' Holds the program's shared state as public module fields: settings flags, registration and
' rental values, limits per bet type, sound players, report number formats, login details and
' connection objects, so that any caller reads and writes the same values. Field initializers run
' once, in the order written, when the module is first used, so an initializer can rely only on
' fields declared above it. Two functions query the database through connect, which takes a SQL
' string and returns a DataSet whose first table they read. One checks or registers a lock row for
' the id held in COM_NOW_ID, which must be set first. The other returns an end date from a row
' whose DATE_BUY is empty and whose end date is already past.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Net.Mail
Imports MySql.Data.MySqlclient
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Runtime.CompilerServices
Imports C1.Win.C1FlexGrid
Imports ADODB

Partial Module LottoModule

    ''' <summary>
    ''' Comma-separated list whose entries include an empty one (between the doubled commas) and a
    ''' single space, alongside the entries also found in รหัสเครื่อง_ไม่แสดง.
    ''' </summary>
    Public รหัสเครื่อง_ที่ซ้ำ As String = "ไม่แสดง,Nothing,,, ,New Premium"
    Public KPHostnameHTTP As String = "http://www.bribeza.example"
    Public KPHostnameHTTPS As String = "https://www.bribeza.example"
    ''' <summary>
    ''' Starts equal to the HTTP form, not the HTTPS one.
    ''' </summary>
    Public KPHostname As String = "http://www.bribeza.example"
    Public Auto_convert_cut As Boolean = False
    Public Auto_3UPto3TOD As Boolean = False
    Public Auto_3TODto3UP As Boolean = False
    Public lang As String = "LA"
    Public ลงทะเบียนผ่านHardlock As String = ""
    Public แสดงรายเดือนอย่างเดียว As Boolean = False
    Public windowsxp As Boolean = False
    Public web_load_1 As Boolean = False
    Public web_load_2 As Boolean = False
    Public web_load_3 As Boolean = False
    Public linetype As Boolean = False

    ''' <summary>
    ''' Each of these starts at -1 rather than 0, so a limit that was never set can be told apart
    ''' from a limit set to zero.
    ''' </summary>
    Public อั้นเจ้ามือ2บน As Decimal = -1
    Public อั้นเจ้ามือ3บน As Decimal = -1
    Public อั้นเจ้ามือ2ล่าง As Decimal = -1
    Public อั้นเจ้ามือ3ล่าง As Decimal = -1
    Public อั้นเจ้ามือ2โต๊ด As Decimal = -1
    Public อั้นเจ้ามือ3โต๊ด As Decimal = -1
    Public อั้นเจ้ามือวิ่งบน As Decimal = -1
    Public อั้นเจ้ามือวิ่งล่าง As Decimal = -1
    Public Ram_Max As Integer = 100
    Public Ram_Value As Integer = 0
    Public Ram_text As String = ""
    Public Ram_per As Integer = 10
    Public ใช่คำนวนแบบใหม่ As Boolean = True
    Public ให้ตัดยอดรายบุคคลได้ As Boolean = False
    Public COM_NOW_ID As String = ""
    Public notify_un As Boolean = False

    Public ProgramVersion As String = "ซ่อนเช่า 1.0.8674"
    Public อยู่ในระบบRestore As Boolean = False
    Public isdebug As Boolean = False
    Public arraySound As New ArrayList
    Public ปิดระบบดูเลขในหน้ากรอกตัวเลข As Boolean = False
    Public ใช้ระบบ45โต๊ด As Boolean = False
    Public ไม่แสดงยอดเก็บ0 As Boolean = True
    Public vDown2_R As String = "2ตัว/ล่าง"
    Public CHK_BLOCK As Boolean = False
    Public CHK_VERSION As Boolean = False
    Public CHK_text As String = ""
    Public CHK_OK As Boolean = False
    Public CHK_close As Boolean = False
    Public โหมดลงทะเบียน As String = ""
    Public บังคับแสดงทุกSN As Boolean = False

    Public แปลงเลข_2โต๊ด As Boolean = False
    Public แปลงเลข_วิ่งบน As Boolean = False
    Public แปลงเลข_วิ่งล่าง As Boolean = False
    Public แปลงเลข_3โต๊ด As Boolean = False
    Public BlockID As String = ""

    Public USEREGG As Boolean = True
    Public HILO_RESTART As Boolean = False
    Public SUNDAY As Boolean = False
    Public Whilecount As Integer = 0
    Public WhilecountTotal As Integer = 1000
    Public arrSN_NAME As New ArrayList
    Public C_DES As String = ""
    Public COM_IPADDRESS As String = ""
    Public SoundDelay As Integer = 100
    Public CheckHardlockPath As String = ""
    Public CheckSN_HDD As String = ""
    Public StartPointState As Integer = 2
    Public StartPointX As Integer = 0
    Public StartPointY As Integer = 0
    Public StartWidth As Integer = 0
    Public StartHright As Integer = 0
    Public StartSHowMenu As Boolean = True
    Public แถวทั้งหมดรายงานที่3 As Integer = 68
    Public รหัสเครื่อง_ไม่แสดง As String = "ไม่แสดง,Nothing"
    ''' <summary>
    ''' With As New in a list, VB creates a separate SoundPlayer for each name, so no two names
    ''' share a player.
    ''' </summary>
    Public NoTread_Sound0, NoTread_Sound1, NoTread_Sound2, NoTread_Sound3, NoTread_Sound4, NoTread_Sound5, NoTread_Sound6, NoTread_Sound7, NoTread_Sound8, NoTread_Sound9, NoTread_SoundHan As New Media.SoundPlayer
    Public NoTread_SoundJUD, NoTread_SoundKUNLANG, NoTread_SoundKAB, NoTread_Sound3TOD, NoTread_Soundtaokub, NoTread_SoundBON, NoTread_SoundLANG, NoTread_SoundTOD, NoTread_SoundSUD, NoTread_Sound3LANG As New Media.SoundPlayer
    Public NoTread_SoundPEOPLE, NoTread_SoundPAGE As New Media.SoundPlayer
    ''' <summary>
    ''' Declared without As, so these are typed Object, not String. The same applies to
    ''' COM_FOR_CLOUD and P_TYPE.
    ''' </summary>
    Public CMysqlS = "ส่งข้อมูลใหม่(Mysql)"
    Public CMysqlU = "เพิ่มผู้ใช้ใหม่(Mysql)"
    Public CMysqlP = "ชำระเงินทั้งหมดแล้ว(Mysql)"
    Public CMysqlPc = "099"
    Public ArrCOMIDNotUse As New ArrayList
    Public strviewh As String = "ซ่อนเช่า : GarreVia"

    'แปลงเลขลาว
    Public LAO_PRICE4ตรง, LAO_PRICE3ตรง, LAO_PRICE2หน้า, LAO_PRICE2หลัง, LAO_PRICE3โต๊ด As Decimal

    'เลขอั้นtextbox
    Public arr2UPkeep, arr3UPkeep, arr2TODkeep, arr3TODkeep, ReturnNUMBER, Return3ตรง, Return2ตรง As New ArrayList

    Public เปิดเช่าครั้งแรก As Boolean = True

    Public Settingstring As String = "", AccessError As String = ""

    ''' <summary>
    ''' COM_FOR_CLOUD has no As clause and is typed Object, unlike the other two fields on this
    ''' line.
    ''' </summary>
    Public PROGRAMS_LOADED As Boolean = False, MaxID As Integer = 0, COM_FOR_CLOUD = ""
    Public Lotto_not As Boolean = False


    Public returnตัดยอด As Integer = 0
    Public USE_LAOS_1 As Boolean = False
    Public ISSERVERRRR As Boolean = False

    Public คัดลอกโต๊ดเป็นกลับ As Boolean = False
    Public คัดลอก2กลับเป็นโต๊ด As Boolean = False
    Public หักยอดส่งออก_หน้ายอดรวม As Boolean = False

    Public MonitorTIME As String = "1 SECOND"

    Public data_index As Integer = 0

    Public การลงทะเบียน As String = ""
    Public GarphCUTMode As Boolean = False
    Public ShowRows As Boolean = True
    Public ShowRows_laos As Boolean = True
    Public ดึงข้อมูล As String = ""
    Public StandAlone As Boolean = False
    Public ระบบบนไม่เอาตัวล่าง As Boolean = False
    Public Server_STATUS As String = "สถานะ"
    Public รหัสบุคคลแสดง As String = ""
    Public รหัสบุคคลแสดง2 As String = ""
    Public รหัสบุคคลแสดง3 As String = ""
    Public รหัสบุคคลแสดง4 As String = ""
    Public รหัสบุคคลแสดง5 As String = ""
    Public รหัสบุคคลแสดง6 As String = ""
    Public รหัสบุคคลแสดง7 As String = ""
    Public รหัสบุคคลแสดง8 As String = ""
    Public รหัสบุคคลแสดง9 As String = ""
    Public รหัสบุคคลแสดง10 As String = ""
    Public เรียงเลข As Boolean = False

    Public SET_X_WHEN_BLANK As Boolean = False
    Public themeID_G As String = ""
    Public ชื่อเครื่องหลัก As String = ""

    '---------------------------------------------------------------------------------------------------------------------------------
    'Register
    Public REGcount As Integer = 0
    Public TimeCount As Integer = 10, AutoCheckRent As Boolean = True

    Public P_TYPE = "New Premium"
    Public ตัดแบบรวม As Boolean = False

    Public Database_Mode As String = "normal"
    Public IS_SERVER As Boolean = False


    Public CHK_COM_ID As String = "" 'ตรวจสอบเลขล็อค
    Public CHK_ADMIN As Boolean = True
    Public P_VER As Integer = 0
    Public Path As String
    ''' <summary>
    ''' Both objects are built when the module initializes, before any code reads them.
    ''' </summary>
    Public data_local As New DataLocal
    Public data_reg As New register
    Public groupname As String = ""
    Public Branch_ID As Integer = 1
    ''' <summary>
    ''' Amount formats of PrintSum (Thai) and PrintSumLaos.
    ''' </summary>
    Public gsDigit As String = "#,##0.00", glsDigit As String = "#,##0"
    Public DELETE_ID As String = ""
    Public program_login_mode As String = "admin"
    Public โหมดกรอกอย่างง่าย As String = "ง่าย"
    Public ปุ่มแทรกแถว As Boolean = True
    Public ปัดเลข As Integer = 0, แสดงสีตามรายชื่อ As Boolean = False

    Public ART1 As String = "", ART2 As String = ""
    Public REG_COM_CODE As String = ""
    Public ISTrial As Boolean = False
    Public ISPremium As Boolean = False
    Public ISPremium2 As Boolean = False
    Public RegPro As String = "EXTEND"
    ''' <summary>
    ''' Path is declared above with no initializer, so it is still Nothing here. String
    ''' concatenation treats Nothing as empty, so DBPATH starts as "\mgDB.mdb". It does not change
    ''' when Path is assigned later; DBPATH must be set again for that.
    ''' </summary>
    Public DBPATH As String = Path + "\mgDB.mdb"
    ''' <summary>
    ''' Both hold DateTime.MinValue until assigned.
    ''' </summary>
    Public date_end, date_last As DateTime  '' เวลา


    Public always As Integer = 0   '''''เปิดโปรแกรม กี่ครั้ง
    Public RegCode As String = "099"
    Public use_ครั้ง As Integer = 0
    Public close_program As Integer = 0

    Public F5_NAME As String = "", F5_ID As Integer = 0
    Public SHOW_GROUP_NUMBER As Boolean = False, SHOW_GROUP_NUMBER_LAOS As Boolean = False

    Public USE_SOUND_THREAD As Boolean = True, USE_SOUND_PROCESS As Boolean = False, USE_SOUND_PROCESS_SYNC As Boolean = False
    Public USE_SOUND_NO As Integer = 0
    Public change As Decimal, BookPaycash As String = "", DisCo As Decimal = 0
    Public debt As Decimal = 0
    Public PConferm As String = ""
    Public Search_Book As String = "", Search_customer As String = ""
    Public login_username As String = "", login_password As String = "", login_Name As String = "", login_ID As Integer = 1

    ''' <summary>
    ''' Only declared here; ConnF, Aconn and da stay Nothing until assigned.
    ''' </summary>
    Public ConnF As ADODB.Connection, AconStr As String = ""
    Public Aconn As OleDbConnection, da As OleDbDataAdapter

    Public SELECT_CUST As String = "", SELECT_CUST_ID As String = "", SELECT_CUST_page As String = ""  '''''ชือ เลข บุคคล(ต้นตอ)
    Public SUMTOD As Integer = 0
    Public Wait_For As String = "", Wait_For2 As String = ""

    Public MUST_UPDATE As Boolean = False

    Public ดึง_หัวแผ่น, ดึง_เงินรวม_ตรง, ดึง_เงินรวม_วิ่ง, ดึง_เงินรวม_ทั้งหมด, ดึง_แผ่น, ดึง_สองตัวบน, ดึง_สามตัวบน, ดึง_สองตัวล่าง As String
    Public ดึง_สามตัวล่าง, ดึง_สองโต๊ด, ดึง_โต๊ด, ดึง_วิ่งบน, ดึง_วิ่งล่าง, ดึง_4โต๊ด, ดึง_5โต๊ด As String

    Public ดึง_เงิน_สองตัวบน, ดึง_เงิน_สามตัวบน, ดึง_เงิน_สองตัวล่าง, ดึง_เงิน_สามตัวล่าง, ดึง_เงิน_สองโต๊ด, ดึง_เงิน_โต๊ด, ดึง_เงิน_วิ่งบน, ดึง_เงิน_วิ่งล่าง, ดึง_เงิน_4โต๊ด, ดึง_เงิน_5โต๊ด As String
    Public ดึง_45โต๊ด As Boolean = False, อั้น_2UP, อั้น_2DOWN, อั้น_3UP, อั้น_3DOWN, อั้น_3TOD, อั้น_2TOD, อั้น_RUNUP, อั้น_RUNDOWN As Boolean

    Public TIME_AUTO_BACKUP As Integer = 90
    Public VOTE_DATE As String = ""
    Public USE_SAVE_SOUND As Boolean = True
    ''' <summary>
    ''' The colour parts are stored as text, so they need converting to numbers before they can
    ''' build a Color.
    ''' </summary>
    Public Color1_R As String = "115"
    Public Color1_G As String = "251"
    Public Color1_B As String = "115"

    Public Color2_R As String = "133"
    Public Color2_G As String = "152"
    Public Color2_B As String = "168"
    Private myRand As New Random
    Public LAST_REPORT1 As Integer = 4, LAST_REPORT2 As Integer = 2
    Public เรียงเลขล่าสุด As Boolean = True
    'ตัวแปร เปิด-ปิด
    Public CloseProgram As Boolean = False
    Public IS_RENT As Boolean = False 'เช่าหรือไม่

    'เสียง


    Public SOUND_CHAR As String = ""

    Public สรุปisscreenShort As String = ""

    Private Dbug As Integer = 0
    Public StopThread As Boolean = True
    Private ccounttt As Integer = 0

    Public delayKey As Integer = 300

    Public onlinecom As String = ""
    Public setแบ่งกลุ่ม As Boolean = False
    Public setReport3แนวนอน As Boolean = False
    Public setReport3บนโต๊ดล่าง As Boolean = False


    Private msig As String = Nothing

    'เช็คเลขล็อค
    <MethodImpl(MethodImplOptions.NoInlining)> Public Function CHeckcomblock() As Boolean
        ' Assigning to the function name sets the return value. The method therefore returns False
        ' unless an existing row says otherwise, including the case where no row exists yet.
        CHeckcomblock = False
        Dim Ds As DataSet
        ' Each single quote in COM_NOW_ID is doubled so that it stays inside the SQL string
        ' literal. For example, the id ab'c becomes 'ab''c'.
        Ds = connect("select * from comlock where COM_ID = '" & Replace(COM_NOW_ID, "'", "''") & "'")
        If Ds.Tables(0).Rows.Count = 0 Then
            ' An id seen for the first time gets a row with status ล็อก and this computer's name.
            ' The call that inserts it still returns False, so that lock is reported only on a
            ' later call.
            connect("insert comlock(COM_ID,PC_Name,comstatus) values('" & Replace(COM_NOW_ID, "'", "''") & "','" & Replace(My.Computer.Name, "'", "''") & "','ล็อก')")
        Else
            ' Only the first returned row is checked. Any status other than ล็อก leaves the result
            ' False.
            If Ds.Tables(0).Rows(0)("comstatus") = "ล็อก" Then CHeckcomblock = True
        End If
    End Function
    ''' <summary>
    ''' NoInlining keeps the JIT from folding this method into its callers, so it always runs as its
    ''' own call.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)> Function ตรวจสอบยอดตัดงวดเก่า() As String
        ' The yyyy-MM-dd form sorts as text in date order. That lets the SQL compare DATE_END
        ' against it directly.
        Dim Ds As DataSet, datenow As String = Format(Date.Now, "yyyy-MM-dd")
        ' The comparison is strict: a row ending today does not match, while a row that ended
        ' yesterday does.
        Ds = connect("SELECT * FROM windows WHERE DATE_BUY IS NULL AND DATE_END < '" & datenow & "'")
        ' Rows.Count is an Integer used as a Boolean, so any count other than zero counts as True.
        If Ds.Tables(0).Rows.Count Then
            ' Returns DATE_END from whichever row comes first, converted to String. No ORDER BY is
            ' given, so that is not necessarily the earliest or latest date.
            Return Ds.Tables(0).Rows(0)("DATE_END")
        End If
        ' An empty string means no matching row was found.
        Return ""
    End Function
End Module
