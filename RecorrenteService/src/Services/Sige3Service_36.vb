' Pushes recurrent-education classes and their students from the local databases into a SIGE3 web
' service. It creates school years and classes there when they are missing, saves each student as
' a user, and links the student group, tier and class, with an optional photo. CreateUsers opens
' the connection and loads the remote years, classes and tiers into the three fields. The lookup
' helpers then read those fields and reload them after creating records, so the fields must be
' filled before those helpers run. The tier equivalences are read and saved per school and year as
' the same DTO type that CreateUsers takes for its tier lookup.
Imports GalmelioDal.DALIDENT
Imports TelsaTraDAL.DAL
Imports RecorrenteService.SIGE3WebServiceConn
Imports RecorrenteService.Sige3ws36
Imports SubSonic

Namespace Services
Public Class Sige3Service_36
    Implements ISige3Service
    ''' <summary>
    ''' Remote years cache, filled by CreateUsers and reloaded by DaAnoSige after it creates a year.
    ''' </summary>
    Private AnosSige As List(Of WSAno)
    ''' <summary>
    ''' Remote classes cache, reloaded by DaTurmaSige after a new class is saved. CreateUsers passes
    ''' this field on every call, so later students of the run find the new class in the list.
    ''' </summary>
    Private TurmasSige As List(Of WSTurma)
    ''' <summary>
    ''' Remote tiers cache, read only by DaEscalaoSige. It is Nothing until CreateUsers loads it, so
    ''' DaEscalaoSige cannot run before that.
    ''' </summary>
    Private EscaloesSige As List(Of WSEscalao)

    ''' <summary>
    ''' Returns a fresh instance, so each caller gets its own caches.
    ''' </summary>
    Public Shared Function getWs() As ISige3Service
        Return New Sige3Service_36
    End Function

    ''' <summary>
    ''' InStr returns 0 when ".35." does not occur, compared case-insensitively. For example,
    ''' "3.36.1" gives True and "3.35.2" gives False.
    ''' </summary>
    Private Shared Function CheckVersaoSige3_36(ws As SIGE3WebServiceSoap) As Boolean
        Return InStr(ws.GetDatabaseVersion, ".35.", CompareMethod.Text) = 0
    End Function

    ''' <summary>
    ''' Writes the external key onto the remote user with this process number. Any failure is
    ''' swallowed so the sync carries on. CreateUsers passes the identity key, which converts
    ''' implicitly to a String.
    ''' </summary>
    Private Sub SincronizaExternalID(ws As SIGE3WebServiceSoap, ExternalID As String, Processo As Integer)
        Try
            ws.ActualizarChaveUtilizador(Processo, ExternalID)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns the ID of the first group typed as aluno, or 0 when there is none. A 0 is still
    ''' passed to AddGroupToUser.
    ''' </summary>
    Private Function DaIDGrupoAlunosSige(ws As SIGE3WebServiceSoap) As Integer
        For Each o In ws.GetAllGrupo
            If o.Tipo = UtilizadorGrupoTipos.aluno Then
                Return o.ID
            End If
        Next
        Return 0
    End Function

    Private Function GetIDsEscolasMISI_SIGE(ws As SIGE3WebServiceSoap) As Integer
        ' Loads the local school with key 1 and matches its code against each establishment's
        ' IDMISI. The result is 0 when nothing matches or when the service call throws.
        Dim Escola As New Escola(1)
        Try
            For Each o In ws.GetAllEstablecimento
                If Escola.CodigoEscola = o.IDMISI Then
                    Return o.ID
                End If
            Next
        Catch ex As Exception : End Try

        Return 0
    End Function

    Private Function DaListaAnosSige(ws As SIGE3WebServiceSoap) As List(Of WSAno)
        ' Copies the array returned by the service into a List so that a cache can be replaced in
        ' one assignment.
        Dim Lst As New List(Of WSAno)
        For Each o In ws.GetAllAno
            Lst.Add(o)
        Next
        Return Lst
    End Function

    Private Function DaListaTurmasSige(ws As SIGE3WebServiceSoap) As List(Of WSTurma)
        Dim Lst As New List(Of WSTurma)
        For Each o In ws.GetAllTurma
            Lst.Add(o)
        Next
        Return Lst
    End Function

    Public Function DaListaEscaloesSige(ws As SIGE3WebServiceSoap) As List(Of WSEscalao)
        Dim Lst As New List(Of WSEscalao)
        For Each o In ws.GetAllEscalao
            Lst.Add(o)
        Next
        Return Lst
    End Function


    Private Function DaRegimeTurmaProfissional(ws As SIGE3WebServiceSoap) As WSRegimeEnsino
        Dim R As New WSRegimeEnsino
        ' First pass looks for the regime named RECORRENTE, trimmed and upper-cased. Otherwise the
        ' first regime is used. When the service returns none, an empty WSRegimeEnsino is
        ' returned.
        For Each o In ws.GetAllRegimeEnsino
            If UCase(Trim(o.Nome)) = "RECORRENTE" Then
                Return o
            End If
        Next
        For Each o In ws.GetAllRegimeEnsino
            R = o
            Exit For
        Next

        Return R
    End Function

    Private Function DaEscalaoSige(ws As SIGE3WebServiceSoap, Escalao As String, EquivEscaloesSIGE3 As DALDTOs.DTOConfigEscalaoSIGE3) As WSEscalao
        ' Resolution order: a configured mapping whose target still exists remotely, then a
        ' letter-tier or Normal name match, then an exact full-name match, then the configured
        ' default ID, and finally an empty object.
        Dim Esc As New WSEscalao
        Dim IDEscalaoSIGE_NOR As Integer = 0

        If EquivEscaloesSIGE3 IsNot Nothing Then
            'VER SE EXISTE ESCALÃO CONFIGURADO NA LISTA. SE NÃO VER SE HÁ EQUIVALÊNCIA NORMAL A SER USADA
            For Each EC In EquivEscaloesSIGE3.Lista_Escaloes
                If EC.Nome_EscalaoInovar = Escalao Then
                    'VERIFICAR SE ESCALÃO EXISTE NO SIGE3
                    For Each E In EscaloesSige
                        If E.ID = EC.PK_EscalaoSIGE Then
                            Return E
                        End If
                    Next
                End If
            Next

            'ESTÁ DEFINIDO EM CONFIGURAÇÃO QUAL O ESCALÃO POR DEFEITO A USAR, AFINAL NÃO ENCONTROU 

            IDEscalaoSIGE_NOR = EquivEscaloesSIGE3.PK_EscalaoSIGENormal

        End If

        ' Example: input " b " becomes "B". Remote "Escalão B" loses its prefix, leaving " B",
        ' which trims to "B" and matches. A "POPH A" input matches only a remote name like
        ' "Escalão POPH A".
        Select Case UCase(Trim(Escalao))
            Case "A", "B", "C", "POPHA", "POPHB", "POPH A", "POPH B"
                For Each E As WSEscalao In EscaloesSige
                    If UCase(Trim(Replace(Replace(E.Nome, "Escalão", ""), "Escalao", ""))) = UCase(Trim(Escalao)) Then
                        Return E
                    End If
                Next
            Case Else
                For Each E As WSEscalao In EscaloesSige
                    Dim NomeNormal = Trim(Replace(Replace(E.Nome, "Escalão", ""), "Escalao", ""))
                    ' A Normal or Ordinário tier is taken only when its ID also equals the
                    ' configured default.
                    If (UCase(NomeNormal) = "NORMAL" Or UCase(NomeNormal) = "ORDINÁRIO" Or UCase(NomeNormal) = "ORDINARIO") And (E.ID = IDEscalaoSIGE_NOR) Then
                        Return E
                    End If
                Next
        End Select

        ' Case-insensitive match on the full remote name, untrimmed and with its prefix kept.
        For Each E As WSEscalao In EscaloesSige
            If UCase(E.Nome) = UCase(Escalao) Then
                Return E
            End If
        Next

        'Não existe, usar o Normal
        For Each E As WSEscalao In EscaloesSige
            If E.ID = IDEscalaoSIGE_NOR Then
                Return E
            End If
        Next

        ' When nothing matched, the returned object is empty. CreateUsers treats an ID of 0 as no
        ' match and falls back to the configured default.
        Return Esc
    End Function

    Private Function DaListaIdentificacoes(LIDAluno As List(Of Integer)) As List(Of IdentAluno)
        ' A single query fetches every identity in the list, ordered by name. CreateUsers then
        ' finds each student in memory instead of querying once per student.
        Return GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema).Where(IdentAluno.Columns.Pk_IdentAluno).In(LIDAluno).OrderAsc(IdentAluno.Columns.Nome).ExecuteAsCollection(Of IdentAlunoCollection)().GetList()
    End Function

    Private Function DaAnoSige(ws As SIGE3WebServiceSoap, ListaAnosSige As List(Of WSAno), Ano As String) As WSAno
        ' Searches the list that was passed in, by exact name, before creating anything.
        For Each A As WSAno In ListaAnosSige
            If A.Nome = Ano Then
                Return A
            End If
        Next

        Dim NovoAno As New WSAno
        NovoAno.ExternalID = ""
        NovoAno.Nome = Ano
        ' Creates the year with an empty external ID, reloads the field and searches again. If it
        ' is still not found, the unsaved local object is returned.
        ws.SalvarAno(NovoAno, True)

        AnosSige = DaListaAnosSige(ws)

        For Each A As WSAno In AnosSige
            If A.Nome = Ano Then
                Return A
            End If
        Next

        Return NovoAno

    End Function

    Private Function DaTurmaSige(ws As SIGE3WebServiceSoap, ListaTurmasSige As List(Of WSTurma), Ano As WSAno, Turma As String, Ciclo As Integer, Regime As WSRegimeEnsino, IDEscolaSige As Integer, pkTurma As Integer) As WSTurma
        If ListaTurmasSige IsNot Nothing Then
            For Each T As WSTurma In ListaTurmasSige
                ' Cached classes missing a year, cycle or regime are skipped. A match requires
                ' year ID, name, cycle ID and regime ID to agree.
                If T.Ano IsNot Nothing AndAlso T.Ciclo IsNot Nothing AndAlso T.Regime IsNot Nothing Then
                    If T.Ano.ID = Ano.ID And T.Nome = Turma And T.Ciclo.ID = Ciclo And T.Regime.ID = Regime.ID Then
                        ' When the school is known, the matched class is moved to that
                        ' establishment and saved again before it is returned.
                        If IDEscolaSige <> 0 Then
                            T.EstablecimentoID = IDEscolaSige
                            ws.SalvarTurma(T, False)
                        End If
                        Return T
                    End If
                End If
            Next
        End If

        ' Finds a class created earlier for the same local class (key 512 gives "REC_512") when
        ' its name, year, cycle or regime no longer match the cache. This reuses the class rather
        ' than creating a duplicate.
        Dim TURMAEXISTE As WSTurma = ws.GetTurmaByExternalID("REC_" & pkTurma)
        If TURMAEXISTE IsNot Nothing Then
            Return TURMAEXISTE
        End If

        'APENSA CRIA SE NÃO HOUVER TURMA NO MISI PARA O ALUNO NO ACTUALIZAR. 
        'SE HOUVER, TEM DE SER ALTERADA, POIS HÁ MUITA INCOERÊNCIA NO NOME
        Dim NovaT As New WSTurma
        NovaT.Ciclo = ws.GetCiclo(Ciclo)
        NovaT.ExternalID = "REC_" & pkTurma
        If IDEscolaSige <> 0 Then
            NovaT.EstablecimentoID = IDEscolaSige
        End If
        NovaT.Ano = Ano
        NovaT.Nome = Turma
        NovaT.Regime = Regime
        ' The save result carries the new class ID in Value. That ID is used to fetch the stored
        ' class once the cache has been reloaded.
        Dim Nova = ws.SalvarTurma(NovaT, True)

        TurmasSige = DaListaTurmasSige(ws)

        Return ws.GetTurma(Nova.Value)
    End Function

    Public Function ColocaAlunosSemTurma(url As String, AnoLectivo As Integer, Utilizador As String, EnderecoIP As String) As Boolean Implements ISige3Service.ColocaAlunosSemTurma
        Dim ServUtil As New UtilService
        Dim MyService As New Sige3Connection
        Dim ws As SIGE3WebServiceSoapClient = MyService.OpenConnection(url)

        ' Logs with class 0 only when the service reports success.
        If ws.PassarTodasParaSemTurma Then
            ServUtil.GravaLOGSige(0, AnoLectivo, "ANULAR TURMAS", Utilizador, EnderecoIP)
            Return True
        Else
            Return False
        End If
    End Function

    Private Function GetCicloSige(WSCiclo As WSCiclo(), Ciclo As String) As Integer
        For Each C In WSCiclo
            ' Returns the ID of the first cycle whose name contains the fragment. For "Ensino
            ' Secundário", InStr returns 8 for "SECUND", which converts to True.
            If InStr(UCase(C.Nome), Ciclo, CompareMethod.Text) Then
                Return C.ID
            End If
        Next

        Return 0
    End Function


    ''' <summary>
    ''' Sends one student, with its class and (the equivalences being given) its tier, as CreateUsers sends
    ''' each student of a class.
    ''' </summary>
    Public Function CreateUser(url As String, PKTurma As Integer, PKALuno As Integer, IDEscola As Integer, AnoLectivo As Integer, DTOEquivEsc As DALDTOs.DTOConfigEscalaoSIGE3, Utilizador As String, EnderecoIP As String, atualizaFoto As Boolean) As Integer Implements ISige3Service.CreateUser
        ' The designation is read from the local class because DaTurmaSige is skipped when the
        ' name is empty. Passing PKALuno restricts the run to that one student.
        Dim T As New DALDTOs.DTOTurmaNew With {.PK_Turma = PKTurma, .Designacao = New Turma(PKTurma).Designacao}
        Return CreateUsers(url, {T}.ToList, DTOEquivEsc IsNot Nothing, IDEscola, AnoLectivo, DTOEquivEsc, Utilizador, EnderecoIP, atualizaFoto, PKALuno)
    End Function

    Public Function CreateUsers(url As String, ListaT As List(Of DALDTOs.DTOTurmaNew), ExportarEscaloesSase As Boolean, IDEscola As Integer, AnoLectivo As Integer, DTOEquivEsc As DALDTOs.DTOConfigEscalaoSIGE3, Utilizador As String, EnderecoIP As String, atualizaFoto As Boolean) As Integer Implements ISige3Service.CreateUsers
        ' A PKAluno of 0 means every student of every class is sent.
        Return CreateUsers(url, ListaT, ExportarEscaloesSase, IDEscola, AnoLectivo, DTOEquivEsc, Utilizador, EnderecoIP, atualizaFoto, 0)
    End Function

    ''' <summary>With a PKAluno other than 0, only that student of the classes is sent.</summary>
    Private Function CreateUsers(url As String, ListaT As List(Of DALDTOs.DTOTurmaNew), ExportarEscaloesSase As Boolean, IDEscola As Integer, AnoLectivo As Integer, DTOEquivEsc As DALDTOs.DTOConfigEscalaoSIGE3, Utilizador As String, EnderecoIP As String, atualizaFoto As Boolean, PKAluno As Integer) As Integer
        ' Returns how many students were sent across all classes.
        Dim ServTurma As New TurmaService
        Dim ServUtil As New UtilService

        Dim MyService As New Sige3Connection
        Dim ws As SIGE3WebServiceSoapClient = MyService.OpenConnection(url)

        ' Cycle IDs are looked up once per call by name fragment.
        Dim CiclosSIGE = ws.GetAllCiclo
        Dim CredSigeID = GetCicloSige(CiclosSIGE, "SECUND")
        Dim RecSigeID = GetCicloSige(CiclosSIGE, "REC")

        ' These caches must be loaded before DaAnoSige, DaTurmaSige and DaEscalaoSige run.
        AnosSige = DaListaAnosSige(ws)
        TurmasSige = DaListaTurmasSige(ws)
        EscaloesSige = DaListaEscaloesSige(ws)

        'CARREGAR TURMAS E LISTAR UTILIZADORES E IR CRIANDO (SE COMEÇASSE PELOS UTILIZADORES ... NÃO ANDA)

        Dim Contador As Integer = 0

        Dim IDGrupoAlunosSige As Integer = DaIDGrupoAlunosSige(ws)
        Dim RegimeProfissional As New WSRegimeEnsino
        RegimeProfissional = DaRegimeTurmaProfissional(ws)


        For Each T As DALDTOs.DTOTurmaNew In ListaT
            'ESCREVE NO MISI o ANO A ASSOCIAR NA DIRECTORIA DE TURMA, PASSO A PASSO PARA SIMPLIFICAR E FACILITAR A VIDA AOS UTILIZADORES DO INOVAR

            Dim NovaTurma As New WSTurma
            Dim NovoAno As New WSAno

            'LECCIONAR_CICLO é Obrigatório, o OUTRO terá de estar tb a Preenchido, como 0, n sei pq..
            Dim IDCiclo As Integer = 3
            ' The REC cycle is preferred over the SECUND cycle, and 3 is used when neither exists.
            ' For example, no REC cycle and SECUND ID 4 gives 4.
            If RecSigeID <> 0 Then
                IDCiclo = RecSigeID
            ElseIf CredSigeID <> 0 Then
                IDCiclo = CredSigeID
            End If

            Dim DTTurma As New Turma(T.PK_Turma)

            Dim ListaAlunos = ServTurma.DaListaAlunosTurma(T.PK_Turma)
            Dim ListaIDAlunos As New List(Of Integer)
            ' Distinct IDs, so each identity is fetched only once even if a student has several
            ' enrollment lines.
            ListaIDAlunos = (From XX In ListaAlunos Select XX.FK_Aluno).Distinct.ToList

            Dim LID = DaListaIdentificacoes(ListaIDAlunos)

            ' Local year keys 14, 15 and 16 map to remote years "10", "11" and "12". Any other key
            ' leaves NovoAno as an empty WSAno.
            Select Case DTTurma.Fk_Ano
                Case 14
                    NovoAno = DaAnoSige(ws, AnosSige, "10")
                Case 15
                    NovoAno = DaAnoSige(ws, AnosSige, "11")
                Case 16
                    NovoAno = DaAnoSige(ws, AnosSige, "12")
            End Select

            For Each AL In ListaAlunos
                Dim IDEN As IdentAluno = Nothing
                Dim IDAluno As Integer = AL.FK_Aluno
                If IDAluno <> 0 Then
                    IDEN = LID.Find(Function(V As IdentAluno)
                                        Return V.Pk_IdentAluno = IDAluno
                                    End Function)
                End If
                ' Students with no identity record are skipped. When PKAluno is set, so is
                ' everyone else.
                If Not IDEN Is Nothing AndAlso (PKAluno = 0 OrElse IDAluno = PKAluno) Then

                    ' Runs before the user is saved, and its errors are ignored.
                    SincronizaExternalID(ws, IDEN.Pk_IdentAluno, IDEN.NumeroProcesso)
                    'CHAMAR PROC QUE IMPORTA ALUNOS DA TURMA NO SIGE3 

                    Dim NomeTurma As String = T.Designacao
                    ' The school ID is queried again for each student.
                    Dim IDEscolaSige As Integer = GetIDsEscolasMISI_SIGE(ws)
                    ' With an empty designation, NovaTurma stays an empty WSTurma, and its ID is
                    ' still used to link the class at the end.
                    If NomeTurma <> "" Then
                        NovaTurma = DaTurmaSige(ws, TurmasSige, NovoAno, NomeTurma, IDCiclo, RegimeProfissional, IDEscolaSige, T.PK_Turma)
                    End If

                    'CHAMAR PROC QUE FAZ . OU SAVE REAL ou UPDATE DADOS PESSOAIS PROCISTO 
                    'MESMO ÁREA, NÃO SÃO DADOS PESSOAIS DOS ALUNOS OBVIAMENTE. CASO QUEIRAMOS...
                    Dim Processo As Integer = IDEN.NumeroProcesso
                    Dim NovoU As New WSUtilizador
                    If IDEN.NascimentoHasValue Then
                        NovoU.DataNascimento = IDEN.Nascimento
                    End If
                    NovoU.Nome = IDEN.Nome
                    NovoU.Processo = Processo
                    If IDEN.NFiscalHasValue Then
                        NovoU.NContribuinte = IDEN.NFiscal
                    End If

                    ' True only for "M".
                    NovoU.Sexo = (IDEN.Sexo = "M")
                    ' Line breaks in the address become spaces.
                    NovoU.Morada = Replace(IDEN.Residencia, vbCrLf, " ")


                    '+AUTORIZAR SAIR OU NÃO 
                    Dim LMat As New Matricula(AL.IDMatricula)
                    ' The exit permissions are set only when the enrollment exists and the field
                    ' has a value. Otherwise the user's defaults are sent.
                    If Not LMat.IsNew Then
                        If LMat.AutorizaSairLivreHasValue Then
                            NovoU.SaidaLivre = LMat.AutorizaSairLivre
                        End If
                        If LMat.AutorizaSairTempoHasValue Then
                            NovoU.SaidaUltimoTempo = LMat.AutorizaSairTempo
                        End If

                        'WS VAI SER ALTERADO CONTEMPLARÁ CAMPO
                        'COMO NÃO SEI DA DATA DA DATA DA ALTERAÇÃO, SEGUE TRY. 
                        If LMat.AutorizaSairAlmocoHasValue Then
                            Try
                                NovoU.AutorizaSaidaAlmoco = LMat.AutorizaSairAlmoco
                            Catch ex As Exception

                            End Try
                        End If

                    End If


                    ' The external ID is the identity key as text, the same value given to
                    ' SincronizaExternalID.
                    Dim TempoNumerico = CStr(IDEN.Pk_IdentAluno)

                    NovoU.ExternalID = TempoNumerico

                    NovoU.Tipo = UtilizadorTipos.aluno

                    If IDEscolaSige <> 0 Then NovoU.EstablecimentoID = IDEscolaSige

                    ' The returned Value is the remote user ID used by every later call for this
                    ' student.
                    Dim UID = ws.SalvarUtilzador2(NovoU)

                    If atualizaFoto Then
                        Dim IMS As New ImagensService
                        Dim B As Byte() = IMS.GetFotoAluno(IDEN.Pk_IdentAluno)

                        ' A photo is sent only when bytes exist and form a valid image. The result
                        ' of the call is not checked.
                        If B IsNot Nothing AndAlso Extensions.IsValidImage(B) Then
                            Dim Ok = ws.AlterarFoto(UID.Value, B).Ok
                        End If
                    End If

                    'inserir LINK COM tabela em FALTA NO SIGE3 
                    ws.AddGroupToUser(UID.Value, IDGrupoAlunosSige)

                    Dim IDEscalaoSIGE_NOR As Integer = 0

                    ' This branch reads DTOEquivEsc, so a caller passing True must also pass a
                    ' DTO. CreateUser ties the two together.
                    If ExportarEscaloesSase Then
                        If LMat.EscalaoAse IsNot DBNull.Value Then
                            ' A blank tier uses the configured default. Other values go through
                            ' DaEscalaoSige, so "A" resolves to the remote A tier.
                            If Trim(LMat.EscalaoAse) = "" Then
                                IDEscalaoSIGE_NOR = DTOEquivEsc.PK_EscalaoSIGENormal
                            Else
                                IDEscalaoSIGE_NOR = DaEscalaoSige(ws, LMat.EscalaoAse, DTOEquivEsc).ID
                            End If
                        End If

                        ' A DBNull tier or an unresolved one (ID 0) also falls back to the
                        ' configured default.
                        If IDEscalaoSIGE_NOR = 0 Then
                            IDEscalaoSIGE_NOR = DTOEquivEsc.PK_EscalaoSIGENormal
                        End If

                        ' The tier is set only when both the tier ID and the user ID are non-zero.
                        If (IDEscalaoSIGE_NOR <> 0) And (UID.Value <> 0) Then
                            ws.SetEscalao(UID.Value, IDEscalaoSIGE_NOR)
                        End If
                    End If

                    ' The class link is made last, after the user, group and tier.
                    ws.UtilizadorAdicionarTurma(UID.Value, NovaTurma.ID)

                    Contador += 1
                End If
            Next


            ' One log entry per class, written even when no student was sent. It uses the class's
            ' own school year.
            ServUtil.GravaLOGSige(T.PK_Turma, DTTurma.AnoLectivo, "ACTUALIZAR ALUNOS E TURMAS", Utilizador, EnderecoIP)
        Next

        Return Contador
    End Function

    Public Function VerificaLigacaoWebServiceSigeOK(ws As SIGE3WebServiceSoap) As Boolean Implements ISige3Service.VerificaLigacaoWebServiceSigeOK
        Try
            ' GetAllAno serves as a probe. Any exception means the connection is reported as not
            ' working.
            ws.GetAllAno()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function DaEquivalenciaEscaloesSIGE3(IDEscola As Integer, AnoLectivo As Integer) As DALDTOs.DTOConfigEscalaoSIGE3
        Dim ListaEquivEscalao As New List(Of DALDTOs.DTOEquivaEscalaoSIGE3)
        Dim ListaEscaloesRecorrenteStart As New List(Of String)
        Dim ListaEscaloesEquivSIGE3 As New List(Of String)
        Dim PK_ConfigSige As Integer = 0
        Dim PKEscalaoSigeNormal As Integer = 0
        Dim EscalaoNormal As String = ""

        ' Groups by EscalaoAse to get one row per distinct tier, joining Turma through
        ' OfertaCurricular, OfertaTurno and LinhaMatricula to Matricula. The query filters only by
        ' school year.
        Dim Dr = TelsaTraDAL.DAL.DB.Select(New Aggregate(Matricula.EscalaoAseColumn, "Escalao", AggregateFunction.GroupBy)).From(Turma.Schema).
                  InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn).
                  InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).
                  InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).
                  InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn).
                  Where(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo).
                  ExecuteDataSet

        For Each Rw As DataRow In Dr.Tables(0).Rows
            ' Keeps the non-null, non-blank tier values, without duplicates.
            If Rw("Escalao") IsNot DBNull.Value Then
                If Trim(Rw("Escalao")) <> "" Then
                    If Not ListaEscaloesRecorrenteStart.Contains(Rw("Escalao")) Then
                        ListaEscaloesRecorrenteStart.Add(Rw("Escalao"))
                    End If
                End If
            End If
        Next

        Dim Dt = GalmelioDal.DALIDENT.DB.Select(EquivEscalaoSIGE3.Columns.Pk_EquivEscalaoSIGE3, EquivEscalaoSIGE3.Columns.IDEscalaoNormalSIGE3_Recorrente, EquivEscalaoSIGE3.Columns.EscalaoNormalSIGE3_Recorrente).From(EquivEscalaoSIGE3.Schema).
                 Where(EquivEscalaoSIGE3.Columns.Fk_Escola).IsEqualTo(IDEscola).
                 And(EquivEscalaoSIGE3.Columns.AnoLectivo).IsEqualTo(AnoLectivo).ExecuteDataSet

        ' If several configuration rows exist for this school and year, the last one wins. With
        ' none, PK_ConfigSige stays 0.
        For Each Rw As DataRow In Dt.Tables(0).Rows
            PK_ConfigSige = Rw(EquivEscalaoSIGE3.Columns.Pk_EquivEscalaoSIGE3)
            PKEscalaoSigeNormal = Rw(EquivEscalaoSIGE3.Columns.IDEscalaoNormalSIGE3_Recorrente)
            EscalaoNormal = GalmelioMais.Core.Extensions.Data.DataRows.Try(Rw, EquivEscalaoSIGE3.Columns.EscalaoNormalSIGE3_Recorrente)
        Next

        Dt = GalmelioDal.DALIDENT.DB.Select(EquivEscalaoSIGE3Escalo.Columns.Pk_EquivEscalaoSIGE3Escaloes, EquivEscalaoSIGE3Escalo.Columns.EscalaoInovar, EquivEscalaoSIGE3Escalo.Columns.IDEscalaoSIGE3, EquivEscalaoSIGE3Escalo.Columns.EscalaoSIGE3).From(EquivEscalaoSIGE3Escalo.Schema).
                    Where(EquivEscalaoSIGE3Escalo.Columns.Fk_EquivEscalaoSIGE3).IsEqualTo(PK_ConfigSige).ExecuteDataSet


        For Each Rw As DataRow In Dt.Tables(0).Rows
            ' Tiers that already have a mapping are removed from the pending list. For example, if
            ' enrollments use A, B and C and only A is mapped, B and C remain.
            If ListaEscaloesRecorrenteStart.Contains(Rw("EscalaoInovar")) Then
                ListaEscaloesRecorrenteStart.Remove(Rw("EscalaoInovar"))
            End If
            ListaEscaloesEquivSIGE3.Add(Rw("EscalaoInovar"))
            ListaEquivEscalao.Add(New DALDTOs.DTOEquivaEscalaoSIGE3(Rw("Pk_EquivEscalaoSIGE3Escaloes"), Rw("IDEscalaoSIGE3"), Rw("EscalaoSIGE3"), Rw("EscalaoInovar")))
        Next

        For K As Integer = 0 To ListaEscaloesRecorrenteStart.Count - 1
            ' Each unmapped tier gets a placeholder with key 0, remote ID -1 and name "--", so
            ' every tier in use is listed.
            ListaEquivEscalao.Add(New DALDTOs.DTOEquivaEscalaoSIGE3(0, -1, "--", ListaEscaloesRecorrenteStart(K)))
        Next

        Return New DALDTOs.DTOConfigEscalaoSIGE3(PK_ConfigSige, PKEscalaoSigeNormal, EscalaoNormal, ListaEquivEscalao)
    End Function

    Public Sub GravaEquivalenciaEscaloesSIGE3(IDEscola As Integer, AnoLectivo As Integer, D As DALDTOs.DTOConfigEscalaoSIGE3)
        ' When PK_ConfigSige is 0, as DaEquivalenciaEscaloesSIGE3 returns when no configuration is
        ' stored, no row loads and Save inserts one.
        Dim Config As New EquivEscalaoSIGE3(D.PK_ConfigSige)
        Config.Fk_Escola = IDEscola
        Config.AnoLectivo = AnoLectivo
        Config.IDEscalaoNormalSIGE3_Recorrente = D.PK_EscalaoSIGENormal
        Config.EscalaoNormalSIGE3_Recorrente = D.Nome_EscalaoSIGENormal
        Config.Save()

        ' Runs after Config.Save so each mapping row gets the configuration's key. Placeholder
        ' entries with key 0 are inserted as new rows with the values they carry.
        For Each EQs In D.Lista_Escaloes
            Dim DtG As New EquivEscalaoSIGE3Escalo(EQs.PK_EquivEscaloes)
            DtG.Fk_EquivEscalaoSIGE3 = Config.Pk_EquivEscalaoSIGE3
            DtG.IDEscalaoSIGE3 = EQs.PK_EscalaoSIGE
            DtG.EscalaoSIGE3 = EQs.Nome_EscalaoSIGE
            DtG.EscalaoInovar = EQs.Nome_EscalaoInovar

            DtG.Save()
        Next

    End Sub

End Class
End Namespace
