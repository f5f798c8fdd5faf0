' Holds a flat set of auto-implemented properties, one image and the rest strings, with no logic
' or validation, so callers may set and read them in any order.
Namespace R32
Public Class Formula

    ''' <summary>
    ''' Stores the assigned Image reference as is; this class neither copies nor disposes it.
    ''' </summary>
    Public Property ImagemPOPH As Drawing.Image
    Public Property Aluno As String
    Public Property Folha As String
    Public Property Ano As String
    Public Property Ano_Conclusao As String
    Public Property Cargo_Titular_Orgao_Admn As String
    Public Property CargoDireccao As String
    Public Property CargoServicosAdministrativos As String
    Public Property Classif_Final As String
    Public Property Curso As String
    Public Property CursoTxt As String
    ''' <summary>
    ''' Day, month and year are plain strings, so no date checks apply.
    ''' </summary>
    Public Property Dia As String
    Public Property Doc_aluno As String
    Public Property Escola As String
    Public Property Localidade As String
    Public Property Mes As String
    Public Property Num_Doc_Aluno As String
    Public Property numero As String
    Public Property PortariaCurso As String
    Public Property Titular_Orgao_Admn As String
    Public Property ValidadeBI As String

End Class
End Namespace
