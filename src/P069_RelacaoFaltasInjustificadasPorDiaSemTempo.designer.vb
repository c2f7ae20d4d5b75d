Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class P069_RelacaoFaltasInjustificadasPorDiaSemTempo
    Inherits ReportClass
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Overrides Property ResourceName() As String
        Get
            Return "P069_RelacaoFaltasInjustificadasPorDiaSemTempo.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            Return "Reports.P069_RelacaoFaltasInjustificadasPorDiaSemTempo.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
End Class
