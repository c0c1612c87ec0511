Imports System.Data.OleDb
Imports analyze_Lotto2.Con_SQL
Imports analyze_Lotto2.PubConstant
Imports analyze_Lotto2.PubFunction

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form
#Region " Windows Form Designer generated code "

#End Region
End Class
