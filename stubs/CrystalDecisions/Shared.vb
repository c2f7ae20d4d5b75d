' Stand-in for the Crystal Reports engine: the request a viewer hands to a cached report, and the
' type whose namespace holds the toolbox bitmap report.bmp (a blank 16x16 placeholder).

Namespace CrystalDecisions.Shared

    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class

End Namespace
