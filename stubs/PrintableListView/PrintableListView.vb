' Stand-in for the PrintableListView control library, which no registry serves: a ListView that
' prints its columns and rows under up to three title lines, shown in a print preview. Only the
' members that the program calls.
Imports System.Drawing.Printing

Namespace PrintableListView

    Public Class PrintableListView
        Inherits ListView

        Private _printItem As Integer

        ''' <summary>The first title line, printed centred in bold; it may hold line breaks.</summary>
        Public Property Title As String = ""
        ''' <summary>The second title line, printed left; Title2Tab goes at its right.</summary>
        Public Property Title2 As String = ""
        Public Property Title2Tab As String = ""
        ''' <summary>The third title line, printed left; Title3Tab goes at its right.</summary>
        Public Property Title3 As String = ""
        Public Property Title3Tab As String = ""
        ''' <summary>Shrinks the columns to fit the page width where they are wider.</summary>
        Public Property FitToPage As Boolean
        ''' <summary>Prints on landscape paper.</summary>
        Public Property Atto_กระดาษแนวนอน As Boolean

        ''' <summary>Landscape paper, as Atto_กระดาษแนวนอน.</summary>
        Public Property Bridavia_กระดาษแนวนอน As Boolean
            Get
                Return Atto_กระดาษแนวนอน
            End Get
            Set(ByVal value As Boolean)
                Atto_กระดาษแนวนอน = value
            End Set
        End Property

        ''' <summary>Shows the list as it prints, in a print preview dialog.</summary>
        Public Sub PrintPreview()
            Using doc As PrintDocument = CreateDocument(), d As New PrintPreviewDialog With {.Document = doc}
                d.ShowDialog()
            End Using
        End Sub

        Friend Function CreateDocument() As PrintDocument
            Dim doc As New PrintDocument()
            doc.DefaultPageSettings.Landscape = Atto_กระดาษแนวนอน
            AddHandler doc.BeginPrint, Sub() _printItem = 0
            AddHandler doc.PrintPage, AddressOf PrintPage
            Return doc
        End Function

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            Dim area As Rectangle = e.MarginBounds
            Dim y As Integer = area.Top
            If _printItem = 0 Then
                Using bold As New Font(Font, FontStyle.Bold)
                    Dim h As Integer = TextRenderer.MeasureText(Title, bold).Height
                    TextRenderer.DrawText(g, Title, bold, New Rectangle(area.Left, y, area.Width, h), Color.Black, TextFormatFlags.HorizontalCenter)
                    y += h
                End Using
                For Each pair As String() In {New String() {Title2, Title2Tab}, New String() {Title3, Title3Tab}}
                    If pair(0) <> "" OrElse pair(1) <> "" Then
                        Dim line As New Rectangle(area.Left, y, area.Width, Font.Height)
                        TextRenderer.DrawText(g, pair(0), Font, line, Color.Black, TextFormatFlags.Left)
                        TextRenderer.DrawText(g, pair(1), Font, line, Color.Black, TextFormatFlags.Right)
                        y += Font.Height
                    End If
                Next
                y += Font.Height \ 2
            End If

            Dim total As Integer = 0
            For Each c As ColumnHeader In Columns
                total += c.Width
            Next
            Dim scale As Single = If(FitToPage AndAlso total > area.Width, CSng(area.Width / total), 1.0F)
            Dim rowHeight As Integer = Font.Height + 4
            PrintRow(g, area.Left, y, rowHeight, scale, Function(i) Columns(i).Text, True)
            y += rowHeight
            While _printItem < Items.Count AndAlso y + rowHeight <= area.Bottom
                Dim item As ListViewItem = Items(_printItem)
                PrintRow(g, area.Left, y, rowHeight, scale, Function(i) If(i < item.SubItems.Count, item.SubItems(i).Text, ""), False)
                y += rowHeight
                _printItem += 1
            End While
            e.HasMorePages = _printItem < Items.Count
        End Sub

        Private Sub PrintRow(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal h As Integer, ByVal scale As Single, ByVal text As Func(Of Integer, String), ByVal header As Boolean)
            For i As Integer = 0 To Columns.Count - 1
                Dim cell As New Rectangle(x, y, CInt(Columns(i).Width * scale), h)
                If header Then g.FillRectangle(Brushes.Gainsboro, cell)
                g.DrawRectangle(Pens.Black, cell)
                Dim align As TextFormatFlags = TextFormatFlags.Left
                If Columns(i).TextAlign = HorizontalAlignment.Right Then align = TextFormatFlags.Right
                If Columns(i).TextAlign = HorizontalAlignment.Center OrElse header Then align = TextFormatFlags.HorizontalCenter
                TextRenderer.DrawText(g, text(i), Font, cell, Color.Black, align Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
                x += cell.Width
            Next
        End Sub
    End Class

End Namespace
