' Exposes report P071b_MapaFaltasMedidasCorrectivasSemTempo as an ICachedReport, with constant
' cache settings and a factory that returns a new report on each CreateReport call.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.ComponentModel
Imports System.Drawing


<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedP071b_MapaFaltasMedidasCorrectivasSemTempo
    Inherits Component
    Implements ICachedReport
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' True in all cases; the implicit Value passed to Set is dropped.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' False in all cases; the Set block does nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' Returns CachedReportConstants.DEFAULT_TIMEOUT; assignments are ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' Builds a separate report per call and passes along this component's Site, Nothing if the
    ''' component is unsited.
    ''' </summary>
    Public Overridable Function CreateReport As ReportDocument Implements ICachedReport.CreateReport
        Dim report As P071b_MapaFaltasMedidasCorrectivasSemTempo
        report = New P071b_MapaFaltasMedidasCorrectivasSemTempo
        report.Site = Site
        Return report
    End Function
    
    ''' <summary>
    ''' Nothing is returned for every request, so no custom cache key is produced.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
    
End Class
