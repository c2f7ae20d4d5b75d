''' <summary>
''' Checks each Cached component in the list against the report type it is paired with, covering
''' both the cache settings a viewer reads and how CreateReport builds reports. The component must
''' report itself as cacheable, with no shared database logon, the default one-hour timeout and no
''' custom key. Each CreateReport call must give a new instance of the paired type. That report has
''' no Site until the component is added to a container, and after that it carries the component's
''' Site.
''' </summary>
Public Class CachedReportTests

    <Theory>
    <InlineData(GetType(Reports.CachedP06_RelacaoHorasLeccionadasDocentesSemTempo), GetType(Reports.P06_RelacaoHorasLeccionadasDocentesSemTempo))>
    <InlineData(GetType(Reports.CachedP069_RelacaoFaltasInjustificadasPorDiaSemTempo), GetType(Reports.P069_RelacaoFaltasInjustificadasPorDiaSemTempo))>
    <InlineData(GetType(Reports.CachedP071_MapaFaltasMedidasCorrectivasSemTempo), GetType(Reports.P071_MapaFaltasMedidasCorrectivasSemTempo))>
    <InlineData(GetType(Reports.CachedP071b_MapaFaltasMedidasCorrectivasSemTempo), GetType(Reports.P071b_MapaFaltasMedidasCorrectivasSemTempo))>
    <InlineData(GetType(Reports.CachedP073_HorasFrequentAlunosAnualMedRecupSemTempo), GetType(Reports.P073_HorasFrequentAlunosAnualMedRecupSemTempo))>
    <InlineData(GetType(Reports.CachedP098_VolumeFormacaoPorTurmaSemTempo), GetType(Reports.P098_VolumeFormacaoPorTurmaSemTempo))>
    Public Sub ViewerGetsANewReportCarryingTheSite(cachedType As Type, reportType As Type)
        Dim cached As ICachedReport = Activator.CreateInstance(cachedType)
        Assert.True(cached.IsCacheable)
        Assert.False(cached.ShareDBLogonInfo)
        Assert.Equal(CachedReportConstants.DEFAULT_TIMEOUT, cached.CacheTimeOut)
        Assert.Null(cached.GetCustomizedCacheKey(New RequestContext()))

        Dim first As ReportDocument = cached.CreateReport()
        Assert.IsType(reportType, first)
        Assert.Null(first.Site)
        ' This compares against a second call, so CreateReport cannot be handing back one stored
        ' report each time.
        Assert.NotSame(first, cached.CreateReport())

        Using container As New Container()
            container.Add(CType(cached, IComponent))
            Assert.NotNull(CType(cached, IComponent).Site)
            Assert.Same(CType(cached, IComponent).Site, cached.CreateReport().Site)
        End Using
    End Sub

End Class
