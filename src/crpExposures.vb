' Wraps one Crystal Reports definition, embedded in the assembly as a resource, in a typed
' ReportClass. The base class locates the .rpt through ResourceName and FullResourceName. Those
' two properties and NewGenerator are constants that ignore assignment. Section1 to Section5
' expose the loaded report's first five sections by zero-based position, so they rely on the
' embedded layout having at least five sections in that order.
Imports System.ComponentModel

'''<summary>
'''Summary description for crpExposures.
'''</summary>
Public Class crpExposures
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "crpExposures.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' This has to match the embedded .rpt's resource name exactly, prefix included, or the
            ' report cannot be loaded from the assembly.
            Return "AIFMD.crpExposures.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' These attributes keep each section out of the property grid and out of designer-written
    ''' code, because the section comes from the loaded definition rather than from saved settings.
    ''' </summary>
    <Browsable(False),  _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
            ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections(0) is the first section in report order; Section2 to Section5 follow at
            ' indexes 1 to 4.
            Return MyBase.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False),  _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
            ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False),  _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
            ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False),  _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
            ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False),  _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
            ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return MyBase.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
