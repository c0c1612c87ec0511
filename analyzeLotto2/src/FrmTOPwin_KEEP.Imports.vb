Imports Microsoft.VisualBasic
Imports System
Imports System.Net.Mail
Imports Microsoft.Win32.Registry
Imports MySql.Data.MySqlClient
Imports System.Math
Imports ADODB
Partial Public Class FrmTOPwin_KEEP
    Inherits DevComponents.DotNetBar.Office2007Form
End Class
