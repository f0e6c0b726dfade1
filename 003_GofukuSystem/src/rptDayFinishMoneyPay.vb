' Wraps an embedded Crystal Reports layout as a typed report class and pairs it with a cacheable
' component that report viewers can use to build instances of it. rptDayFinishMoneyPay finds its
' layout through fixed resource names and exposes the first five report sections by position.
' CachedrptDayFinishMoneyPay.CreateReport constructs that class and gives it the component's Site,
' while its other members return fixed cache settings.
Imports System.ComponentModel

Public Class rptDayFinishMoneyPay
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

#Region " Visual Studio Designer generated code. "

    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' The setter ignores assignments, so the layout always loads from this fixed embedded resource
    ''' name.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptDayFinishMoneyPay.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' The namespace prefix must match the assembly's embedded resource name; renaming the
            ' namespace or the .rpt file without updating this string stops the layout from
            ' loading.
            Return "GofukuSystem.rptDayFinishMoneyPay.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable False and Hidden keep these section properties out of property grids and designer
    ''' serialization.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections are taken by position in the layout, so reordering sections in the .rpt
            ' changes what each SectionN returns, and a layout with fewer than five sections makes
            ' the higher ones fail when read.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region

End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptDayFinishMoneyPay
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

#Region " Constructors "

    Public Sub New()

        MyBase.New()

    End Sub

#End Region

#Region " ICachedReport Methods "

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get

            ' Each cache setting below returns a constant and ignores assignments, so callers
            ' cannot change caching per instance.
            Return True

        End Get
        Set(ByVal Value As Boolean)

            ' Do nothing

        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get

            Return False

        End Get
        Set(ByVal Value As Boolean)

            ' Do nothing

        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get

            ' Uses the library's default timeout rather than a value chosen here.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT

        End Get
        Set(ByVal Value As TimeSpan)

            ' Do nothing

        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim rpt As New rptDayFinishMoneyPay

        ' Sharing the Site gives the new report the same container as this component.
        rpt.Site = Me.Site

        Return rpt

    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing supplies no customized cache key for any request.
        Dim key As String = Nothing

        Return key

    End Function

#End Region

End Class
