Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading
Imports Microsoft.Office
Imports System.math
Imports System.ServiceProcess
Imports System.Timers
Imports System.Net.Sockets
Imports System.Data.SqlClient

Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
End Class
