' Sets up the designer-built form in the constructor, releases its designer component container on
' dispose, and declares the form-level state that the class's other parts share, such as
' last-entry strings, block counters, and busy, save and selection flags.
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if releasing the components throws.
        Try
            ' The container is released only when Dispose is called explicitly and only if the
            ' designer created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Dim typecsutid As String = ""
    Dim typecsutname As String = ""
    Dim ตัวคูณ As Decimal = 0
    Dim LAST_P1 As String = "4ตัว"
    Dim LAST_P2 As String = "4ตัว"
    Dim LAST_MODE As String = ""
    Dim LAST_NUM As String = ""
    Dim LAST_MM As String = ""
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
    Dim Last_4 As Decimal = 0
    Dim Last_4mid As Decimal = 0
    Dim Last_4mini As Decimal = 0
    Dim keychange As Boolean = False
    Dim ISSAVE As Boolean = False

    Dim รหัสบุคคล As String = ""
    Dim แผ่นที่ As String = ""
    Dim com_name As String = ""
    Dim n As String = ""

    ''' <summary>
    ''' Declared without As, these fields are Object. The L2upT fields copy Last_4 at construction,
    ''' so they start at zero and do not track later changes to it.
    ''' </summary>
    Dim L2upT = Last_4
    Dim L2up_cT = 0
    Dim L2up_pT = 0
    Dim L2upT2 = Last_4
    Dim L2up_cT2 = 0
    Dim L2up_pT2 = 0
    Dim L2upT3 = Last_4
    Dim L2up_cT3 = 0
    Dim L2up_pT3 = 0
    Dim L_MODE = ""
    Dim ThredNo As Integer = 0
    Dim ISCLICK As Boolean = False
    Dim SELECTROW As Integer = 0
    Dim SELECTMODE As String = ""
    Dim SEARCH_COM As String = ""
    Dim FRMIS_ACT As Boolean = False

    Dim IS_SHOW_NEW As Boolean = False

End Class
