Public Class UserControl1
    Inherits System.Windows.Forms.ListView

    ' Constants for scroll bar visibility.
    Public Const WS_VSCROLL As Integer = &H200000
    Public Const WS_HSCROLL As Integer = &H100000

    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)

        ' Call the OnPaint method of the base class.
        MyBase.OnPaint(pe)

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.Style = cp.Style Or WS_VSCROLL
            Return cp
        End Get
    End Property
End Class
