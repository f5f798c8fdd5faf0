' Names of the Imagens database's tables, one constant per ActiveRecord class. Tables is a namespace
' holding a module, so that a file importing TelsaTraDAL.DAL too still finds one Tables type.

Namespace GalmelioDal.DALIMAGENS.Tables

    Public Module TableNames
        Public Const AnexosNotificacoesProfessore As String = "AnexosNotificacoesProfessores"
        Public Const DocumentosAluno As String = "DocumentosAluno"
        Public Const DocumentosSumariosRecorrente As String = "DocumentosSumariosRecorrente"
        Public Const Imagem As String = "Imagem"
        Public Const LogotiposRelatoriosRecorrente As String = "LogotiposRelatoriosRecorrente"
    End Module

End Namespace
