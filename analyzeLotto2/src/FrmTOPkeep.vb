' Designer side of a DotNetBar Office 2007-style form: the constructor builds controls through
' InitializeComponent, and Dispose frees the designer container. It also holds form-wide state: a
' CUST_ID string, eight thread slots, eight ArrayLists each paired by name suffix with a Boolean
' flag, and a Num list.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose เพื่อล้างรายการคอมโพเนนต์
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose and only if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'จำเป็นสำหรับ Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public CUST_ID = ""
    Dim th1, th2, th3, th4, th5, th6, th7, th8 As System.Threading.Thread
    Dim arr2Up As New ArrayList
    Dim arr2down As New ArrayList
    Dim arr3Up As New ArrayList
    Dim arr3down As New ArrayList
    Dim arr3tod As New ArrayList
    Dim arr2tod As New ArrayList
    Dim arrrunUp As New ArrayList
    Dim arrrundown As New ArrayList
    ''' <summary>
    ''' Every flag starts False, one for each ArrayList with the same suffix.
    ''' </summary>
    Dim ok2Up As Boolean = False
    Dim ok2down As Boolean = False
    Dim ok3Up As Boolean = False
    Dim ok3down As Boolean = False
    Dim ok3tod As Boolean = False
    Dim ok2tod As Boolean = False
    Dim okrunUp As Boolean = False
    Dim okrundown As Boolean = False
    Dim Num As New ArrayList

End Class
