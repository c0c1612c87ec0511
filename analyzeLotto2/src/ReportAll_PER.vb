' Binds the ReportAll_PER.rpt layout embedded in the assembly to a typed report class with fixed
' resource names and positional access to its five sections. Every property setter ignores its
' value, so the names returned are constant.
Imports System.ComponentModel

Public Class ReportAll_PER
    Inherits global.CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReportAll_PER.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Must equal the embedded resource's manifest name, which is ResourceName prefixed
            ' with "analyze_Lotto2."; otherwise the layout cannot be loaded.
            Return "analyze_Lotto2.ReportAll_PER.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Designer Section Property"
    ''' <summary>
    ''' SectionN returns ReportDefinition.Sections(N-1), in layout order; a change in the number or
    ''' order of sections in the .rpt moves these indices.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section1() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section2() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section3() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section4() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section5() As global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' This is the highest index used, 4; a layout with fewer than five sections makes this
            ' getter throw.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
#End Region

End Class
