' Stand-in for Microsoft Excel's automation library (Microsoft.Office.Interop.Excel). Excel is a
' host program that no registry serves; this plain stand-in keeps workbooks and cell values in
' memory, and Workbooks.Open reads a file's cell values through the ExcelDataReader package.
' New Excel.Application and CreateObject("Excel.Application") both make it. Only the members that
' the program calls.
Imports System.IO
Imports System.Runtime.InteropServices
Imports ExcelDataReader

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As Workbooks

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        ''' <summary>The workbook opened last, or Nothing.</summary>
        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                If Workbooks.Count = 0 Then Return Nothing
                Return Workbooks(Workbooks.Count)
            End Get
        End Property

        Public Sub Quit()
            ' Quit only forgets the open workbooks here, whereas in Excel it ends the Excel
            ' process.
            Workbooks.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application
        Private ReadOnly _books As New List(Of Workbook)

        Friend Sub New(ByVal app As Application)
            _app = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _books.Count
            End Get
        End Property

        ''' <summary>1-based, as in Excel.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Workbook
            Get
                Return _books(Index - 1)
            End Get
        End Property

        ''' <summary>Reads every sheet's cell values from an .xls, .xlsx or .csv file.</summary>
        Public Function Open(ByVal Filename As String) As Workbook
            Dim book As New Workbook(Filename)
            Using stream As FileStream = File.Open(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                ' Takes only a number here, and an index out of range throws
                ' ArgumentOutOfRangeException; Excel also accepts a workbook name and throws a
                ' COMException.
                Using reader As IExcelDataReader = If(Path.GetExtension(Filename).ToLowerInvariant() = ".csv",
                        ExcelReaderFactory.CreateCsvReader(stream), ExcelReaderFactory.CreateReader(stream))
                    Do
                        Dim sheet As Worksheet = book.Sheets.Add(reader.Name)
                        Dim row As Integer = 0
                        While reader.Read()
                            row += 1
                            For col As Integer = 0 To reader.FieldCount - 1
                                Dim v As Object = reader.GetValue(col)
                                If v IsNot Nothing Then sheet.Cells(row, col + 1).Value = v
                            Next
                        End While
                    Loop While reader.NextResult()
                End Using
            End Using
            _books.Add(book)
            Return book
        End Function

        Friend Sub Clear()
            _books.Clear()
        End Sub
    End Class

    Public Class Workbook
        Public ReadOnly Property FullName As String
        Public ReadOnly Property Sheets As Sheets = New Sheets()

        Friend Sub New(ByVal fullName As String)
            Me.FullName = fullName
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _sheets As New List(Of Worksheet)

        ''' <summary>1-based, as in Excel.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Worksheet
            Get
                ' Only a number here, unlike Excel, which also accepts a sheet name.
                Return _sheets(Index - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _sheets.Count
            End Get
        End Property

        Friend Function Add(ByVal name As String) As Worksheet
            Dim sheet As New Worksheet(name)
            _sheets.Add(sheet)
            Return sheet
        End Function
    End Class

    Public Class Worksheet
        Public ReadOnly Property Name As String
        Private ReadOnly _values As New Dictionary(Of Long, Object)

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        ''' <summary>The cell at a 1-based row and column.</summary>
        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                Return New Range(Me, RowIndex, ColumnIndex)
            End Get
        End Property

        Friend Property Value(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Dim v As Object = Nothing
                _values.TryGetValue(CLng(row) << 16 Or col, v)
                Return v
            End Get
            Set(ByVal v As Object)
                If v Is Nothing Then
                    _values.Remove(CLng(row) << 16 Or col)
                Else
                    _values(CLng(row) << 16 Or col) = v
                End If
            End Set
        End Property
    End Class

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row As Integer
        Private ReadOnly _col As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal col As Integer)
            _sheet = sheet
            _row = row
            _col = col
        End Sub

        ''' <summary>Nothing for an empty cell.</summary>
        Public Property Value As Object
            Get
                Return _sheet.Value(_row, _col)
            End Get
            Set(ByVal v As Object)
                _sheet.Value(_row, _col) = v
            End Set
        End Property
    End Class

End Namespace
