' Removes a file by path if it exists, ignoring any failure while deleting.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb


Partial Public Class frmMain1 : Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Sub deletefiles(ByVal path100 As String)
        ' A null or empty path makes File.Exists return false, so no deletion is attempted.
        If File.Exists(path100) Then

            Try

                ' Errors such as a locked file or denied access are swallowed, so the caller
                ' cannot tell whether the file remains.
                File.Delete(path100)
            Catch

            End Try

        End If
    End Sub


    Sub listแม่()


        If ISSERVERRRR = True Then


        End If


    End Sub


End Class
