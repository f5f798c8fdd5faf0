Imports GalmelioMais.Core.Extensions.Data

''' <summary>
''' Subreport of R22_Acta, in its footer: the matters discussed and decided (the text of the acta).
''' </summary>
Partial Public Class AssuntosTratadosDeliberados
    Inherits Telerik.Reporting.Report

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub AddSource(items As IEnumerable(Of Formula))
        Me.DataSource = items
    End Sub

    ''' <summary>
    ''' Takes a table with an AssuntosDeliberacoes column, as ImpressoesServicesNew.ImprimirActas gives.
    ''' </summary>
    Public Sub AddSource(source As DataTable)
        AddSource(source.ToTypedList(Of Formula))
    End Sub

    Public Class Formula
        Public Property AssuntosDeliberacoes As String
    End Class
End Class
