' Two routines on the form share the string fields declared below. thLoadRunDown scans the table
' in data_local named by tb and adds the price of each one-character numeric entry whose pay type
' equals className3 into arrrundown, then raises okrundown. พิมพ์ส่งCloud builds a text listing of
' the non-zero amounts from the list views that match the requested number type (all of them for
' className7). It writes that listing to list.txt under Path and then opens the upload dialog
' modally.
Imports System.IO

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' tb names the table, the r_ fields name its columns, and the class fields are compared
    ''' against pay types and the ประเภทเลข argument, so all must be set before either routine runs.
    ''' </summary>
    Dim className2, className2b, className2tod, className3, className3b, className3tod, className7, classRunDown, classRunUp, r_Price, r_number, r_paytype, tb As String

    Public Sub thLoadRunDown()
        Dim data As DataSet
        data = data_local
        Dim strRand As String
        Dim strPrize As Decimal
        Dim strPrice As Decimal
        Dim strNum As String
        Dim i As Integer
        ' tb must name a table that exists in data_local, or the lookup fails before the loop
        ' starts.
        For i = 0 To data.Tables(tb).Rows.Count - 1
            strNum = data.Tables(tb).Rows(i)(r_number)
            strRand = ""
            ' Assigning Nothing to a Decimal gives 0, so a row with a blank price adds 0.
            strPrice = Nothing
            strPrize = Nothing
            ' This parses as (text = "") = False, meaning the price is read only when its text is
            ' non-empty.
            If data.Tables(tb).Rows(i)(r_Price).ToString = "" = False Then
                strPrice = data.Tables(tb).Rows(i)(r_Price)
            End If
            ' Only one-character numbers qualify, so with the IsNumeric check the index is 0 to 9.
            ' For example, number "7" with price 20 raises arrrundown(7) by 20.
            If data.Tables(tb).Rows(i)(r_number).ToString.Length = 1 Then
                If data.Tables(tb).Rows(i)(r_paytype).ToString = className3 Then
                    ' IsNumeric keeps CInt from throwing on a non-digit character.
                    If IsNumeric(strNum) Then
                        arrrundown.Item(CInt(strNum)) = CDec(arrrundown.Item(CInt(strNum))) + strPrice
                    End If
                End If
            End If

        Next
        ' The flag is set only after every row has been added.
        okrundown = True
    End Sub


    Public Sub พิมพ์ส่งCloud(ByVal ประเภทเลข As String, ByVal IDD As Integer)

        ' Any error from closing the earlier window is swallowed, so the text can still be rebuilt
        ' below.
        Try
            FormShowCloud.Close()
        Catch ex As Exception

        End Try
        FormShowCloud.RichTextBox1.Text = "รายการแทงผ่าน " + vbNewLine + _
"=============================================" + vbNewLine


        ' Sections are appended in a fixed order, and className7 enables every section.
        If ประเภทเลข = className2 Or ประเภทเลข = className7 Then
            For i As Integer = 0 To L2up.Items.Count - 1
                ' The first row with a blank amount ends the scan, so rows after it are never
                ' listed.
                If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                ' A zero amount is skipped. CDec throws on amount text that is not numeric.
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                Else
                    ' Each line holds the label with the marker text removed, then " = ", the
                    ' amount and a suffix.
                    FormShowCloud.RichTextBox1.Text += L2up.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + L2up.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If

            Next
        End If
        If ประเภทเลข = className3 Or ประเภทเลข = className7 Then
            For i As Integer = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text += L3up.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + L3up.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If
            Next
        End If
        If ประเภทเลข = className2b Or ประเภทเลข = className7 Then
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text += L2down.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + L2down.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If
            Next
        End If

        If ประเภทเลข = className3b Or ประเภทเลข = className7 Then
            For i As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text += L3down.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + L3down.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If
            Next
        End If

        If ประเภทเลข = className2tod Or ประเภทเลข = className7 Then
            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text += L2tod.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + L2tod.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If
            Next
        End If
        If ประเภทเลข = className3tod Or ประเภทเลข = className7 Then
            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text += L3tod.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + L3tod.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If
            Next
        End If

        If ประเภทเลข = classRunUp Or ประเภทเลข = className7 Then
            For i As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text += LrunUp.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + LrunUp.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If
            Next
        End If
        If ประเภทเลข = classRunDown Or ประเภทเลข = className7 Then
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then
                Else
                    FormShowCloud.RichTextBox1.Text += LrunDown.Items(i).SubItems(0).Text.Replace("2¿è¹", "") + " = " + LrunDown.Items(i).SubItems(1).Text + " ºÒ·" + vbNewLine
                End If
            Next
        End If
        FormShowCloud.RichTextBox1.Text += vbNewLine
        FormShowCloud.RichTextBox1.Text = FormShowCloud.RichTextBox1.Text.Replace(" = 0.00 ºÒ·", " = " + vbNewLine)
        ' Path is joined without a separator, so it must already end in one. Any existing list.txt
        ' is overwritten.
        Dim sr As New StreamWriter(Path & "list.txt")
        sr.Write(FormShowCloud.RichTextBox1.Text)

        sr.Close()
        ' The text box is preset before the modal dialog opens. ShowDialog blocks until that
        ' dialog closes.
        FormUploadFiles.TextBoxX2.Text = "รับเศษ"
        FormUploadFiles.ShowDialog()
    End Sub
End Class
