Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Management
Imports DevComponents.DotNetBar
Imports System.Threading

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

End Class
