' Declares the controls and fields of a partial Windows Forms class built on the DotNetBar
' Office2007Form, and runs no logic of its own. Because every control is declared WithEvents, any
' method in the class can bind to its events with a Handles clause. Friend access makes the
' controls reachable from anywhere in the assembly.
Imports System.Data.OleDb
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field moves its Handles-bound handlers to the new
    ''' object.
    ''' </summary>
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX10 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX11 As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The total labels come in four sets: one with no suffix and three with suffixes 2, 3 and 4.
    ''' Each set holds a plain label, a _p label and a _c label.
    ''' </summary>
    Friend WithEvents LTOTAL_c4 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p4 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p As System.Windows.Forms.Label
    Friend WithEvents LTOTAL As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c2 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p2 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_c3 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_p3 As System.Windows.Forms.Label
    Friend WithEvents LTOTAL3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LPAGE_PRICE As System.Windows.Forms.Label
    Friend WithEvents LCUST_PRICE As System.Windows.Forms.Label
    Friend WithEvents LTOTAL_PRICE As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label


    ''' <summary>
    ''' Dim at class level makes these fields Private. t starts as Nothing and tc as False until
    ''' they are assigned.
    ''' </summary>
    Dim t As Thread
    Dim tc As Boolean

    ''' <summary>
    ''' The DotNetBar Balloon is a popup tip window, and this field stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Dim m_AlertOnLoad As Balloon

End Class
