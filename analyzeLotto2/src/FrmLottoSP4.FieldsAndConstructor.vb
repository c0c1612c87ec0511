' Declares the per-instance state of a DevComponents Office2007-style form, together with its
' constructor and Dispose override. The fields are labels, counters, flags, last-seen values and
' running totals, and most of them start at zero, empty or False. The constructor only builds the
' designer controls. Dispose releases the designer's component container and then hands off to the
' base form.
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer

    Dim WidthInOut As Integer = 200
#Region "Backup"
    ''' <summary>
    ''' LAST_P1 and LAST_P2 start with the same Thai placeholder text, while the other LAST_ strings
    ''' start empty.
    ''' </summary>
    Dim LAST_P1 As String = "ไม่ระบุ"
    Dim LAST_P2 As String = "ไม่ระบุ"
    Dim LAST_MODE As String = ""
    Dim LAST_NUM As String = ""
    Dim LAST_NUMBER As String = ""
    Dim LAST_MM As String = ""
    Dim COUNT_BACKUP As Integer = 0
    Dim COUNT_BACKUP_OK As Integer = 0
    Dim COUNT_KEY As Integer = 0
    ''' <summary>
    ''' This holds the time the form instance was built, not the time of any key press, until other
    ''' code overwrites it.
    ''' </summary>
    Dim lastkey As DateTime = Date.Now
    Dim MODE As String = ""
    Dim BackUpRows As Integer = 0
#End Region


#Region "Config_User"
    Dim IS_INSERT As Boolean = False
    Dim INSERT_TIME As String = ""
    Dim TMP_MODE As String = ""
#End Region
#Region " Limit1 "
    ''' <summary>
    ''' These hold Thai label text, read as upper, lower, tod and group.
    ''' </summary>
    Dim UP As String = "บน"
    Dim DOWN As String = "ล่าง"
    Dim TOD As String = "โต๊ด"
    Dim GROUP As String = "กลุ่ม"
    Dim ISbuSy As Boolean = True
    Dim Block2UP As Integer = 0
    Dim Block3UP As Integer = 0
    Dim Block2down As Integer = 0
    Dim Block3down As Integer = 0
    Dim Block2tod As Integer = 0
    Dim Block3tod As Integer = 0
    Dim BlockRunUp As Integer = 0
    Dim BlockRunDown As Integer = 0

    Dim Last_runUP As Decimal = 0
    Dim Last_2up As Decimal = 0
    Dim Last_3up As Decimal = 0
    Dim Last_2tod As Decimal = 0

    Dim Last_runDown As Decimal = 0
    Dim Last_2down As Decimal = 0
    Dim Last_3down As Decimal = 0
    Dim Last_3tod As Decimal = 0
    Dim keychange As Boolean = False
    Dim ISSAVE As Boolean = False
    Dim รหัสบุคคล As String = ""
    Dim ชื่อบุคคล As String = ""
    Dim แผ่นที่ As String = ""
    Dim ยอดlimit As Integer = 0
#End Region
    Dim ISfocus As Boolean = False
    Dim n As String = ""
    Dim Art_Count As Integer = 0
    Dim BackupAllRows As Integer = 0
    ''' <summary>
    ''' Field initializers run in declaration order, so each copy takes the Last_ value as it stands
    ''' then, which is always zero. Declared without As, these fields are Object holding a boxed
    ''' Decimal.
    ''' </summary>
    Dim L2upT = Last_2up
    Dim L3upT = Last_3up
    Dim L2downT = Last_2down
    Dim L3downT = Last_3down
    Dim L2todT = Last_2tod
    Dim L3todT = Last_3tod
    ''' <summary>
    ''' L4todT and L5todT also copy Last_3tod; there are no separate 4 or 5 tod source fields.
    ''' </summary>
    Dim L4todT = Last_3tod
    Dim L5todT = Last_3tod
    Dim LrunUpT = Last_runUP
    Dim LrunDownT = Last_runDown
    ''' <summary>
    ''' These _cT fields and the _pT fields below are Object starting at a boxed Integer 0, not
    ''' Decimal like the T copies above.
    ''' </summary>
    Dim L2up_cT As Object = 0
    Dim L3up_cT As Object = 0
    Dim L2down_cT As Object = 0
    Dim L3down_cT As Object = 0
    Dim L2tod_cT As Object = 0
    Dim L3tod_cT As Object = 0
    Dim L4tod_cT As Object = 0
    Dim L5tod_cT As Object = 0
    Dim LrunUp_cT As Object = 0
    Dim LrunDown_cT As Object = 0
    Dim L2up_pT As Object = 0
    Dim L3up_pT As Object = 0
    Dim L2down_pT As Object = 0
    Dim L3down_pT As Object = 0
    Dim L2tod_pT As Object = 0
    Dim L3tod_pT As Object = 0
    Dim L4tod_pT As Object = 0
    Dim L5tod_pT As Object = 0
    Dim LrunUp_pT As Object = 0
    Dim LrunDown_pT As Object = 0
    Dim L_MODE As Object = ""
    Dim ThredNo As Integer = 0
    Dim ThredRows As Integer = 0
    Dim NotGOTO As Boolean = False
    Dim ISCLICK As Boolean = False
    Dim sumnow As Boolean = False
    Dim runthread As Boolean = False
    Dim NEW_KEY As Boolean = True
    Dim ART_GROUP As Integer = 0


    Dim COM_ON As Integer = 0
    Dim SHOW_COLOR As Boolean = False
    Dim TMP_ID As String = ""
    Dim position As String = "นท"
    Dim บังคับปิด As Boolean = False
    Dim typecsutid As String = ""
    Dim typecsutname As String = ""
    Dim ssshowErr As Boolean = False
    Dim LastCust As String = ""
    Dim LastPage As String = ""
    Dim SELECTROW As Integer = 0
    Dim SELECTMODE As String = ""
    Dim LOADding As Boolean = False
    Dim SEARCH_COM As String = ""
    Dim IS_SHOW_NEW As Boolean = False
    Dim STOP_GO As Boolean = False
    Dim lastqueryID As Integer = 0
    Dim numQusery As Integer = 0
    ''' <summary>
    ''' As with lastkey, this starts at construction time.
    ''' </summary>
    Dim lastload As DateTime = Date.Now
    Dim USE_SSSSOOUND As Boolean = False
    Dim ไม่แสดงแจ้งเตือน As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any other code on
    ''' the form uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose (disposing True) and only when
            ' it was created. The Finally block makes sure the base form still disposes even if
            ' this step throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
