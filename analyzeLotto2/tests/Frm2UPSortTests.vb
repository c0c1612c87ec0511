Imports analyze_Lotto2

''' <summary>
''' The two-digit list of Frm2UP sorts on its buttons: F2 by total, largest first (amounts with
''' thousands separators compare by value), F1 back by the plain number.
''' </summary>
Public Class Frm2UPSortTests

    ' The buttons are clicked as the user would, without showing the form (its Load reads the database).
    Private Shared Sub Click(ByVal f As Form, ByVal button As String)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Controls.Find(button, True)(0), New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub F2SortsByTotalLargestFirstAndF1BackByNumber()
        Using f As New Frm2UP()
            Dim list = CType(f.Controls.Find("ListViewEx1", True)(0), ListView)
            Dim made = list.Handle ' the list sorts only once its window exists, as on the shown form
            For Each row In {({"07", "200"}), ({"12", "1,500"}), ({"31", "30"})}
                Dim item = list.Items.Add(row(0) & "  ")
                item.SubItems.Add("")
                item.SubItems.Add(row(1))
                item.SubItems.Add(row(0))
            Next
            Click(f, "Button2")
            Assert.Equal({"1,500", "200", "30"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text).ToArray())
            Click(f, "Button1")
            Assert.Equal({"07", "12", "31"}, list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text).ToArray())
        End Using
    End Sub

End Class
