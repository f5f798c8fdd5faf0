' Loads the working state for the current user and school into UserHelper: the active school year
' and its period dates, the user's roles and linked teacher, the school's configuration flags, its
' name, address and codes, the active recovery season and the report logos.
' CarregaVariaveisGlobais drives the whole load. It calls PreencheDadosUtilizador (only for users
' who are not Galmelio program users), then CarregaLogotiposRelatorios, then
' EstelisaComponentesExternos. Later steps read UserHelper values set by earlier ones, such as
' AnoLectivoInteiro and IDDaEscola. Most values are copied only when their column has a value, so
' a Null column leaves whatever UserHelper already held.
Imports TelsaTraDAL
Imports GalmelioServices
Imports RecorrenteService.Services
Imports Gizmox.WebGUI.Forms
Imports TelsaTra.UserHelper
Imports System
Imports System.Linq
Imports System.Collections.Generic
Imports System.Web

Namespace Vars
    ''' <summary>
    ''' Has only Shared members, so it is used without an instance; the state it loads is written
    ''' into UserHelper or into the two Shared fields at the end.
    ''' </summary>
    Public Class Variaveis


        ''' <summary>
        ''' Cadeia de ligação ao servidor onde está a Base de Dados de Utilizadores
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function UtilizadoresCnnStr() As String
            ' Reads the ConexaoUtilizadores key from the application settings; when the key is
            ' absent the result is Nothing, so any connection built from it needs the key
            ' configured.
            Return Configuration.ConfigurationManager.AppSettings("ConexaoUtilizadores")
        End Function

        ''' <summary>
        ''' Método que corrige as datas dos períodos que vêem Null da configuração
        ''' </summary>
        ''' <remarks>Utliza variáveis de Ano lectivo MISI</remarks>
        Public Shared Sub CarregaVariaveisGlobais()
            'Previne que por engano no M Manobras ou no M Carga inicial da Faltas ou por qualquer outro problema haja dados a 0 (ANo lectivo corrente) 
            Dim serv As New RecorrenteService.Services.AnoLectivoService
            Dim servEscola As New RecorrenteService.Services.EscolaService
            Dim servUtil As New RecorrenteService.Services.UtilService
            ' The active year is looked up for the value IDDaEscola holds on entry, before it is
            ' set to 1 below; when no record is found cur.IsNew is True and every year and period
            ' value in UserHelper keeps what it held before.
            Dim cur As DAL.AnoLectivo = New DAL.AnoLectivo(serv.DaPKAnoLectivoActivo(UserHelper.IDDaEscola))
            If cur.IsNew = False Then
                UserHelper.AnoLectivoInteiro = cur.Ano
                UserHelper.AnoLectivoTexto = cur.AnoLectivoX
                UserHelper.AnoLectivoPeriodoActivo = cur.PeriodoActivo
                ' Each period date is copied only when its column has a value, so a Null date
                ' leaves the earlier UserHelper date in place instead of clearing it.
                If cur.P1DataInicioHasValue Then UserHelper.AnoLectivoInicio1Periodo = cur.P1DataInicio
                If cur.P1DataFimHasValue Then UserHelper.AnoLectivoFim1Periodo = cur.P1DataFim
                If cur.P2DataInicioHasValue Then UserHelper.AnoLectivoInicio2Periodo = cur.P2DataInicio
                If cur.P2DataFimHasValue Then UserHelper.AnoLectivoFim2Periodo = cur.P2DataFim
                If cur.P3DataInicioHasValue Then UserHelper.AnoLectivoInicio3Periodo = cur.P3DataInicio
                If cur.P3DataFimHasValue Then UserHelper.AnoLectivoFim3Periodo = cur.P3DataFim
                ' True only when both the first period's start and the third period's end are set;
                ' for example P1 start filled with P3 end Null gives False, whatever the other
                ' four dates hold.
                UserHelper.TemDatasPeriodoPreenchdias = cur.P1DataInicioHasValue AndAlso cur.P3DataFimHasValue
            End If
            ' Only periods 1 to 3 get a label; any other value, such as one left over when no year
            ' was found, leaves AnoLectivoPeriodoActivoTexto unchanged.
            Select Case UserHelper.AnoLectivoPeriodoActivo
                Case 1
                    UserHelper.AnoLectivoPeriodoActivoTexto = "1º Período"
                Case 2
                    UserHelper.AnoLectivoPeriodoActivoTexto = "2º Período"
                Case 3
                    UserHelper.AnoLectivoPeriodoActivoTexto = "3º Período"
            End Select

            ' From here on every lookup (roles step, configuration, school record, recovery season
            ' and logos) uses school 1, whatever value was used for the year lookup above.
            UserHelper.IDDaEscola = 1

            ' Roles and the linked teacher are loaded only for users who are not Galmelio program
            ' users.
            If UserHelper.TipoUtilizadorProgramaGalmelio = False Then
                ' The user name comes from the session key MyUserName, so this branch needs a live
                ' HttpContext with that value set; it drives both the role list and the membership
                ' lookup, whose ProviderUserKey is cast to Integer as the user's key.
                Dim UserName = CStr(HttpContext.Current.Session("MyUserName"))
                Dim Roles() As String = System.Web.Security.Roles.GetRolesForUser(UserName)

                Dim currentUser As System.Web.Security.MembershipUser = (New GalmelioMembership).GetUser(UserName)
                PreencheDadosUtilizador(Roles, UserName, CInt(currentUser.ProviderUserKey))
            End If
            'Dados do SIGE
            Dim cnf As New DAL.Configuracao(DAL.Configuracao.Columns.Fk_Escola, UserHelper.IDDaEscola)
            ' With no configuration row for the school a fixed set of defaults is applied; the
            ' SMTP settings, update address, licence flag and hours-based summaries flag are not
            ' touched in this branch, so they keep earlier values.
            If cnf.IsNew Then
                UserHelper.NumPautaTurmaProcesso = True
                UserHelper.OrdemPautaAlfabetica = True
                UserHelper.ConfigTotalFaltasPorAnoLectivo = True
                UserHelper.EscolaTemProgramaGestRec = False
                UserHelper.EscolaUsaProgramaWinGA = False
                UserHelper.ConfigLimiteMaximoDiasSumarios = 0
                UserHelper.ConfigMarcacaoFaltasSumarioObrigatorio = False
                UserHelper.ConfigOrdemNAturalModulos = False
                UserHelper.ProfessorPodeApagarSumario = False
                UserHelper.EscolaUsaGamaIPS = False
                UserHelper.ConfigSumariosPeloHorarios = False
                UserHelper.ProfessorPodeApagarFaltas = False
                UserHelper.EscolaUsaProgramaSIGE2 = False
                UserHelper.EscolaUsaProgramaSIGE3 = False
                UserHelper.Sige3EnderecoWebService = ""
                UserHelper.UsaOrdemNaTurma = False
                UserHelper.UsaAvaliacoesNegativas = False
            Else
                ' Values without a HasValue or Nothing check are copied directly; each guarded one
                ' below keeps whatever UserHelper held before when its column is Null.
                UserHelper.UsaOrdemNaTurma = cnf.OrdemTurmaPeloNumeroMatricula
                UserHelper.NumPautaTurmaProcesso = cnf.NumeroNaPautaProcesso
                UserHelper.ConfigTotalFaltasPorAnoLectivo = cnf.TotalFaltasPorAnoLectivo
                UserHelper.EscolaUsaProgramaWinGA = cnf.UsaProgramaWinga
                ' GestRec counts as present when either of the two GestRec flags is set.
                UserHelper.EscolaTemProgramaGestRec = cnf.UsaProgramaGestRec Or cnf.UsaProgramaGestRecP
                UserHelper.UsaAvaliacoesNegativas = cnf.LancamentoAvaliacoesNegativas


                ' String columns are tested only against Nothing, so an empty string stored in the
                ' table does replace an earlier value.
                If cnf.Smtp IsNot Nothing Then UserHelper.EmailSMTP = cnf.Smtp
                If cnf.LoginSMTP IsNot Nothing Then UserHelper.EmailLoginSMTP = cnf.LoginSMTP
                If cnf.PasswSMTP IsNot Nothing Then UserHelper.EmailPasswSMTP = cnf.PasswSMTP
                If cnf.PortaSMTP IsNot Nothing Then UserHelper.EmailPortaSMTP = cnf.PortaSMTP
                If cnf.SMTPEnableSSLHasValue Then UserHelper.EmailEnableSSL = cnf.SMTPEnableSSL
                If cnf.SMTPUseDefaultCredentialsHasValue Then UserHelper.EmailUseDefaultCredentials = cnf.SMTPUseDefaultCredentials
                If cnf.NumeroMaximoDiasParaFazerSumarioHasValue Then UserHelper.ConfigLimiteMaximoDiasSumarios = cnf.NumeroMaximoDiasParaFazerSumario
                UserHelper.ConfigMarcacaoFaltasSumarioObrigatorio = cnf.SumariosObrigatoriosFaltas
                UserHelper.ConfigOrdemNAturalModulos = cnf.OrdemNaturalModulos
                If cnf.EnderecoHTTP IsNot Nothing Then UserHelper.EnderecoHTTPActualizacoes = cnf.EnderecoHTTP
                If cnf.MostraLicencaNosRelatoriosHasValue Then UserHelper.MostraLicencaNosRelatorios = cnf.MostraLicencaNosRelatorios
                If cnf.SumariosPorHoraInicioFimHasValue Then UserHelper.SumariosPorHoraInicioFim = cnf.SumariosPorHoraInicioFim
                If cnf.ProfessorPodeApagarSumarioHasValue Then UserHelper.ProfessorPodeApagarSumario = cnf.ProfessorPodeApagarSumario
                If cnf.OrdemPautasAlfabeticaHasValue Then UserHelper.OrdemPautaAlfabetica = cnf.OrdemPautasAlfabetica
                If cnf.UsarGamaIPsHasValue Then UserHelper.EscolaUsaGamaIPS = cnf.UsarGamaIPs
                If cnf.SumariosPeloHorarioHasValue Then UserHelper.ConfigSumariosPeloHorarios = cnf.SumariosPeloHorario
                If cnf.ProfessorPodeApagarFaltasHasValue Then UserHelper.ProfessorPodeApagarFaltas = cnf.ProfessorPodeApagarFaltas
                If cnf.UsaProgramaSIGE2HasValue Then UserHelper.EscolaUsaProgramaSIGE2 = cnf.UsaProgramaSIGE2
                If cnf.UsaProgramaSIGE3HasValue Then UserHelper.EscolaUsaProgramaSIGE3 = cnf.UsaProgramaSIGE3
                If cnf.WebServiceSIGE3 IsNot Nothing Then UserHelper.Sige3EnderecoWebService = cnf.WebServiceSIGE3
                If cnf.LancamentoAvaliacoesNegativasHasValue Then UserHelper.UsaAvaliacoesNegativas = cnf.LancamentoAvaliacoesNegativas




            End If

            UserHelper.ValorFormulaParaMinutosTempoLectivo = servUtil.DaValorFormulaParaMinutosTempoLectivo(UserHelper.IDDaEscola)
            ' The school record supplies the print name, officials and contact data; each linked
            ' table below is read only when its foreign key has a value, and its text is used only
            ' when that record exists.
            Dim escola As New DAL.Escola(UserHelper.IDDaEscola)
            UserHelper.EscolaNomeEscolaImpressao = escola.NomeImpressao
            UserHelper.EscolaNomePresidente = escola.NomeOrgaoGestao
            UserHelper.EscolaNomeChefeServicos = escola.NomeServicosAdm
            UserHelper.EscolaMoradaEscola = escola.Morada
            If escola.Fk_OrgaoGestaoHasValue Then
                Dim OrgaoGestao As New DAL.OrgaoGestao(escola.Fk_OrgaoGestao)
                If OrgaoGestao.IsNew = False Then
                    UserHelper.EscolaNomeCargoOrgaoGestao = OrgaoGestao.Descricao
                End If
            End If
            If escola.Fk_ServicosAdmHasValue Then
                Dim ServAdmin As New DAL.Sae(escola.Fk_ServicosAdm)
                If ServAdmin.IsNew = False Then
                    UserHelper.EscolaNomeCargoChefeServicos = ServAdmin.Descricao
                End If
            End If
            If escola.Fk_CodigoPostalHasValue Then
                Dim codPostal As New GalmelioDal.DALMISI.T_Codigos_Postai(escola.Fk_CodigoPostal)
                If codPostal.IsNew = False Then
                    Dim Codigo As String = ""
                    Dim CodigoPostal3 As String = ""
                    Dim Localidade As String = ""
                    Dim CodigoPostal As String = ""
                    ' Each part is taken only when it is not DBNull, so a missing part becomes
                    ' empty text, and CP3 adds a dash only when present; for example Codigo 1000,
                    ' CP3 123 and Localidade Lisboa give 1000-123 Lisboa, while an empty CP3 gives
                    ' 1000 Lisboa.
                    If codPostal.Codigo IsNot DBNull.Value Then Codigo = codPostal.Codigo
                    If codPostal.CP3 IsNot DBNull.Value Then CodigoPostal3 = codPostal.CP3
                    If codPostal.Localidade IsNot DBNull.Value Then Localidade = codPostal.Localidade
                    CodigoPostal = Codigo
                    If CodigoPostal3 <> "" Then CodigoPostal = CodigoPostal & "-" & CodigoPostal3
                    ' The space and locality are always appended, so an empty locality leaves a
                    ' trailing space.
                    CodigoPostal = CodigoPostal & " " & Localidade
                    UserHelper.EscolaCodigoPostalEscola = CodigoPostal

                End If
            End If
            UserHelper.EscolaTelefoneEscola = escola.Telefone
            UserHelper.EscolaTelemovelEscola = escola.Telemovel
            UserHelper.EscolaFaxEscola = escola.Fax
            UserHelper.EscolaEmailEscola = escola.Email
            If escola.Fk_FreguesiaHasValue Then
                Dim Freguesia As New GalmelioDal.DALMISI.Freguesias_Misi(escola.Fk_Freguesia)
                If Freguesia.IsNew = False Then
                    UserHelper.EscolaFreguesiaEscola = Freguesia.Freguesia
                End If
            End If
            If escola.Fk_ConcelhoHasValue Then
                Dim Concelho As New GalmelioDal.DALMISI.Concelhos_Misi(escola.Fk_Concelho)
                If Concelho.IsNew = False Then
                    UserHelper.EscolaConcelhoEscola = Concelho.Concelho
                End If
            End If
            If escola.Fk_DistritoHasValue Then
                Dim Distrito As New GalmelioDal.DALMISI.Distritos_Misi(escola.Fk_Distrito)
                If Distrito.IsNew = False Then
                    UserHelper.EscolaDistritoEscola = Distrito.Distrito
                End If
            End If
            ' The NIF is turned into text only when present; otherwise EscolaNumeroNIF keeps its
            ' earlier value.
            If escola.NifHasValue Then UserHelper.EscolaNumeroNIF = CStr(escola.Nif)

            ' Only a school explicitly marked private reads its name and MISI code from the
            ' private schools table and service call; a False or a Null flag both use the public
            ' MISI table.
            If escola.EscolaPrivadaHasValue Then
                If escola.EscolaPrivada = True Then
                    Dim EscPriv As New DAL.EscolasPrivadoMISI(escola.Fk_EscolaMISI)
                    UserHelper.EscolaNomeEscola = EscPriv.Designacao
                    UserHelper.EscolaCodigoEscolaMISI = servEscola.DaCodigoEscolaPrivadaMISI(escola.Fk_EscolaMISI)
                Else
                    Dim Esc As New DAL.EscolasMISI(escola.Fk_EscolaMISI)
                    UserHelper.EscolaNomeEscola = Esc.Nome
                    UserHelper.EscolaCodigoEscolaMISI = servEscola.DaCodigoEscolaMISI(escola.Fk_EscolaMISI)
                End If
            Else
                Dim Esc As New DAL.EscolasMISI(escola.Fk_EscolaMISI)
                UserHelper.EscolaNomeEscola = Esc.Nome
                UserHelper.EscolaCodigoEscolaMISI = servEscola.DaCodigoEscolaMISI(escola.Fk_EscolaMISI)
            End If
            ' When the flag is Null, EscolaImprimeFreguesiaMapas keeps its earlier value, and that
            ' value decides below whether maps print the parish or the municipality.
            If escola.ImprimeFreguesiaNosMapasHasValue Then
                UserHelper.EscolaImprimeFreguesiaMapas = escola.ImprimeFreguesiaNosMapas
            End If
            If UserHelper.EscolaImprimeFreguesiaMapas Then
                UserHelper.EscolaConcelhoFreguesiaImprimir = UserHelper.EscolaFreguesiaEscola
            Else
                UserHelper.EscolaConcelhoFreguesiaImprimir = UserHelper.EscolaConcelhoEscola
            End If

            ' Takes the first recovery season whose Activo is not zero for the year loaded at the
            ' start, or Nothing when none matches, so this must run after the year lookup.
            UserHelper.EpocaActiva = (From s In DAL.DB.Select() _
                                      .From(DAL.EpocaRecuperacao.Schema) _
                                      .Where(DAL.EpocaRecuperacao.Columns.Activo).IsNotEqualTo(0).And(DAL.EpocaRecuperacao.Columns.Ano).IsEqualTo(UserHelper.AnoLectivoInteiro) _
                                      .ExecuteAsCollection(Of DAL.EpocaRecuperacaoCollection)()).FirstOrDefault

            ' Logos and licence text come after the school data because the licence text uses
            ' EscolaNomeEscolaImpressao; when the licence flag is False both report text values
            ' are left as they were.
            CarregaLogotiposRelatorios(UserHelper.IDDaEscola)
            If UserHelper.MostraLicencaNosRelatorios = True Then
                UserHelper.NomeEmpresaNosRelatorios = "Galmelio +AZ"
                UserHelper.LicenciadoNosRelatorios = "Licenciado a " & UserHelper.EscolaNomeEscolaImpressao
            End If

            ' Icon setup runs last and reads none of the values loaded above.
            EstelisaComponentesExternos()
        End Sub

        ''' <summary>
        ''' Builds a new one-row table of image columns for report headers and footers and stores it
        ''' in UserHelper.LogotiposRelatoriosDataTable, replacing any table from an earlier call.
        ''' </summary>
        Public Shared Sub CarregaLogotiposRelatorios(Escola As Integer)
            Dim servImagens As New RecorrenteService.Services.ImagensService
            Dim collImagens As New GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente(GalmelioDal.DALIMAGENS.LogotiposRelatoriosRecorrente.Columns.Fk_Escola, Escola)

            ' Every later line reads its images from this single object, returned by the images
            ' service for the given school.
            UserHelper.LogotiposRelatoriosProfissional = servImagens.DaLogotiposRelatoriosByte(Escola)

            UserHelper.LogotiposRelatoriosDataTable = New Data.DataTable
            ' Column order matters: Rows.Add below fills values by position, so a column added,
            ' removed or moved here must be matched there.
            With UserHelper.LogotiposRelatoriosDataTable.Columns
                .Add("MinisterioEducacao", GetType(Byte()))
                .Add("MinisterioTrabalho", GetType(Byte()))
                .Add("Direita", GetType(Byte()))
                .Add("Esquerda", GetType(Byte()))
                .Add("Rodape", GetType(Byte()))
                .Add("SoMinisterioEducacao", GetType(Byte()))
                .Add("SoMinisterioTrabalho", GetType(Byte()))
                .Add("Centro", GetType(Byte()))                     'Ministerios
                .Add("EscolaCentro", GetType(Byte()))
                .Add("EscolaDireita", GetType(Byte()))
                .Add("EscolaEsquerda", GetType(Byte()))
            End With
            Dim ImagemEscolaDireita As Byte() = Nothing
            Dim ImagemEscolaEsquerda As Byte() = Nothing
            ' The school logo goes into exactly one side column, chosen by LogotipoEscola_Direita;
            ' the other side stays Nothing.
            If UserHelper.LogotiposRelatoriosProfissional.LogotipoEscola_Direita Then
                ImagemEscolaDireita = UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola
            Else
                ImagemEscolaEsquerda = UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola
            End If


            ' True only when both ministry logos exist; then both SoMinisterio columns are left
            ' empty. When either is missing, each SoMinisterio column gets its own logo, for
            ' example ME present and MT absent give SoMinisterioEducacao = ME and
            ' SoMinisterioTrabalho = Nothing.
            Dim TemMeMt As Boolean = UserHelper.LogotiposRelatoriosProfissional.Logotipo_ME IsNot Nothing And UserHelper.LogotiposRelatoriosProfissional.Logotipo_MT IsNot Nothing
            With UserHelper.LogotiposRelatoriosDataTable
                ' Beyond the side columns, Rodape takes the FSE logo, Centro repeats the ME logo,
                ' EscolaCentro takes the school logo whatever its side, and EscolaDireita and
                ' EscolaEsquerda repeat the side values.
                .Rows.Add(UserHelper.LogotiposRelatoriosProfissional.Logotipo_ME, UserHelper.LogotiposRelatoriosProfissional.Logotipo_MT, ImagemEscolaDireita, ImagemEscolaEsquerda, UserHelper.LogotiposRelatoriosProfissional.Logotipo_FSE,
                          IIf(TemMeMt, Nothing, UserHelper.LogotiposRelatoriosProfissional.Logotipo_ME), IIf(TemMeMt, Nothing, UserHelper.LogotiposRelatoriosProfissional.Logotipo_MT), UserHelper.LogotiposRelatoriosProfissional.Logotipo_ME, UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola,
                          ImagemEscolaDireita, ImagemEscolaEsquerda)
                ' AcceptChanges leaves the row in the Unchanged state, so code that inspects row
                ' state sees no pending addition.
                .AcceptChanges()
            End With
        End Sub

        ''' <summary>
        ''' Preenche variáveis referentes ao Utizador autenticado actualmente no Programa que pode ser:
        ''' - Programa Membership
        ''' - ou outro Programa que esteja autenticado no M_Gest, neste caso a autenticação é feita pelo SubSistema Gestão/Membership
        ''' </summary>
        ''' <param name="ListaTipoUtilizador"></param>
        ''' <remarks></remarks>
        Private Shared Sub PreencheDadosUtilizador(ListaTipoUtilizador() As String, userName As String, PKUtilizador As Integer)
            ' The flags are cleared first so that only roles from the current list stay True.
            ' TipoTipoUtilizadorPrograma is also cleared, so it lists only the roles from the
            ' current list.
            UserHelper.TipoTipoUtilizadorPrograma = ""
            UserHelper.TipoUtilizadorProgramaAdministrador = False
            UserHelper.TipoUtilizadorProgramaProfessor = False
            UserHelper.TipoUtilizadorProgramaServicos = False
            UserHelper.TipoUtilizadorProgramaExecutivo = False
            UserHelper.TipoUtilizadorProgramaContabilidade = False
            ' Each role is matched regardless of case through ToUpper, and the text joins matched
            ' roles with a slash in this fixed order, not the input order; for example roles
            ' pessoal docente and Supervisor give Supervisor/Pessoal Docente.
            If (From x In ListaTipoUtilizador.ToList Where x.ToUpper = "SUPERVISOR").Any Then
                UserHelper.TipoUtilizadorProgramaAdministrador = True
                If Trim(UserHelper.TipoTipoUtilizadorPrograma) = "" Then
                    UserHelper.TipoTipoUtilizadorPrograma = "Supervisor"
                Else
                    UserHelper.TipoTipoUtilizadorPrograma = UserHelper.TipoTipoUtilizadorPrograma & "/Supervisor"
                End If
            End If
            If (From x In ListaTipoUtilizador.ToList Where x.ToUpper = "PESSOAL ADMINISTRATIVO").Any Then
                UserHelper.TipoUtilizadorProgramaServicos = True
                If Trim(UserHelper.TipoTipoUtilizadorPrograma) = "" Then
                    UserHelper.TipoTipoUtilizadorPrograma = "Pessoal Administrativo"
                Else
                    UserHelper.TipoTipoUtilizadorPrograma = UserHelper.TipoTipoUtilizadorPrograma & "/Pessoal Administrativo"
                End If
            End If
            If (From x In ListaTipoUtilizador.ToList Where x.ToUpper = "CONTABILIDADE").Any Then
                UserHelper.TipoUtilizadorProgramaContabilidade = True
                If Trim(UserHelper.TipoTipoUtilizadorPrograma) = "" Then
                    UserHelper.TipoTipoUtilizadorPrograma = "Contabilidade"
                Else
                    UserHelper.TipoTipoUtilizadorPrograma = UserHelper.TipoTipoUtilizadorPrograma & "/Contabilidade"
                End If
            End If
            ' The role is matched under the name CONCELHO EXECUTIVO, while the text appended is
            ' Conselho Executivo.
            If (From x In ListaTipoUtilizador.ToList Where x.ToUpper = "CONCELHO EXECUTIVO").Any Then
                UserHelper.TipoUtilizadorProgramaExecutivo = True
                If Trim(UserHelper.TipoTipoUtilizadorPrograma) = "" Then
                    UserHelper.TipoTipoUtilizadorPrograma = "Conselho Executivo"
                Else
                    UserHelper.TipoTipoUtilizadorPrograma = UserHelper.TipoTipoUtilizadorPrograma & "/Conselho Executivo"
                End If
            End If
            If (From x In ListaTipoUtilizador.ToList Where x.ToUpper = "PESSOAL DOCENTE").Any Then
                UserHelper.TipoUtilizadorProgramaProfessor = True
                If Trim(UserHelper.TipoTipoUtilizadorPrograma) = "" Then
                    UserHelper.TipoTipoUtilizadorPrograma = "Pessoal Docente"
                Else
                    UserHelper.TipoTipoUtilizadorPrograma = UserHelper.TipoTipoUtilizadorPrograma & "/Pessoal Docente"
                End If
            End If
            ' The membership key becomes IDUtilizadorPrograma and is then used to find a linked
            ' teacher.
            UserHelper.IDUtilizadorPrograma = PKUtilizador
            Dim Ligacao As New GalmelioDal.DALIDENT.LigacaoUtilizadorProfessor(GalmelioDal.DALIDENT.LigacaoUtilizadorProfessor.Columns.Fk_Utilizador, PKUtilizador)
            ' Without a teacher link the display name is the membership user name and
            ' UtilizadorProgramaPKProfessor is not touched, so it keeps any earlier value; with a
            ' link the teacher's key and name are used.
            If Ligacao.IsNew Then
                UserHelper.NomeTipoUtilizadorPrograma = (New GalmelioMembership).GetUserName(PKUtilizador)
            Else
                UserHelper.UtilizadorProgramaPKProfessor = Ligacao.Fk_Professor
                Dim Prof As New GalmelioDal.DALIDENT.Professor(Ligacao.Fk_Professor)
                UserHelper.NomeTipoUtilizadorPrograma = Prof.Nome
            End If

            Dim servProfessor As New RecorrenteService.Services.ProfessorService
            ' Class and course director flags are checked only for teachers, using the year and
            ' school already loaded by the caller; for other users both flags keep their earlier
            ' values.
            If UserHelper.TipoUtilizadorProgramaProfessor Then
                UserHelper.TipoUtilizadorProgramaDirectorTurma = servProfessor.VerificaProfessorDirectorTurma(UserHelper.AnoLectivoInteiro, UserHelper.UtilizadorProgramaPKProfessor, UserHelper.IDDaEscola)
                UserHelper.TipoUtilizadorProgramaDirectorCurso = servProfessor.VerificaProfessorDirectorCurso(UserHelper.AnoLectivoInteiro, UserHelper.UtilizadorProgramaPKProfessor, UserHelper.IDDaEscola)
            End If
        End Sub

        ''' <summary>
        ''' Estiliza os componentes gráficos dos componentes externos ao Galmelio
        ''' </summary>
        ''' <remarks></remarks>
        Private Shared Sub EstelisaComponentesExternos()

            ' Assigns the program's own icons to the Shared image properties of
            ' Faturacao.Web.StylerInit for grid edit, delete, copy, print, error and OK cells and
            ' for search.
            Faturacao.Web.StylerInit.ImgEditCellDG = MyResources.GetIcon(MyResourcesIcons.editar)
            Faturacao.Web.StylerInit.ImgDeleteCellDG = MyResources.GetIcon(MyResourcesIcons.delete)
            Faturacao.Web.StylerInit.ImgCopyCellDG = MyResources.GetIcon(MyResourcesIcons.Copiar)
            Faturacao.Web.StylerInit.ImgPrintCellDG = MyResources.GetIcon(MyResourcesIcons.printer)
            Faturacao.Web.StylerInit.ImgErrorCellDG = MyResources.GetIcon(MyResourcesIcons.Erro)
            Faturacao.Web.StylerInit.ImgOkVerdeCellDG = MyResources.GetIcon(MyResourcesIcons.okVerde)
            Faturacao.Web.StylerInit.ImgLupaProcurar = MyResources.GetIcon(MyResourcesIcons.LupaProcurar)
        End Sub


        ''' <summary>
        ''' Shared fields hold one value for the whole application domain, common to every session
        ''' and not kept per user; ListaErrosActualizacao is created once as an empty list.
        ''' </summary>
        Public Shared ActualizacaoEmExecucao As Boolean
        Public Shared ListaErrosActualizacao As New List(Of String)
    End Class
End Namespace
