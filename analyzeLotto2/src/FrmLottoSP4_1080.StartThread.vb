' Starts ProcessThread on a new background thread held in t, setting tc to False before it starts.
Imports System.Threading
Imports System.Data.OleDb

Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports Microsoft.Office.Interop

Partial Public Class FrmLottoSP4_1080
    Inherits Office2007Form

    Public Sub StartThread()
        t = New Thread(AddressOf ProcessThread)
        ' A background thread does not keep the process alive once all foreground threads have
        ' ended.
        t.IsBackground = True
        tc = False
        t.Start()
    End Sub

End Class
