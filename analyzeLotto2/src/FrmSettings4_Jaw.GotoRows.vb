' Records a chosen number into the detail table according to the mode selected in ComboBox1. A row
' is inserted only when a matching filter over the cached DataSet aall returns nothing. Each
' branch filters aall.Tables(0) with DataTable.Select, and on an empty result passes an INSERT
' statement to connect. Text values pass through SqlText before they are placed in either filter
' expressions or SQL. aall must be loaded before gotoRows runs, and this code only reads it.
Imports System.Data.OleDb
Partial Public Class FrmSettings4_Jaw
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxกลับ As System.Windows.Forms.CheckBox
    Dim aall As DataSet

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted literal, which suits both
    ''' DataTable.Select filters and the SQL text; for example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' index is the number being recorded. In the reversed branches its length picks the helper:
    ''' exactly 2 characters uses Returnกลับ2ประตู, and any other length uses Returnกลับ3และ6ประตู.
    ''' </summary>
    Public Sub gotoRows(ByVal index As String)
        If ComboBox1.Text = "ใช้โปรแกรม NR6" Then
            ' A row counts as present when its statusLotto is D or A and bot equals index, so an
            ' existing D row also suppresses the A insert.
            Dim a() As DataRow = aall.Tables(0).Select("(statusLotto='D' or statusLotto='A') and bot = '" & SqlText(index) & "'")
            If a.Length = 0 Then
                ' rstatus is LabelX11's text with " ตรง!" removed; for example, "123 ตรง!" becomes
                ' "123".
                connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('A','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
            End If

            ' The L row is checked independently, so this mode can add both an A row and an L row
            ' for the same index.
            Dim e() As DataRow = aall.Tables(0).Select("statusLotto='L' and bot = '" & SqlText(index) & "'")
            If e.Length = 0 Then
                connect("INSERT INTO detail (statusLotto,resultLongs,rstatus) VALUES ('L','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
            End If
        ElseIf ComboBox1.Text = "ใช้โปรแกรม NR6 หลัง" Then
            Dim i() As DataRow = aall.Tables(0).Select("(statusLotto='D' or statusLotto='A') and bot = '" & SqlText(index) & "'")
            If i.Length = 0 Then
                connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('A','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
            End If

            ' When checked, only index itself is considered for an F row. Otherwise every value
            ' returned by the helper is checked and inserted on its own.
            If CheckBoxกลับ.Checked Then
                Dim n() As DataRow = aall.Tables(0).Select("statusLotto='E' and resultAngit = '" & SqlText(index) & "'")
                If n.Length = 0 Then
                    connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('F','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
                End If
            Else
                If index.Length = 2 Then
                    Dim aa = Returnกลับ2ประตู(index)
                    ' Each helper value gets its own lookup and insert, so an empty collection
                    ' inserts nothing.
                    For j = 0 To aa.Count - 1
                        Dim t() As DataRow = aall.Tables(0).Select("statusLotto='E' and resultAngit = '" & SqlText(aa(j)) & "'")
                        If t.Length = 0 Then
                            connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('F','" & SqlText(aa(j)) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
                        End If
                    Next
                Else
                    Dim aa = Returnกลับ3และ6ประตู(index)
                    For j = 0 To aa.Count - 1
                        Dim aaa() As DataRow = aall.Tables(0).Select("statusLotto='E' and resultAngit = '" & SqlText(aa(j)) & "'")

                        If aaa.Length = 0 Then
                            connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('F','" & SqlText(aa(j)) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
                        End If
                    Next
                End If
            End If
        ElseIf ComboBox1.Text = "ใช้โปรแกรม NR6 หน้า" Then
            ' This mode repeats the steps of the previous mode and then also adds the L row, as
            ' the first mode does.
            Dim i() As DataRow = aall.Tables(0).Select("(statusLotto='D' or statusLotto='A') and bot = '" & SqlText(index) & "'")
            If i.Length = 0 Then
                connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('A','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
            End If

            If CheckBoxกลับ.Checked Then
                Dim n() As DataRow = aall.Tables(0).Select("statusLotto='E' and resultAngit = '" & SqlText(index) & "'")
                If n.Length = 0 Then
                    connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('F','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
                End If
            Else
                If index.Length = 2 Then
                    Dim aa = Returnกลับ2ประตู(index)
                    For j = 0 To aa.Count - 1
                        Dim t() As DataRow = aall.Tables(0).Select("statusLotto='E' and resultAngit = '" & SqlText(aa(j)) & "'")
                        If t.Length = 0 Then
                            connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('F','" & SqlText(aa(j)) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
                        End If
                    Next
                Else
                    Dim aa = Returnกลับ3และ6ประตู(index)
                    For j = 0 To aa.Count - 1
                        Dim aaa() As DataRow = aall.Tables(0).Select("statusLotto='E' and resultAngit = '" & SqlText(aa(j)) & "'")

                        If aaa.Length = 0 Then
                            connect("INSERT INTO detail (statusLotto,resultAngit,rstatus) VALUES ('F','" & SqlText(aa(j)) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
                        End If
                    Next
                End If
            End If

            ' The L check keys on bot, while the F checks above key on resultAngit.
            Dim bb() As DataRow = aall.Tables(0).Select("statusLotto='L' and bot = '" & SqlText(index) & "'")
            If bb.Length = 0 Then
                connect("INSERT INTO detail (statusLotto,resultLongs,rstatus) VALUES ('L','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
            End If
        Else
            ' Any other ComboBox1 text is used as a gid. The lookup matches both gid and bot, and
            ' the insert stores index in resultAngit together with that gid.
            Dim aa() As DataRow = aall.Tables(0).Select("gid='" & SqlText(ComboBox1.Text) & "' and bot = '" & SqlText(index) & "'")
            If aa.Length = 0 Then
                connect("INSERT INTO detail (gid,resultAngit,rstatus) VALUES ('" & SqlText(ComboBox1.Text) & "','" & SqlText(index) & "','" & SqlText(LabelX11.Text.Replace(" ตรง!", "")) & "')")
            End If
        End If
    End Sub
End Class
