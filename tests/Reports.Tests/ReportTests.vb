''' <summary>
''' Creates each report type by reflection and checks that its embedded definition has at least one
''' section. It also checks that every property typed exactly as Section returns the section whose
''' Name equals the property's name. Reading ReportDefinition throws if FullResourceName names no
''' resource, which fails the test.
''' </summary>
Public Class ReportTests

    <Theory>
    <InlineData(GetType(Reports.P06_RelacaoHorasLeccionadasDocentesSemTempo))>
    <InlineData(GetType(Reports.P069_RelacaoFaltasInjustificadasPorDiaSemTempo))>
    <InlineData(GetType(Reports.P071_MapaFaltasMedidasCorrectivasSemTempo))>
    <InlineData(GetType(Reports.P071b_MapaFaltasMedidasCorrectivasSemTempo))>
    <InlineData(GetType(Reports.P073_HorasFrequentAlunosAnualMedRecupSemTempo))>
    <InlineData(GetType(Reports.P098_VolumeFormacaoPorTurmaSemTempo))>
    <InlineData(GetType(Reports.P09_RelacaoHorasFrequentadasAlunosSemTempo))>
    Public Sub EachTypedSectionIsTheSectionOfItsName(reportType As Type)
        Dim report As ReportClass = Activator.CreateInstance(reportType)
        Assert.NotEmpty(report.ReportDefinition.Sections)
        For Each sectionProperty In reportType.GetProperties().Where(Function(p) p.PropertyType Is GetType(Section))
            Assert.Equal(sectionProperty.Name, CType(sectionProperty.GetValue(report), Section).Name)
        Next
    End Sub

End Class
