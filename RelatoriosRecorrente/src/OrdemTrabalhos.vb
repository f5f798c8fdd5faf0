Imports GalmelioMais.Core.Extensions.Data

''' <summary>
''' Subreport of R22_Acta: the points of the agenda (ordem de trabalhos) of the meeting, one row each.
''' </summary>
Partial Public Class OrdemTrabalhos
    Inherits Telerik.Reporting.Report

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub AddSource(items As IEnumerable(Of Formula))
        Me.DataSource = items
    End Sub

    ''' <summary>
    ''' Takes the NumeroPonto/DescricaoPonto table of ImpressoesServicesNew.ImprimirActas.
    ''' </summary>
    Public Sub AddSource(source As DataTable)
        AddSource(source.ToTypedList(Of Formula))
    End Sub

    Public Class Formula
        Public Property NumeroPonto As String
        Public Property DescricaoPonto As String
    End Class
End Class
