Imports analyze_Lotto2

Public Class EncryptionTests

    <Fact>
    Public Sub Decrypt1GivesBackWhatEncrypt1KeptAsOneLineOfText()
        ' The shape that login keeps in PASS_LOG.txt: "user|password", Thai text included.
        Dim plain As String = "ผู้ใช้|pass 123"
        Dim kept As String = Form_เข้ารหัส.Encrypt1(plain, "pass123456")
        Assert.NotEqual(plain, kept)
        Assert.DoesNotContain(vbLf, kept)
        Assert.Equal(plain, Form_เข้ารหัส.Decrypt1(kept, "pass123456"))
    End Sub

    <Fact>
    Public Sub Decrypt1WithAnotherKeyDoesNotGiveTheTextBack()
        Dim kept As String = Form_เข้ารหัส.Encrypt1("secret", "RENT_K")
        Dim back As String = Nothing
        Try
            back = Form_เข้ารหัส.Decrypt1(kept, "RENT_X")
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("secret", back)
    End Sub

End Class

Public Class ListViewComparerTests

    Private Shared Function Sorted(ByVal column As Integer, ByVal order As SortOrder, ParamArray texts() As String) As String()
        Using lv As New ListView()
            ' The list sorts as it does on a form: with its window made.
            lv.CreateControl()
            For Each t As String In texts
                lv.Items.Add(New ListViewItem(New String() {"", t}))
            Next
            lv.ListViewItemSorter = New ListViewComparer(column, order)
            lv.Sort()
            Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(column).Text).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub AmountsSortByValueLargestFirst()
        Assert.Equal(New String() {"1,500", "200", "30"}, Sorted(1, SortOrder.Descending, "200", "1,500", "30"))
    End Sub

    <Fact>
    Public Sub TextSortsAlphabeticallyAscending()
        Assert.Equal(New String() {"ก", "ข", "ค"}, Sorted(1, SortOrder.Ascending, "ค", "ก", "ข"))
    End Sub

End Class

Public Class FrmTestLogTests

    <Fact>
    Public Sub QueriesAreTracedOnlyWhileTheLogWindowIsOpen()
        Dim frm As New FrmTestLog()
        Assert.False(FrmTestLog.ISHOWWW)
        frm.Show()
        Assert.True(FrmTestLog.ISHOWWW)
        frm.Close()
        Assert.False(FrmTestLog.ISHOWWW)
    End Sub

End Class
