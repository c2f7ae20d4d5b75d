' Presents report P098_VolumeFormacaoPorTurmaSemTempo via ICachedReport, with fixed cache settings
' and a factory that creates a new report on every CreateReport call.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.ComponentModel
Imports System.Drawing


<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedP098_VolumeFormacaoPorTurmaSemTempo
    Inherits Component
    Implements ICachedReport
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Returns True regardless; the Set block discards Value.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' Returns False regardless; the Set block keeps nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' Always CachedReportConstants.DEFAULT_TIMEOUT, no matter what is assigned.
    ''' </summary>
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' Each call makes its own report and copies this component's Site to it, Nothing if unsited.
    ''' </summary>
    Public Overridable Function CreateReport As ReportDocument Implements ICachedReport.CreateReport
        Dim report As P098_VolumeFormacaoPorTurmaSemTempo
        report = New P098_VolumeFormacaoPorTurmaSemTempo
        report.Site = Site
        Return report
    End Function
    
    ''' <summary>
    ''' Returns Nothing for every request, so no custom cache key is given.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
    
End Class
