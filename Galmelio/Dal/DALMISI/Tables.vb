' Names of the Misi database's tables, one constant per ActiveRecord class. Tables is a namespace
' holding a module, so that a file importing TelsaTraDAL.DAL too still finds one Tables type.

Namespace GalmelioDal.DALMISI.Tables

    Public Module TableNames
        Public Const Concelhos_Misi As String = "Concelhos_Misi"
        Public Const Distritos_Misi As String = "Distritos_Misi"
        Public Const FormacaoAcademica_Misi As String = "FormacaoAcademica_Misi"
        Public Const Freguesias_Misi As String = "Freguesias_Misi"
        Public Const Nacionalidade_Misi As String = "Nacionalidade_Misi"
        Public Const Parentesco_Misi As String = "Parentesco_Misi"
        Public Const Profissao_Misi As String = "Profissao_Misi"
        Public Const SistemaSaude As String = "SistemaSaude"
        Public Const SituacaoEmprego_Misi As String = "SituacaoEmprego_Misi"
        Public Const T_Codigos_Postai As String = "T_Codigos_Postais"
    End Module

End Namespace
