' Runs ProcessThread on a new background thread kept in t, which won't keep the process alive at
' exit.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub StartThread()
        t = New System.Threading.Thread(AddressOf ProcessThread)
        t.IsBackground = True
        ' Cleared before Start so the worker begins with tc False.
        tc = False
        t.Start()
    End Sub

End Class
