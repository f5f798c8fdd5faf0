Namespace Services
Partial Public Class ImpressoesServicesNew
    ''' <summary>The module situations of recurrent habilitations (used by the printed maps).</summary>
    Private ReadOnly Property SituacaoModuloService As New SituacaoModuloService
End Class
End Namespace
