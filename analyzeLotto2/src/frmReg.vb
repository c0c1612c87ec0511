' Declares the registration form's controls, its Dispose override and the per-instance fields that
' hold its state, in a partial frmReg class based on the DotNetBar Office2007Form. When a form is
' built, the field initializers run before the constructor body, so get_cpu_ตรวจสอบ fills its list
' before InitializeComponent is called. The controls are WithEvents fields, so event procedures
' declared with Handles on them are bound to whatever object each field holds. Dispose frees the
' components container and then hands off to the base form.
Imports System.Management
Imports System.Threading
Imports System.Security.Cryptography
Imports System.DateTime
Imports System.Timers.Timer
Imports System.Net.Mail
Imports System.Net.NetworkCredential
Imports System.Net.WebClient
Imports System.ServiceProcess
Imports analyze_Lotto2.REG_SERVICE


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReg
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The control fields below start as Nothing, so code that reads them belongs after
    ''' InitializeComponent returns, not in field initializers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no designer component needed a container, so the check
        ' avoids calling Dispose on Nothing; when disposing is False the call comes from
        ' finalization, and managed objects are not touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not a container existed, so the form's own window
        ' resources are released on every path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to one of these WithEvents fields moves its Handles-bound procedures
    ''' from the old object to the new one.
    ''' </summary>
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Ldate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Lreg As System.Windows.Forms.Label
    Friend WithEvents Ldetails As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10ใหม่ As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Buttonยกเลิก As DevComponents.DotNetBar.ButtonX

    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser1 As PlainBrowser.WebBrowser
    Friend WithEvents ButtonX14 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ภาษาไทย As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label

#Region "DEL อิงค์"

    ''' <summary>
    ''' Dim at class level makes these fields Private, and each new form instance starts them at
    ''' False, zero or an empty string.
    ''' </summary>
    Dim ISOK As Boolean = False
    Dim ShowHL As Integer = 0
    Dim LOAD_AT1 As Integer = 0
    Private UpdateUr2 As String = ""
    Dim FtpUsername As String = "<FTP_USERNAME>"
    Dim FtpPassowrd As String = "<FTP_PASSWORD>"
    Dim num As Integer = 0
    ''' <summary>
    ''' Maxnum is a Long while the other counters are Integer, so it can hold counts above
    ''' Integer.MaxValue (2,147,483,647).
    ''' </summary>
    Dim Maxnum As Long = 0
    Dim NumF As Integer = 0
    Dim fnow As String = ""
    Dim fromserver As String = ""
    Dim ACT_NOW As String = ""
    Dim NFilesUpdate As Integer = 0
    Dim ss As String = ""
    Dim ischeckrent2 As Boolean = False
    ' This machine's identifiers, which the registration code is checked against.
    Dim cpu_ตรวจสอบ As ArrayList = get_cpu_ตรวจสอบ()


#End Region

#Region "Check PC"

    ''' <summary>
    ''' Procedures bound with Handles to this watcher receive events only after a
    ''' ManagementEventWatcher object is assigned here, because the field starts as Nothing.
    ''' </summary>
    Private WithEvents m_MediaConnectWatcher As ManagementEventWatcher

#End Region

#Region "คำสั่งประกาศค่าถอดแฟลชไดร์ฟออกมาเก็บไว้เพื่อตรวจสอบ"
    ''' <summary>
    ''' These have no initializer, so they start as Nothing; VB's = treats Nothing like an empty
    ''' string, but calling a member such as Length on either field would throw.
    ''' </summary>
    Public USBDriveName As String
    Public USBDriveLetter As String
#End Region

#Region "แสดงภาษาทย อังกฤษ"
    ''' <summary>
    ''' IS_LOAD_WEB is the only flag in this group that starts True.
    ''' </summary>
    Dim Meshow As Boolean = False
    Dim IS_LOAD_WEB As Boolean = True
    Dim แสดงError As Boolean = False
    Dim SSS5 As Integer = 0
#End Region
    ''' <summary>
    ''' countSN is a per-instance field, so it is back at 0 whenever a new frmReg is created.
    ''' </summary>
    Dim countSN As Integer = 0


End Class
