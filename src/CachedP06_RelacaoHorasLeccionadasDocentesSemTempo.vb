' Serves report P06_RelacaoHorasLeccionadasDocentesSemTempo through ICachedReport, with hard-wired
' cache settings and a factory that builds a new report document for every CreateReport call.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.ComponentModel
Imports System.Drawing

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedP06_RelacaoHorasLeccionadasDocentesSemTempo
    
    Inherits Component
    Implements ICachedReport
    
    Public Sub New()
        MyBase.New()
    End Sub
    
    ''' <summary>
    ''' Returns True in every case; the setter ignores whatever is assigned.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            
        End Set
    End Property
    
    ''' <summary>
    ''' Hard-wired to False; the setter keeps nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            
        End Set
    End Property
    
    ''' <summary>
    ''' Always CachedReportConstants.DEFAULT_TIMEOUT, whatever value was assigned.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            
        End Set
    End Property
    
    ''' <summary>
    ''' No report instance is reused: a new one is made per call, and it inherits this component's
    ''' Site, or Nothing when there is none.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As P06_RelacaoHorasLeccionadasDocentesSemTempo
        report = New P06_RelacaoHorasLeccionadasDocentesSemTempo
        report.Site = Me.Site
        Return report
    End Function
    
    ''' <summary>
    ''' The request is not read and Nothing is returned, so no key of its own is offered.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Return Nothing
    End Function
    
End Class
