' Wraps report P069_RelacaoFaltasInjustificadasPorDiaSemTempo in ICachedReport, pairing fixed
' cache settings with a factory that makes a fresh report on each CreateReport call.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.ComponentModel
Imports System.Drawing


<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedP069_RelacaoFaltasInjustificadasPorDiaSemTempo
    Inherits Component
    Implements ICachedReport
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Always True, and the setter discards its value, so caching cannot be switched off on an
    ''' instance.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            
        End Set
    End Property
    
    ''' <summary>
    ''' Always False; assignments are dropped.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed at CachedReportConstants.DEFAULT_TIMEOUT; assigned values are ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            
        End Set
    End Property
    
    ''' <summary>
    ''' Each call builds a new report and gives it this component's Site, which is Nothing if the
    ''' component is unsited.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As P069_RelacaoFaltasInjustificadasPorDiaSemTempo
        report = New P069_RelacaoFaltasInjustificadasPorDiaSemTempo
        report.Site = Me.Site
        Return report
    End Function
    
    ''' <summary>
    ''' Returns Nothing for every request without reading it, so no custom cache key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
    
End Class
