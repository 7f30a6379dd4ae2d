''' <summary>
''' qrcod_mail is a typed Crystal Reports class tied to the embedded report resource
''' salao.qrcod_mail.rpt. PictureBox2_Click creates it and hands it the padded label table. Its
''' Section1 to Section5 properties expose the definition's first five sections by zero-based
''' position. The setters of its overridden properties ignore assignments, so each one always
''' reports its fixed value. Cachedqrcod_mail implements ICachedReport so a report cache can build
''' new qrcod_mail instances itself and receive fixed caching settings.
''' </summary>
Public Class qrcod_mail
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The engine uses this name, together with FullResourceName, to find the embedded .rpt.
    ''' Assigning it has no effect.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "qrcod_mail.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always reports true. Any assigned value is discarded.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The namespace-qualified resource name, salao.qrcod_mail.rpt, under which the report file is
    ''' embedded in the assembly.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "salao.qrcod_mail.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    '''<summary>
    '''Get a reference to "Section1"
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section1 to Section5 read positions 0 to 4 of ReportDefinition.Sections. A
            ' definition with fewer sections fails on the missing index.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    '''<summary>
    '''Get a reference to "Section2"
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    '''<summary>
    '''Get a reference to "Section3"
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    '''<summary>
    '''Get a reference to "Section4"
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    '''<summary>
    '''Get a reference to "Section5"
    '''</summary>
    <System.ComponentModel.BrowsableAttribute(false),  _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class Cachedqrcod_mail
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Marks the report as cacheable. Writes are ignored.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Reports false for sharing database logon information, and assignments do not change it.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Uses the library's default cache timeout constant and ignores any attempt to change
            ' it.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a fresh report instance and passes this component's Site on to it.
        Dim rpt As qrcod_mail = New qrcod_mail
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing, so no request-specific cache key is supplied.
        Dim key As String = Nothing
        key = Nothing
        Return key
    End Function
End Class
