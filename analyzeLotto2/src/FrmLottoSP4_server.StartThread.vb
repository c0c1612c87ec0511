' Runs ProcessThread on a new background thread after setting the shared flags sumnow and tc.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports WMPLib
Imports C1.Win.C1FlexGrid
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Threading
Imports C1.Win.C1Ribbon
Imports Microsoft.Office.Interop.Excel.XlSheetVisibility
Imports Microsoft.VisualBasic.ApplicationServices
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

  Public Sub StartThread()

    sumnow = True
    t = New Thread(AddressOf ProcessThread)
    ' As a background thread, it does not keep the process alive once the foreground threads end.
    t.IsBackground = True
    ' This is set before Start so the new thread begins with the flag already False.
    tc = False
    t.Start()
  End Sub
    
End Class
