''' <summary>
''' Does a report viewer's part on the report class or Cached component named on the command line.
''' </summary>
Module Program

    ''' <summary>
    ''' Returns 1 after printing usage when there is not exactly one argument or the name matches no
    ''' usable type in Reports, and returns 0 after printing.
    ''' </summary>
    Function Main(args As String()) As Integer
        Dim found As Type = Nothing
        ' An argument such as X is looked up as Reports.X in the assembly that holds the report
        ' classes, and any other argument count leaves found as Nothing.
        If args.Length = 1 Then found = GetType(Reports.P06_RelacaoHorasLeccionadasDocentesSemTempo).Assembly.GetType("Reports." & args(0))
        Dim report As ReportClass
        ' The cached check comes first, so a component implementing ICachedReport prints its cache
        ' settings and its report comes from CreateReport.
        If found IsNot Nothing AndAlso GetType(ICachedReport).IsAssignableFrom(found) Then
            Dim cached As ICachedReport = Activator.CreateInstance(found)
            Console.WriteLine("IsCacheable: " & cached.IsCacheable)
            Console.WriteLine("ShareDBLogonInfo: " & cached.ShareDBLogonInfo)
            Console.WriteLine("CacheTimeOut: " & cached.CacheTimeOut.ToString())
            ' A null key prints as (none).
            Console.WriteLine("GetCustomizedCacheKey: " & If(cached.GetCustomizedCacheKey(New RequestContext()), "(none)"))
            report = cached.CreateReport()
        ElseIf found IsNot Nothing AndAlso GetType(ReportClass).IsAssignableFrom(found) Then
            report = Activator.CreateInstance(found)
        Else
            Console.Error.WriteLine("usage: dotnet run --project example -- NAME (a report class or Cached component of Reports)")
            Return 1
        End If
        ' Reading ReportDefinition below loads the embedded definition on first use.
        Console.WriteLine("ResourceName: " & report.ResourceName)
        Console.WriteLine("Sections: " & String.Join(", ", report.ReportDefinition.Sections.Select(Function(s) s.Name)))
        ' Ordering by MetadataToken lists the section properties in metadata order, because
        ' GetProperties guarantees no order.
        For Each sectionProperty In report.GetType().GetProperties().Where(Function(p) p.PropertyType Is GetType(Section)).OrderBy(Function(p) p.MetadataToken)
            Console.WriteLine(sectionProperty.Name & ": " & CType(sectionProperty.GetValue(report), Section).Name)
        Next
        Return 0
    End Function

End Module
