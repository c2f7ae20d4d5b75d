' Stand-in for the Crystal Reports engine: a report's definition is its embedded .rpt, read here in
' its plainest form, plain text with one section name a line, in report order.

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private _reportDefinition As ReportDefinition

        Public Overridable Property FullResourceName As String

        ''' <summary>Read when first needed from the manifest resource that FullResourceName names,
        ''' in the report class's own assembly.</summary>
        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                If _reportDefinition Is Nothing Then
                    _reportDefinition = New ReportDefinition(Me.GetType().Assembly, FullResourceName)
                End If
                Return _reportDefinition
            End Get
        End Property

    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String

        Public Overridable Property NewGenerator As Boolean

    End Class

    Public Class ReportDefinition

        Public ReadOnly Property Sections As New List(Of Section)

        Public Sub New(assembly As Assembly, resourceName As String)
            Dim stream As Stream = assembly.GetManifestResourceStream(resourceName)
            If stream Is Nothing Then
                Throw New MissingManifestResourceException("Report definition " & resourceName & " is not in " & assembly.GetName().Name)
            End If
            Using reader As New StreamReader(stream)
                For Each name As String In reader.ReadToEnd().Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries Or StringSplitOptions.TrimEntries)
                    Sections.Add(New Section(name))
                Next
            End Using
        End Sub

    End Class

    Public Class Section

        Public ReadOnly Property Name As String

        Public Sub New(name As String)
            Me.Name = name
        End Sub

    End Class

End Namespace
