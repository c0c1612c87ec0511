' Stand-in for CrystalDecisions.CrystalReports.Engine (Crystal Reports runtime): a report keeps the
' data handed to it; it renders nothing, and printing does no harm.
Imports System.ComponentModel

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _printOptions As New PrintOptions()
        Private ReadOnly _definition As New ReportDefinition()

        ''' <summary>The data last handed to SetDataSource.</summary>
        Public ReadOnly Property DataSource As Object

        Public Sub SetDataSource(ByVal dataSource As Object)
            _DataSource = dataSource
        End Sub

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _definition
            End Get
        End Property

        ''' <summary>There is no renderer: nothing is sent to the printer.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
        End Sub

        ''' <summary>Lets go of the data the report was handed.</summary>
        Public Sub Close()
            _DataSource = Nothing
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections()
    End Class

    ''' <summary>The sections of a report, made as they are asked for (there is no .rpt to read).</summary>
    Public Class Sections
        Private ReadOnly _items As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While _items.Count <= index
                    _items.Add(New Section())
                End While
                Return _items(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

End Namespace
