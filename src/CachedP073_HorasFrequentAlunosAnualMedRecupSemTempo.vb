' Wraps report P073_HorasFrequentAlunosAnualMedRecupSemTempo in ICachedReport, combining
' unchangeable cache settings with a factory that makes a fresh report each time CreateReport is
' called.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.ComponentModel
Imports System.Drawing


<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedP073_HorasFrequentAlunosAnualMedRecupSemTempo
    Inherits Component
    Implements ICachedReport
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Always True, and the setter throws the value away, so an instance stays cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            
        End Set
    End Property
    
    ''' <summary>
    ''' Always False; the setter stores nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed at CachedReportConstants.DEFAULT_TIMEOUT; a set value is not kept.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            
        End Set
    End Property
    
    ''' <summary>
    ''' A new report is created on each call and given this component's Site, which is Nothing when
    ''' the component is not sited.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As P073_HorasFrequentAlunosAnualMedRecupSemTempo
        report = New P073_HorasFrequentAlunosAnualMedRecupSemTempo
        report.Site = Me.Site
        Return report
    End Function
    
    ''' <summary>
    ''' Returns Nothing without looking at the request, so no custom key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
    
End Class
