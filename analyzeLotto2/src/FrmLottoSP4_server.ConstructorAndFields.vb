' Builds the form's designer controls on construction and releases its component container on
' disposal. It also declares the form-level state shared by the class's members: label strings,
' block counts, last-entered decimals, snapshot copies of those decimals, counters, and
' per-category ArrayLists.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes base disposal run even when disposing the components throws.
        Try
            ' Components are disposed only on an explicit Dispose call, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Dim typecsutid As String = ""
    Dim typecsutname As String = ""
    Dim IS_กระจาย As String = ""
    ''' <summary>
    ''' vbNullString leaves these two as Nothing rather than empty, though VB's = comparison treats
    ''' Nothing and "" as equal.
    ''' </summary>
    Dim LAST_P1 As String = vbNullString
    Dim LAST_P2 As String = vbNullString
    Dim LAST_MODE As String = ""
    Dim LAST_NUM As String = ""
    Dim LAST_MM As String = ""
    Dim ไม่ให้แปลงเลข As Boolean = False
    Dim MODE As String = ""
    Dim TMP_MODE As String = ""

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
    Dim แผ่นที่ As String = ""
    Dim com_name As String = ""
    Dim n As String = ""
    ''' <summary>
    ''' These copies are taken once at construction, when every Last_ value is 0. Fields declared
    ''' without As are typed Object, so each holds a boxed Decimal 0 and does not follow later
    ''' changes to its source.
    ''' </summary>
    Dim L2upT = Last_2up
    Dim L3upT = Last_3up
    Dim L2downT = Last_2down
    Dim L3downT = Last_3down
    Dim L2todT = Last_2tod
    Dim L3todT = Last_3tod
    Dim LrunUpT = Last_runUP
    Dim LrunDownT = Last_runDown

    ''' <summary>
    ''' Both the 4 and 5 copies are seeded from Last_3tod, not from fields of their own.
    ''' </summary>
    Dim L4todT = Last_3tod
    Dim L5todT = Last_3tod

    ''' <summary>
    ''' These are also Object fields, each holding a boxed Integer 0.
    ''' </summary>
    Dim L2up_cT = 0
    Dim L3up_cT = 0
    Dim L2down_cT = 0
    Dim L3down_cT = 0
    Dim L2tod_cT = 0
    Dim L3tod_cT = 0
    Dim LrunUp_cT = 0
    Dim LrunDown_cT = 0

    Dim L2up_pT = 0
    Dim L3up_pT = 0
    Dim L2down_pT = 0
    Dim L3down_pT = 0
    Dim L2tod_pT = 0
    Dim L3tod_pT = 0
    Dim LrunUp_pT = 0
    Dim LrunDown_pT = 0
    Dim L4tod_pT = 0
    Dim L5tod_pT = 0

    Dim L4tod_cT = 0
    Dim L5tod_cT = 0

    Dim sumnow As Boolean = False
    Dim L_MODE = ""
    Dim ISCLICK As Boolean = False
    Dim ACT As Boolean = False
    Dim lastTotalBackup As Integer = 0

    Dim SELECTROW As Integer = 0
    Dim SELECTMODE As String = ""
    Dim SEARCH_COM As String = ""

    Dim IS_SHOW_NEW As Boolean = False
    Dim arr2tod As New ArrayList
    Dim arr3tod As New ArrayList
    Dim arrRUNup As New ArrayList
    Dim arrRUNdown As New ArrayList
End Class
