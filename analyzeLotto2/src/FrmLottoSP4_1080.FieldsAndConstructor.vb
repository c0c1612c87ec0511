' Holds the per-instance state of this form, with its construction and disposal. Field
' initializers run in declaration order when an instance is built, before the constructor body
' calls InitializeComponent, so every field already has its starting value when that call runs.
' Several string fields copy shared values from MYSQLprogram at that moment, and later changes to
' those shared values do not reach the copies kept here.
Imports MySql.Data.MySqlClient
Imports ADODB
Imports System.Threading
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer

    Dim WidthInOut As Integer = 200
    ''' <summary>
    ''' LAST_P1 and LAST_P2 both start from the same MYSQLprogram.SUM value.
    ''' </summary>
    Dim LAST_P1 As String = MYSQLprogram.SUM
    Dim LAST_P2 As String = MYSQLprogram.SUM
    Dim LAST_MODE As String = ""
    Dim LAST_NUM As String = "" ' ไว้เช็ค
    Dim LAST_NUMBER As String = "" ' เลขที่แท้จริง
    Dim LAST_MM As String = ""
    Dim COUNT_BACKUP As Integer = 0 ' นับจำนวน
    Dim COUNT_BACKUP_OK As Integer = 0 ' นับจำนวน
    Dim COUNT_KEY As Integer = 0
    ''' <summary>
    ''' Now is read once for each instance, so this holds the construction time until code assigns
    ''' it again.
    ''' </summary>
    Dim lastkey As Date = Now
    Dim MODE As String = ""
    Dim IS_INSERT As Boolean = False
    Dim INSERT_TIME As String = ""
    Dim TMP_MODE As String = ""
    Dim UP As String = MYSQLprogram.UP
    Dim DOWN As String = MYSQLprogram.DOWN
    Dim TOD As String = MYSQLprogram.TOD
    Dim GROUP As String = MYSQLprogram.GROUP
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
    Dim แผ่นที่ As String = ""
    Dim ISfocus As Boolean = False

    Dim n As String = ""

    ''' <summary>
    ''' Last_2up is already set when this runs, so each of these Object fields holds a boxed Decimal
    ''' 0; since Decimal is a value type, assigning Last_2up later leaves L2upT unchanged.
    ''' </summary>
    Dim L2upT As Object = Last_2up
    Dim L3upT As Object = Last_3up
    Dim L2downT As Object = Last_2down
    Dim L3downT As Object = Last_3down
    Dim L2todT As Object = Last_2tod
    Dim L3todT As Object = Last_3tod
    Dim LrunUpT As Object = Last_runUP
    Dim LrunDownT As Object = Last_runDown

    Dim L2up_cT As Object = 0
    Dim L3up_cT As Object = 0
    Dim L2down_cT As Object = 0
    Dim L3down_cT As Object = 0
    Dim L2tod_cT As Object = 0
    Dim L3tod_cT As Object = 0
    Dim LrunUp_cT As Object = 0
    Dim LrunDown_cT As Object = 0

    Dim L2up_pT As Object = 0
    Dim L3up_pT As Object = 0
    Dim L2down_pT As Object = 0
    Dim L3down_pT As Object = 0
    Dim L2tod_pT As Object = 0
    Dim L3tod_pT As Object = 0
    Dim LrunUp_pT As Object = 0
    Dim LrunDown_pT As Object = 0

    Dim L_MODE As Object = ""

    Dim ThredNo As Integer = 0
    Dim ThredRows As Integer = 0
    Dim NotGOTO As Boolean = False
    Dim ISCLICK As Boolean = False
    Dim NEW_KEY As Boolean = True
    Dim ART_GROUP As Integer = 0
    Dim COM_ON As Integer = 0
    Dim SHOW_COLOR As Boolean = False
    Dim TMP_ID As String = ""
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
    Dim lastload As Date = Now

    ''' <summary>
    ''' The field initializers above run after the base constructor and before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False, components is left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
