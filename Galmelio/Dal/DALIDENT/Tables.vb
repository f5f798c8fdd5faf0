' Names of the Ident database's tables, one constant per ActiveRecord class. Tables is a namespace
' holding a module, so that a file importing TelsaTraDAL.DAL too still finds one Tables type.

Namespace GalmelioDal.DALIDENT.Tables

    Public Module TableNames
        Public Const ArquivoIdentificacao As String = "D_ArquivoIdentificacao"
        Public Const BoletimVacina As String = "I_BoletimVacinas"
        Public Const IdentAluno As String = "I_IdentAluno"
        Public Const LigacaoUtilizadorProfessor As String = "D_LigacaoUtilizadorProfessor"
        Public Const Professor As String = "D_Professor"
        Public Const Sala As String = "Sala"
        Public Const TipoVacina As String = "D_TipoVacina"
    End Module

End Namespace
