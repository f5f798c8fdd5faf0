' Builds GDPR access-log records for student-related views and forwards saving to
' GalmelioServices.RGPD_Helper. Each builder wraps the affected data subject or subjects in
' entities and passes Modulo and a Vistas name. Most overloads funnel through the final BuildLog,
' which adds the acting-user entity from GetEntidadeUtilizador. Callers build a log first and then
' pass it to SaveRGPDLog or SaveRGPDLogs, because the builders do not save anything.
Imports Gizmox.WebGUI.Forms
Imports GalmelioDal
Imports GalmelioDal.DALIDENT
Imports MembershipRolesProfiles.RGPD
Imports RGPD_UI
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Web
Imports System.Web.Routing
Imports System.Web.UI
Imports GalmelioServices.DALDTOs

''' <summary>
''' Adapts this module's callers to GalmelioServices.RGPD_Helper. Every log built here is tagged with
''' Modulo, and the acting user's entity is built from userName, login, idUser and idProfessor.
''' </summary>
Public Class RGPD_Helper
    ''' <summary>
    ''' Passed as the module argument to every GalmelioServices build call in this class.
    ''' </summary>
    Public Const Modulo As String = "TelsaTra"

    ''' <summary>
    ''' View labels recorded in each log; callers pass one of these as vista, and BuildLog_EncEdu,
    ''' BuildLog_Pai and BuildLog_Mae choose theirs here.
    ''' </summary>
    Public Class Vistas
        Public Const AlunoIdentificacao As String = "Aluno-Identificação"
        Public Const AlunoContactos As String = "Aluno-Contactos"
        Public Const AlunoVacinas As String = "Aluno-Vacinas"
        Public Const AlunoFiliacaoPai As String = "Aluno-Pai"
        Public Const AlunoFiliacaoMae As String = "Aluno-Mãe"
        Public Const AlunoEncEducacao As String = "Aluno-Enc. Educacao"

        Public Const AlunoMatricula_EnsinoEspecial As String = "Aluno-Matricula-SinalizaçõesEnsinoEspecial"
        Public Const AlunoMatricula_OutrasSinalizacoes As String = "Aluno-Matricula-OutrasSinalizações"
        Public Const AlunoMatricula_AutSaidaEscola As String = "Aluno-Matricula-AutorizaçãoSaídaEscola"
        Public Const AlunoMatricula_Observacoes As String = "Aluno-Matricula-Observacoes"

        Public Const AlunoMatricula_FichaTransporte As String = "Aluno-Matricula-Ficha de transporte"

    End Class

    ''' <summary>
    ''' These are the only save points; anything returned by a BuildLog method is lost unless it is
    ''' passed here.
    ''' </summary>
    Friend Shared Sub SaveRGPDLog(log As RGPD_Log)
        GalmelioServices.RGPD_Helper.SaveRGPDLog(log)
    End Sub

    Friend Shared Sub SaveRGPDLogs(logs As List(Of RGPD_Log))
        GalmelioServices.RGPD_Helper.SaveRGPDLogs(logs)
    End Sub

    ''' <summary>
    ''' Recebe os dados do utilizador;<br/>
    ''' Cria uma entidade que apresenta os dados do utilizador; (O caller é que sabe se este é autor ou Titular dos Dados);<br/>
    ''' Não chama o save changes;
    ''' </summary>
    <Obsolete("Usar BuildLog_AlunoDadosMatriculas que recebe uma lista de GalmelioServices.IdsAlunoMatricula")> _
    Friend Shared Function BuildLog_AlunoDadosMatriculas(
                                    userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                    ip As String,
                                    vista As String,
                                    idAlunoIdMatricula As List(Of Tuple(Of Integer, Integer))
                                                  ) As RGPD_Log

        ' Builds the user entity here, while the newer overload below expects the caller to supply
        ' it.
        Dim ent As RGPD_LOG_Entidade = GetEntidadeUtilizador(userName, login, idUser, idProfessor)
        Return GalmelioServices.RGPD_Helper.BuildLog_AlunoDadosMatriculas(ip, Modulo, vista, ent, idAlunoIdMatricula)
    End Function

    Friend Shared Function BuildLog_AlunoDadosMatriculas(
                    ip As String,
                    vista As String,
                    idAlunoIdMatricula As List(Of GalmelioServices.IdsAlunoMatricula),
                    entUtilizador As RGPD_LOG_Entidade
                    ) As RGPD_Log
        ' Makes no professor lookup; the entity is used exactly as given, so the caller decides
        ' who is recorded as the actor.
        Return GalmelioServices.RGPD_Helper.BuildLog_AlunoDadosMatriculas(ip, Modulo, vista, entUtilizador, idAlunoIdMatricula)
    End Function

    ''' <summary>
    ''' Recebe os dados do utilizador;<br/>
    ''' Cria uma entidade que apresenta os dados do utilizador; (O caller é que sabe se este é autor ou Titular dos Dados);<br/>
    ''' Não chama o save changes;
    ''' </summary>
    Friend Shared Function BuildLog_AlunoDadosMatricula(
                                  userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                  ip As String,
                                  vista As String,
                                                  idAluno As Integer, idMatricula As Integer
                                                  ) As RGPD_Log

        ' A single student and matricula pair becomes one data-subject entity, which goes through
        ' the single-entity BuildLog.
        Return BuildLog(userName, login, idUser, idProfessor, ip, vista, GalmelioServices.RGPD_Helper.GetEntidadeFromAlunoMatricula(idAluno, idMatricula))
    End Function

    Friend Shared Function BuildLog_EncEdu(
                                    userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                    ip As String, dados As GalmelioServices.DALDTOs.DTOEncEducacao) As RGPD_Log

        ' The guardian entity is built with BdItem.Aluno as its source item.
        Return BuildLog(userName, login, idUser, idProfessor, ip, Vistas.AlunoEncEducacao, GalmelioServices.RGPD_Helper.BuildEntidadeFromEncEdu(dados, GalmelioMais.Core.Shared.BdItem.Aluno))
    End Function

    Friend Shared Function BuildLog_Pai(
                            userName As String, login As String, idUser As Integer, idProfessor As Integer,
                            ip As String, aluno As IdentAluno) As RGPD_Log
        Return BuildLog(userName, login, idUser, idProfessor, ip, Vistas.AlunoFiliacaoPai, GalmelioServices.RGPD_Helper.BuildEntidadeFromPai(aluno))
    End Function

    Friend Shared Function BuildLog_Mae(
                            userName As String, login As String, idUser As Integer, idProfessor As Integer,
                            ip As String, aluno As IdentAluno) As RGPD_Log
        Return BuildLog(userName, login, idUser, idProfessor, ip, Vistas.AlunoFiliacaoMae, GalmelioServices.RGPD_Helper.BuildEntidadeFromMae(aluno))
    End Function

    Friend Shared Function BuildLog_Alunos(
                                userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                ip As String, vista As String,
                                idsAlunos As List(Of Integer)
                                ) As RGPD_Log
        Return BuildLog(userName, login, idUser, idProfessor, ip, vista, GalmelioServices.RGPD_Helper.GetEntidadeFromAlunos(idsAlunos))
    End Function

    Friend Shared Function BuildLog_Aluno(
                                userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                ip As String, vista As String,
                                aluno As IdentAluno
                                ) As RGPD_Log
        Return BuildLog(userName, login, idUser, idProfessor, ip, vista, GalmelioServices.RGPD_Helper.BuildEntidadeFromAluno(aluno))
    End Function

    Friend Shared Function BuildLog(
                                userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                ip As String, vista As String,
                                titularDados As RGPD_LOG_Entidade
                                ) As RGPD_Log
        ' Wraps the single subject in a one-item list so that all paths reach the same final
        ' overload.
        Return BuildLog(userName, login, idUser, idProfessor, ip, vista, {titularDados}.ToList)
    End Function

    Friend Shared Function BuildLog(
                                userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                ip As String, vista As String,
                                titularesDados As List(Of RGPD_LOG_Entidade)
                                ) As RGPD_Log
        ' Supplies an empty details list rather than Nothing.
        Return BuildLog(userName, login, idUser, idProfessor, ip, vista, titularesDados, New List(Of String))

    End Function

    Friend Shared Function BuildLog(
                                userName As String, login As String, idUser As Integer, idProfessor As Integer,
                                ip As String, vista As String,
                                titularesDados As List(Of RGPD_LOG_Entidade),
                                detalhes As List(Of String)
                                ) As RGPD_Log

        ' The user entity is rebuilt for each log, so each call with a professor ID makes a fresh
        ' professor lookup.
        Dim ent As RGPD_LOG_Entidade = GetEntidadeUtilizador(userName, login, idUser, idProfessor)
        Return GalmelioServices.RGPD_Helper.BuildLog(ip, Modulo, vista, ent, titularesDados, detalhes)
    End Function


    ''' <summary>
    ''' Describes the acting user. The professor's tax and ID numbers are added only when
    ''' idProfessor is positive and the lookup finds a professor. For example, idProfessor 0 gives
    ''' an entity with userName, login and idUser, and with empty contributor and ID numbers.
    ''' </summary>
    Friend Shared Function GetEntidadeUtilizador(userName As String, login As String, idUser As Integer, idProfessor As Integer) As RGPD_LOG_Entidade
        Dim NomeP As String = ""
        Dim NumContrib As String = ""
        Dim NumId As String = ""
        If idProfessor > 0 Then
            Dim professor As DTOProfessores = GalmelioServices.EnsinoBasico.ProfessorService.GetProfessor(idProfessor)
            If professor IsNot Nothing Then
                NumContrib = professor.NumeroContribuinte
                NumId = professor.NumID
            End If
        End If

        ' The entity is marked with RGPD_TipoEntidade.Utilizador, whatever role the caller later
        ' gives it.
        Return New RGPD_LOG_Entidade(userName, NumContrib, NumId, "", "", "", idUser, login, NomeP, RGPD_TipoEntidade.Utilizador)

    End Function
End Class
