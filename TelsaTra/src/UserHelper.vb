''' <summary>
''' Typed wrappers over the ASP.NET session for the signed-in user's state. The members are Shared,
''' but each value lives in the current user's session, reached through HttpContext.Current, so each
''' session has its own copy. Every property pairs a getter with a default and a setter with no
''' checks: whatever is assigned is stored as is.
''' </summary>
Public Class UserHelper

    ''' <summary>
    ''' Every session key is this prefix plus the short key, e.g. "userroles" is kept under
    ''' "current_Session_userroles". The getter and setter of a property must pass the same short
    ''' key, or reads keep falling back to the default.
    ''' </summary>
    Private Const keyPrefix As String = "current_Session_"

    ''' <summary>
    ''' Reads one session value for the current request. Returns ifNothing when the key was never
    ''' set or was set to Nothing. The default is not written back, so every read of an unset key
    ''' produces it again. Needs a live request with session state: outside a request
    ''' HttpContext.Current is Nothing and this throws NullReferenceException.
    ''' </summary>
    Private Shared Function S_Get(Of T)(key As String, ifNothing As T) As T
        Dim o As Object = Web.HttpContext.Current.Session(keyPrefix + key)
        ' A missing key and a stored Nothing look the same here, so no property can tell "cleared"
        ' from "never set".
        If o Is Nothing Then
            Return ifNothing
        End If
        ' The stored object is converted to T. Each property uses the same type in its getter and
        ' its setter, so what is read back has the type it was stored with.
        Return CType(o, T)
    End Function

    ''' <summary>
    ''' Writes one session value under the prefixed key, replacing any earlier value. Storing
    ''' Nothing makes later reads return the property's default again. It has the same need for a
    ''' live request with session state as S_Get.
    ''' </summary>
    Private Shared Sub S_Set(Of T)(key As String, value As T)
        Web.HttpContext.Current.Session(keyPrefix + key) = value
    End Sub

    ''' <summary>
    ''' Dados do utilizador actualmente autenticado pelo servidor
    ''' </summary>
    Public Shared Property UserRoles() As String()
        Get
            ' The default is a one-element array holding "", not an empty array. With no roles
            ' stored, Length is 1, so a Length = 0 check does not detect it, and a role lookup
            ' only matches "".
            Return S_Get("userroles", New String() {""})
        End Get
        Set(value As String())
            S_Set("userroles", value)
        End Set
    End Property


    ''' <summary>
    ''' Ano Lectivo Inteiro - quando 2011/2012 por exemplo, devolve 2011
    ''' </summary>
    Public Shared Property AnoLectivoInteiro() As Integer
        Get
            ' 0 is returned until a year is stored, and a stored 0 reads the same way.
            Return S_Get("AnoLectivoInteiro", 0)
        End Get
        Set(value As Integer)
            S_Set("AnoLectivoInteiro", value)
        End Set
    End Property


    ''' <summary>
    ''' Ano Lectivo Texto
    ''' </summary>
    Public Shared Property AnoLectivoTexto() As String
        Get
            Return S_Get("AnoLectivoTexto", "")
        End Get
        Set(value As String)
            S_Set("AnoLectivoTexto", value)
        End Set
    End Property


    ''' <summary>
    ''' Ano Lectivo Periodo Activo
    ''' </summary>
    Public Shared Property AnoLectivoPeriodoActivo() As Integer
        Get
            ' 0 until stored. This and AnoLectivoPeriodoActivoTexto are separate keys; setting one
            ' does not change the other.
            Return S_Get("AnoLectivoPeriodoActivo", 0)
        End Get
        Set(value As Integer)
            S_Set("AnoLectivoPeriodoActivo", value)
        End Set
    End Property

    ''' <summary>
    ''' Ano Lectivo Inicio do 1º Período
    ''' </summary>
    Public Shared Property AnoLectivoInicio1Periodo() As DateTime
        Get
            ' Nothing for a DateTime is DateTime.MinValue (1 January 0001), so an unset date reads
            ' as that value rather than failing. Compare with DateTime.MinValue to detect it. The
            ' same holds for the other five period dates below.
            Return S_Get(Of DateTime)("AnoLectivoInicio1Periodo", Nothing)
        End Get
        Set(value As DateTime)
            S_Set("AnoLectivoInicio1Periodo", value)
        End Set
    End Property

    ''' <summary>
    ''' Ano Lectivo Fim do 1º Período
    ''' </summary>
    Public Shared Property AnoLectivoFim1Periodo() As DateTime
        Get
            Return S_Get(Of DateTime)("AnoLectivoFim1Periodo", Nothing)
        End Get
        Set(value As DateTime)
            S_Set("AnoLectivoFim1Periodo", value)
        End Set
    End Property


    ''' <summary>
    ''' Ano Lectivo Inicio do 2º Período
    ''' </summary>
    Public Shared Property AnoLectivoInicio2Periodo() As DateTime
        Get
            Return S_Get(Of DateTime)("AnoLectivoInicio2Periodo", Nothing)
        End Get
        Set(value As DateTime)
            S_Set("AnoLectivoInicio2Periodo", value)
        End Set
    End Property

    ''' <summary>
    ''' Ano Lectivo Fim do 2º Período
    ''' </summary>
    Public Shared Property AnoLectivoFim2Periodo() As DateTime
        Get
            Return S_Get(Of DateTime)("AnoLectivoFim2Periodo", Nothing)
        End Get
        Set(value As DateTime)
            S_Set("AnoLectivoFim2Periodo", value)
        End Set
    End Property

    ''' <summary>
    ''' Ano Lectivo Inicio do 3º Período
    ''' </summary>
    Public Shared Property AnoLectivoInicio3Periodo() As DateTime
        Get
            Return S_Get(Of DateTime)("AnoLectivoInicio3Periodo", Nothing)
        End Get
        Set(value As DateTime)
            S_Set("AnoLectivoInicio3Periodo", value)
        End Set
    End Property

    ''' <summary>
    ''' Ano Lectivo Fim do 3º Período
    ''' </summary>
    Public Shared Property AnoLectivoFim3Periodo() As DateTime
        Get
            Return S_Get(Of DateTime)("AnoLectivoFim3Periodo", Nothing)
        End Get
        Set(value As DateTime)
            S_Set("AnoLectivoFim3Periodo", value)
        End Set
    End Property


    ''' <summary>
    ''' Ano Lectivo Periodo Activo Texto  (1º, 2º, 3º e 2º Semestre)
    ''' </summary>
    Public Shared Property AnoLectivoPeriodoActivoTexto() As String
        Get
            Return S_Get("AnoLectivoPeriodoActivoTexto", "")
        End Get
        Set(value As String)
            S_Set("AnoLectivoPeriodoActivoTexto", value)
        End Set
    End Property


    ''' <summary>ID da Escola deste IBase 
    ''' </summary>
    Public Shared Property IDDaEscola() As Integer
        Get
            ' Unlike the other integer keys, this defaults to 1, not 0. Before anything is stored,
            ' callers get school 1 rather than a value that marks it as unknown.
            Return S_Get("IDDaEscola", 1)
        End Get
        Set(value As Integer)
            S_Set("IDDaEscola", value)
        End Set
    End Property

    ''' <summary>
    ''' Se a Escola usa Num. de Pauta seriado (true) ou Num Pauta por Turma (False) - caso Proseq
    ''' </summary>
    Public Shared Property NumPautaTurmaProcesso() As Boolean
        Get
            ' Defaults to True when not stored, so the serial numbering mode applies until the
            ' school's setting is stored.
            Return S_Get("NumPautaTurmaProcesso", True)
        End Get
        Set(value As Boolean)
            S_Set("NumPautaTurmaProcesso", value)
        End Set
    End Property

    ''' <summary>Configuração do Módulo Mapas de Faltas
    ''' A Escola usa Total de Faltas por Disciplina de modo Acumulado (False) ou Não Acumulado (True) - caso Proseq 
    ''' </summary>
    Public Shared Property ConfigTotalFaltasPorAnoLectivo() As Boolean
        Get
            ' Also defaults to True, the non-accumulated mode, until set.
            Return S_Get("ConfigTotalFaltasPorAnoLectivo", True)
        End Get
        Set(value As Boolean)
            S_Set("ConfigTotalFaltasPorAnoLectivo", value)
        End Set
    End Property
    ''' <summary>
    ''' Número de Dias Máximo para Inserção de sumarios
    ''' </summary>
    Public Shared Property ConfigLimiteMaximoDiasSumarios() As Integer
        Get
            ' 0 is returned both when nothing is stored and when a limit of 0 was stored.
            Return S_Get("ConfigLimiteMaximoDiasSumarios", 0)
        End Get
        Set(value As Integer)
            S_Set("ConfigLimiteMaximoDiasSumarios", value)
        End Set
    End Property

    Public Shared Property ConfigMarcacaoFaltasSumarioObrigatorio() As Boolean
        Get
            ' Defaults to True, unlike most Boolean keys here.
            Return S_Get("ConfigMarcacaoFaltasSumarioObrigatorio", True)
        End Get
        Set(value As Boolean)
            S_Set("ConfigMarcacaoFaltasSumarioObrigatorio", value)
        End Set
    End Property

    ''' <summary>se a BD foi actualizada, para mostrar flash info
    ''' </summary>
    Public Shared Property ActualizacaoBaseDadosEmCurso() As Boolean
        Get
            ' Defaults to False, so nothing is flagged until a value is stored.
            Return S_Get("ActualizacaoBaseDadosEmCurso", False)
        End Get
        Set(value As Boolean)
            S_Set("ActualizacaoBaseDadosEmCurso", value)
        End Set
    End Property

    '''-------------------------------------
    ''' USA PROGRAMA DE GESTÃO 
    '''-------------------------------------
    ''' <summary>se a escola usa o WinGA
    ''' </summary>
    Public Shared Property EscolaUsaProgramaWinGA() As Boolean
        Get
            Return S_Get("EscolaUsaProgramaWinGA", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaUsaProgramaWinGA", value)
        End Set
    End Property

    ''' <summary>
    ''' Booleano que indica se o programa deve importar as faltas de alunos do GestRec
    ''' </summary>
    Public Shared Property EscolaTemProgramaGestRec() As Boolean
        Get
            Return S_Get("EscolaTemProgramaGestRec", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaTemProgramaGestRec", value)
        End Set
    End Property
    ''' <summary>
    ''' Nome Da BD do Programa da Gestão, para mostrar nos Relatórios da Tesouraria
    ''' </summary>
    Public Shared Property EscolaNomeBDGestRec() As String
        Get
            ' This is the only string property whose default is not "". When nothing is stored it
            ' returns the database name "VencimentosAcores".
            Return S_Get("EscolaNomeBDGestRec", "VencimentosAcores")
        End Get
        Set(value As String)
            S_Set("EscolaNomeBDGestRec", value)
        End Set
    End Property


    '''-------------------------------------
    ''' SIGE 2
    '''-------------------------------------
    ''' <summary>se a escola usa o programa de gestão SIGE 2
    ''' </summary>
    Public Shared Property EscolaUsaProgramaSIGE2() As Boolean
        Get
            Return S_Get("EscolaUsaProgramaSIGE2", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaUsaProgramaSIGE2", value)
        End Set
    End Property

    '''-------------------------------------
    ''' USA a Ordem Numérica Natural (Valor do Campo Ordem do Aluno nas Turmas)
    '''-------------------------------------
    ''' <summary>Se a Aplicação usa o Número Natural (Ordem do Aluno na Turma )
    ''' </summary>
    Public Shared Property UsaOrdemNaTurma() As Boolean
        Get
            Return S_Get("UsaOrdemNaTurma", False)
        End Get
        Set(value As Boolean)
            S_Set("UsaOrdemNaTurma", value)
        End Set
    End Property
    '''-------------------------------------
    ''' SIGE 3
    '''-------------------------------------
    ''' <summary>se a escola usa o programa de gestão SIGE 3
    ''' </summary>
    Public Shared Property EscolaUsaProgramaSIGE3() As Boolean
        Get
            Return S_Get("EscolaUsaProgramaSIGE3", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaUsaProgramaSIGE3", value)
        End Set
    End Property


    '''-------------------------------------
    ''' PROGRAMA DE GESTÃO 
    '''-------------------------------------
    ''' <summary>Endereço do WebService 
    ''' </summary>
    Public Shared Property Sige3EnderecoWebService() As String
        Get
            Return S_Get("Sige3EnderecoWebService", "")
        End Get
        Set(value As String)
            S_Set("Sige3EnderecoWebService", value)
        End Set
    End Property

    ''' <summary>Nome para impressao da escola 
    ''' </summary>
    Public Shared Property EscolaNomeEscolaImpressao() As String
        Get
            Return S_Get("EscolaNomeEscolaImpressao", "")
        End Get
        Set(value As String)
            S_Set("EscolaNomeEscolaImpressao", value)
        End Set
    End Property


    ''' <summary>Nome da escola deste IBase 
    ''' </summary>
    Public Shared Property EscolaNomeEscola() As String
        Get
            Return S_Get("EscolaNomeEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaNomeEscola", value)
        End Set
    End Property

    ''' <summary>Código da Escola deste IBase 
    ''' </summary>
    Public Shared Property EscolaCodigoEscolaMISI() As String
        Get
            Return S_Get("EscolaCodigoEscolaMISI", "")
        End Get
        Set(value As String)
            S_Set("EscolaCodigoEscolaMISI", value)
        End Set
    End Property


    ''' <summary>Nome do Presidente da Direcção Deste IBase 
    ''' </summary>
    Public Shared Property EscolaNomePresidente() As String
        Get
            Return S_Get("EscolaNomePresidente", "")
        End Get
        Set(value As String)
            S_Set("EscolaNomePresidente", value)
        End Set
    End Property

    ''' <summary>Nome do Chefe de Serviços da Direcção Deste IBase 
    ''' </summary>
    Public Shared Property EscolaNomeChefeServicos() As String
        Get
            Return S_Get("EscolaNomeChefeServicos", "")
        End Get
        Set(value As String)
            S_Set("EscolaNomeChefeServicos", value)
        End Set
    End Property

    ''' <summary>Local da Escola  deste IBase 
    ''' </summary>
    Public Shared Property EscolaMoradaEscola() As String
        Get
            Return S_Get("EscolaMoradaEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaMoradaEscola", value)
        End Set
    End Property

    ''' <summary>Código Postal da Escola  deste IBase 
    ''' </summary>
    Public Shared Property EscolaCodigoPostalEscola() As String
        Get
            Return S_Get("EscolaCodigoPostalEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaCodigoPostalEscola", value)
        End Set
    End Property

    ''' <summary>Telefone da Escola  deste IBase 
    ''' </summary>
    Public Shared Property EscolaTelefoneEscola() As String
        Get
            Return S_Get("EscolaTelefoneEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaTelefoneEscola", value)
        End Set
    End Property

    ''' <summary>Telemovel da Escola  deste IBase 
    ''' </summary>
    Public Shared Property EscolaTelemovelEscola() As String
        Get
            Return S_Get("EscolaTelemovelEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaTelemovelEscola", value)
        End Set
    End Property


    ''' <summary>Fax da Escola  deste IBase 
    ''' </summary>
    Public Shared Property EscolaFaxEscola() As String
        Get
            Return S_Get("EscolaFaxEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaFaxEscola", value)
        End Set
    End Property

    ''' <summary>E-mail da Escola deste IBase 
    ''' </summary>
    Public Shared Property EscolaEmailEscola() As String
        Get
            Return S_Get("EscolaEmailEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaEmailEscola", value)
        End Set
    End Property

    ''' <summary>Freguesia  deste IBase 
    ''' </summary>
    Public Shared Property EscolaFreguesiaEscola() As String
        Get
            Return S_Get("EscolaFreguesiaEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaFreguesiaEscola", value)
        End Set
    End Property

    ''' <summary>Concelho  deste IBase 
    ''' </summary>
    Public Shared Property EscolaConcelhoEscola() As String
        Get
            Return S_Get("EscolaConcelhoEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaConcelhoEscola", value)
        End Set
    End Property

    ''' <summary>Distrito  deste IBase 
    ''' </summary>
    Public Shared Property EscolaDistritoEscola() As String
        Get
            Return S_Get("EscolaDistritoEscola", "")
        End Get
        Set(value As String)
            S_Set("EscolaDistritoEscola", value)
        End Set
    End Property

    ''' <summary>Escola do Continente deste IBase 
    ''' </summary>
    Public Shared Property EscolaEscolaContinente() As Boolean
        Get
            ' The three region flags (Continente, Açores, Madeira) are separate keys, all
            ' defaulting to False. This class does not keep exactly one of them True, and a
            ' session with none stored matches no region.
            Return S_Get("EscolaEscolaContinente", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaEscolaContinente", value)
        End Set
    End Property


    ''' <summary>Escola dos Açores deste IBase 
    ''' </summary>
    Public Shared Property EscolaEscolaAcores() As Boolean
        Get
            Return S_Get("EscolaEscolaAcores", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaEscolaAcores", value)
        End Set
    End Property

    ''' <summary>Escola da Madeira deste IBase 
    ''' </summary>
    Public Shared Property EscolaEscolaMadeira() As Boolean
        Get
            Return S_Get("EscolaEscolaMadeira", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaEscolaMadeira", value)
        End Set
    End Property

    ''' <summary>
    ''' Guarda o ID do Funcionário Autenticado que está a usar o Programa Inovar.
    ''' </summary>
    Public Shared Property IDUtilizadorPrograma() As Integer
        Get
            ' 0 is returned until an ID is stored.
            Return S_Get("IDUtilizadorPrograma", 0)
        End Get
        Set(value As Integer)
            S_Set("IDUtilizadorPrograma", value)
        End Set
    End Property


    ''' <summary>
    ''' Tipo do Utilizador: Professor, Admin ou Director de Turma
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaInovar() As Boolean
        Get
            ' Each role flag from here on is its own key defaulting to False, so a session with
            ' nothing stored has no role at all. Setting one flag does not clear the others. It
            ' also does not update NomeTipoUtilizadorPrograma or TipoTipoUtilizadorPrograma, which
            ' are stored separately.
            Return S_Get("TipoUtilizadorProgramaInovar", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaInovar", value)
        End Set
    End Property

    ''' <summary>
    ''' The maker's own user (token log-on): the same session value as TipoUtilizadorProgramaInovar.
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaGalmelio() As Boolean
        Get
            Return TipoUtilizadorProgramaInovar
        End Get
        Set(value As Boolean)
            TipoUtilizadorProgramaInovar = value
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador: Admin 
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaAdministrador() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaAdministrador", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaAdministrador", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador: Coordenador EP
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaCoordenadorEP() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaCoordenadorEP", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaCoordenadorEP", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador: Docente 
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaProfessor() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaProfessor", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaProfessor", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador Programa: Director de Turma 
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaDirectorTurma() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaDirectorTurma", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaDirectorTurma", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador Programa: Director de Curso
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaDirectorCurso() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaDirectorCurso", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaDirectorCurso", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador Programa: Executivo 
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaExecutivo() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaExecutivo", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaExecutivo", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador Programa: Aluno
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaAluno() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaAluno", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaAluno", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador Programa: Serviços Administrativos
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaServicos() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaServicos", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaServicos", value)
        End Set
    End Property

    ''' <summary>
    ''' Tipo do Utilizador Programa: Contabilidade
    ''' </summary>
    Public Shared Property TipoUtilizadorProgramaContabilidade() As Boolean
        Get
            Return S_Get("TipoUtilizadorProgramaContabilidade", False)
        End Get
        Set(value As Boolean)
            S_Set("TipoUtilizadorProgramaContabilidade", value)
        End Set
    End Property

    ''' <summary>
    ''' Guarda o ID na tabela Professores, queé: PKProfessor
    ''' </summary>
    Public Shared Property UtilizadorProgramaPKProfessor() As Integer
        Get
            ' 0 until stored. This key and IDUtilizadorPrograma are set independently of each
            ' other.
            Return S_Get("UtilizadorProgramaPKProfessor", 0)
        End Get
        Set(value As Integer)
            S_Set("UtilizadorProgramaPKProfessor", value)
        End Set
    End Property
    ''' <summary>
    ''' Guarda o Tipo de utilizador, como ficou assente acima
    ''' </summary>
    Public Shared Property NomeTipoUtilizadorPrograma() As String
        Get
            Return S_Get("NomeTipoUtilizadorPrograma", "")
        End Get
        Set(value As String)
            S_Set("NomeTipoUtilizadorPrograma", value)
        End Set
    End Property
    ''' <summary>
    ''' Guarda o Tipo de utilizador do utilizador acima, ou seja: ADMIN,PROFESSOR, DIRECTOR_TURMA 
    ''' </summary>
    Public Shared Property TipoTipoUtilizadorPrograma() As String
        Get
            Return S_Get("TipoTipoUtilizadorPrograma", "")
        End Get
        Set(value As String)
            S_Set("TipoTipoUtilizadorPrograma", value)
        End Set
    End Property

    ''' <summary>
    ''' Guarda se Configuração para Ordem Natural dos Alunos nos Módulos activada ou não (usar Curso Letivo)
    ''' </summary>
    Public Shared Property ConfigOrdemNAturalModulos() As Boolean
        Get
            Return S_Get("ConfigOrdemNAturalModulos", False)
        End Get
        Set(value As Boolean)
            S_Set("ConfigOrdemNAturalModulos", value)
        End Set
    End Property

    ''' <summary>
    ''' Nome do Cargo na Escola
    ''' </summary>
    Public Shared Property EscolaNomeCargoOrgaoGestao() As String
        Get
            Return S_Get("EscolaNomeCargoOrgaoGestao", "")
        End Get
        Set(value As String)
            S_Set("EscolaNomeCargoOrgaoGestao", value)
        End Set
    End Property

    ''' <summary>
    ''' Nome do Servidor de E-mails
    ''' </summary>
    Public Shared Property EmailSMTP() As String
        Get
            Return S_Get("EmailSMTP", "")
        End Get
        Set(value As String)
            S_Set("EmailSMTP", value)
        End Set
    End Property

    ''' <summary>
    ''' Email com permissão de aceder ao Servidor de Emails
    ''' </summary>
    Public Shared Property EmailLoginSMTP() As String
        Get
            Return S_Get("EmailLoginSMTP", "")
        End Get
        Set(value As String)
            S_Set("EmailLoginSMTP", value)
        End Set
    End Property

    ''' <summary>
    ''' Password do Servidor de Emails
    ''' </summary>
    Public Shared Property EmailPasswSMTP() As String
        Get
            Return S_Get("EmailPasswSMTP", "")
        End Get
        Set(value As String)
            S_Set("EmailPasswSMTP", value)
        End Set
    End Property

    ''' <summary>
    ''' Porta do Servidor SMTP (Com ou sem Policy)
    ''' </summary>
    Public Shared Property EmailPortaSMTP() As String
        Get
            ' The port is kept as text and defaults to "", so callers that turn it into a number
            ' must handle the unset case. Integer.Parse("") throws FormatException.
            Return S_Get("EmailPortaSMTP", "")
        End Get
        Set(value As String)
            S_Set("EmailPortaSMTP", value)
        End Set
    End Property

    ''' <summary>
    ''' Se usa Servidor de Emails com SSL
    ''' </summary>
    Public Shared Property EmailEnableSSL() As Boolean
        Get
            Return S_Get("EmailEnableSSL", False)
        End Get
        Set(value As Boolean)
            S_Set("EmailEnableSSL", value)
        End Set
    End Property

    ''' <summary>
    ''' Se usa Servidor de Emails e necessita de credenciais (Falso=Envio Anónimo) - No G-Suite Ativar Relay no Painel Google
    ''' </summary>
    Public Shared Property EmailUseDefaultCredentials() As Boolean
        Get
            Return S_Get("EmailUseDefaultCredentials", False)
        End Get
        Set(value As Boolean)
            S_Set("EmailUseDefaultCredentials", value)
        End Set
    End Property


    ''' <summary>
    ''' Datatable com os Dados dos Logotipos.Listas Estáticas será melhor para performance
    ''' </summary>
    Public Shared Property LogotiposRelatoriosDataTable() As DataTable
        Get
            ' The default is Nothing, not an empty DataTable, so check for Nothing before reading
            ' rows.
            Return S_Get(Of DataTable)("LogotiposRelatoriosDataTable", Nothing)
        End Get
        Set(value As DataTable)
            S_Set("LogotiposRelatoriosDataTable", value)
        End Set
    End Property

    ''' <summary>
    ''' Dados do Fornecedor do Software para desta Escola
    ''' </summary>
    Public Shared Property NomeEmpresaNosRelatorios() As String
        Get
            Return S_Get("NomeEmpresaNosRelatorios", "")
        End Get
        Set(value As String)
            S_Set("NomeEmpresaNosRelatorios", value)
        End Set
    End Property

    ''' <summary>
    ''' Dados do Fornecedor do Software para desta Escola
    ''' </summary>
    Public Shared Property LicenciadoNosRelatorios() As String
        Get
            Return S_Get("LicenciadoNosRelatorios", "")
        End Get
        Set(value As String)
            S_Set("LicenciadoNosRelatorios", value)
        End Set
    End Property
    ''' <summary>
    ''' Se aplicação mostra Texto da Licença nos Relatórios
    ''' </summary>
    Public Shared Property MostraLicencaNosRelatorios() As Boolean
        Get
            Return S_Get("MostraLicencaNosRelatorios", False)
        End Get
        Set(value As Boolean)
            S_Set("MostraLicencaNosRelatorios", value)
        End Set
    End Property


    ''' <summary>
    ''' Dados do Cargo de Chefe de Serviços na escola
    ''' </summary>
    Public Shared Property EscolaNomeCargoChefeServicos() As String
        Get
            Return S_Get("EscolaNomeCargoChefeServicos", "")
        End Get
        Set(value As String)
            S_Set("EscolaNomeCargoChefeServicos", value)
        End Set
    End Property

    ''' <summary>
    ''' Dados do Servidor de Actualizações para Inovar
    ''' </summary>
    Public Shared Property EnderecoHTTPActualizacoes() As String
        Get
            Return S_Get("EnderecoHTTPActualizacoes", "")
        End Get
        Set(value As String)
            S_Set("EnderecoHTTPActualizacoes", value)
        End Set
    End Property

    ''' <summary>
    ''' Datatable com os Dados dos Logotipos.Listas Estáticas será melhor para performance - Todos os Logotipos da Profissional guardados em Array de ByteArray e não em imagens
    ''' </summary>
    Public Shared Property LogotiposRelatoriosProfissional() As RecorrenteService.DALDTOs.DTOLogotiposRelatoriosByte
        Get
            ' Nothing until a DTO is stored, as with the DataTable above.
            Return S_Get(Of RecorrenteService.DALDTOs.DTOLogotiposRelatoriosByte)("LogotiposRelatoriosProfissional", Nothing)
        End Get
        Set(value As RecorrenteService.DALDTOs.DTOLogotiposRelatoriosByte)
            S_Set("LogotiposRelatoriosProfissional", value)
        End Set
    End Property


    Public Shared Property ValorFormulaParaMinutosTempoLectivo() As Double
        Get
            ' Written as 0.0 so T is inferred as Double, the property's type. A literal 0 would
            ' infer Integer. 0.0 is returned when nothing is stored.
            Return S_Get("ValorFormulaParaMinutosTempoLectivo", 0.0)
        End Get
        Set(value As Double)
            S_Set("ValorFormulaParaMinutosTempoLectivo", value)
        End Set
    End Property
    Public Shared Property SumariosPorHoraInicioFim() As Boolean
        Get
            Return S_Get("SumariosPorHoraInicioFim", False)
        End Get
        Set(value As Boolean)
            S_Set("SumariosPorHoraInicioFim", value)
        End Set
    End Property

    ''' <summary>
    ''' Escola deseja que os professores possam Apagar Sumários
    ''' </summary>
    Public Shared Property ProfessorPodeApagarSumario() As Boolean
        Get
            Return S_Get("ProfessorPodeApagarSumario", False)
        End Get
        Set(value As Boolean)
            S_Set("ProfessorPodeApagarSumario", value)
        End Set
    End Property

    ''' <summary>
    ''' Escola Utiliza a Ordem Alfabética nas Pautas (Ordem ABC)
    ''' </summary>
    Public Shared Property OrdemPautaAlfabetica() As Boolean
        Get
            Return S_Get("OrdemPautaAlfabetica", False)
        End Get
        Set(value As Boolean)
            S_Set("OrdemPautaAlfabetica", value)
        End Set
    End Property

    Public Shared Property AplicacaoMostraSoDadosEscola() As Boolean
        Get
            Return S_Get("AplicacaoMostraSoDadosEscola", False)
        End Get
        Set(value As Boolean)
            S_Set("AplicacaoMostraSoDadosEscola", value)
        End Set
    End Property

    ''' <summary>
    ''' Guarda Verdade se Escola imprimie Concelho e Freguesia nos mapas
    ''' </summary>
    Public Shared Property EscolaImprimeFreguesiaMapas() As Boolean
        Get
            Return S_Get("EscolaImprimeFreguesiaMapas", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaImprimeFreguesiaMapas", value)
        End Set
    End Property
    ''' <summary>
    ''' Concelho e Freguesia a Imprimir
    ''' </summary>
    Public Shared Property EscolaConcelhoFreguesiaImprimir() As String
        Get
            Return S_Get("EscolaConcelhoFreguesiaImprimir", "")
        End Get
        Set(value As String)
            S_Set("EscolaConcelhoFreguesiaImprimir", value)
        End Set
    End Property
    ''' <summary>
    ''' Número de NIF da Escola Impresso no Cabeçalho dos Mapas
    ''' </summary>
    Public Shared Property EscolaNumeroNIF() As String
        Get
            Return S_Get("EscolaNumeroNIF", "")
        End Get
        Set(value As String)
            S_Set("EscolaNumeroNIF", value)
        End Set
    End Property
    ''' <summary>
    ''' Se a Escola usa o Programa da Gama da IPS (Verdade) ou não (Falso)
    ''' </summary>
    Public Shared Property EscolaUsaGamaIPS() As Boolean
        Get
            Return S_Get("EscolaUsaGamaIPS", False)
        End Get
        Set(value As Boolean)
            S_Set("EscolaUsaGamaIPS", value)
        End Set
    End Property

    ''' <summary>
    ''' Se a Escola deseja Sumários por Horas/Aulas ou de modo livre/aberto (False)
    ''' </summary>
    Public Shared Property ConfigSumariosPeloHorarios() As Boolean
        Get
            Return S_Get("ConfigSumariosPeloHorarios", False)
        End Get
        Set(value As Boolean)
            S_Set("ConfigSumariosPeloHorarios", value)
        End Set
    End Property

    ''' <summary>
    ''' 0 until stored.
    ''' </summary>
    Public Shared Property ControloAcessoPKControloAcesso() As Integer
        Get
            Return S_Get("ControloAcessoPKControloAcesso", 0)
        End Get
        Set(value As Integer)
            S_Set("ControloAcessoPKControloAcesso", value)
        End Set
    End Property


    ''' <summary>
    ''' Escola deseja que os utilizadores Podem Apagar Faltas
    ''' </summary>
    Public Shared Property ProfessorPodeApagarFaltas() As Boolean
        Get
            Return S_Get("ProfessorPodeApagarFaltas", False)
        End Get
        Set(value As Boolean)
            S_Set("ProfessorPodeApagarFaltas", value)
        End Set
    End Property

    ''' <summary>
    ''' Guarda a Época de Recuperação Activa actualmente no Servidor
    ''' </summary>
    Public Shared Property EpocaActiva() As TelsaTraDAL.DAL.EpocaRecuperacao
        Get
            ' While nothing is stored, every read builds a new EpocaRecuperacao and does not save
            ' it. Two reads give two different objects, and changes made to the returned object
            ' are not kept unless it is assigned back through the setter.
            Return S_Get("EpocaActiva", New TelsaTraDAL.DAL.EpocaRecuperacao)
        End Get
        Set(value As TelsaTraDAL.DAL.EpocaRecuperacao)
            S_Set("EpocaActiva", value)
        End Set
    End Property

    Public Shared Property UsaAvaliacoesNegativas() As Boolean
        Get
            Return S_Get("UsaAvaliacoesNegativas", False)
        End Get
        Set(value As Boolean)
            S_Set("UsaAvaliacoesNegativas", value)
        End Set
    End Property
    ''' <summary>
    ''' Se a Escola tem todos os Campos de Datas preenchidos dos Periodos Lectivos (Falso=tem pelo menos um campo vazio)
    ''' </summary>
    Public Shared Property TemDatasPeriodoPreenchdias() As Boolean
        Get
            ' False is returned before anything is stored, so an unset session reads as having at
            ' least one empty period date. This fits the period dates above, which read as
            ' DateTime.MinValue until set.
            Return S_Get("TemDatasPeriodoPreenchdias", False)
        End Get
        Set(value As Boolean)
            S_Set("TemDatasPeriodoPreenchdias", value)
        End Set
    End Property


End Class
