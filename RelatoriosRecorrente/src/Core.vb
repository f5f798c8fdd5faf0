Imports Telerik.Reporting

''' <summary>
''' Shared entry points of the Recorrente reports, imported as Relatorios.Recorrente.Core.
''' </summary>
Public Module Core
    ''' <summary>
    ''' Fills the school name, company, licensed-school footer and logos of rpt from DadosComuns.Escola.
    ''' </summary>
    Public Sub SetDadosComuns(rpt As Report)
        Utils.SetDadosComuns(rpt)
    End Sub
End Module
