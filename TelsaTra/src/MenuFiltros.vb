' Lets a user pick school years, load student enrolment data from a SQL query, and filter, sort
' and choose visible columns of that data through a cube object, showing the result in a grid or
' exporting it to Excel. PopulateForm runs once: it builds the RGPD field groups, the visibility
' combo and the year checkboxes, then loads data through an asynchronous task with SetData and
' continues in KeepPopulationForm, which fills the filter grid and applies Filter. Each row of
' dgvFiltros holds one cube column's settings, and its Tag flags whether that column is personal
' (RGPD) data. Each time filtered data is produced, for display or export, SaveRGPDLog can write
' access logs for the affected students, before the identifier columns are stripped.
Imports Gizmox.WebGUI.Forms
Imports GalmelioDestaques
Imports GalmelioDestaques.Helpers
Imports GalmelioDestaques.Permissoes
Imports GalmelioDestaques.Services
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Analise
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.[Shared]
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions
Imports GalmelioMais.Core.Web.Style
Imports GalmelioServices
Imports MembershipRolesProfiles.RGPD
Imports RecorrenteService
Imports RecorrenteService.Services
Imports Relatorios.Recorrente

Public Class MenuFiltros
    Inherits GalmelioMais.Core.Web.UserControlBase

    ' backing store
    Private _Cubo As New Cube
    ''' <summary>
    ''' Holds a copy of the last query result; besides feeding the cube, a non-Nothing value is what
    ''' makes PopulateForm skip a second run.
    ''' </summary>
    Private _baseData As DataTable         ' informação base que o cubo irá manipular
    ''' <summary>
    ''' Years whose rows the query keeps; the ids -1 and 0 of the extra checkboxes can also land
    ''' here, since they are stored like any year. An empty list adds no year condition.
    ''' </summary>
    Private pSchoolYearsToFilter As New List(Of Integer)
    Private _alunosAfectados As New List(Of IdsAlunoMatricula)
    ''' <summary>
    ''' Grupos de campos do Cubo, por tipo de entidade para RGPD.
    ''' </summary>
    ''' <remarks></remarks>
    Private _camposRGPD As New Dictionary(Of GalmelioServices.RGPD_Helper.TipoEntidadeRGPD, List(Of String))

    ''' <summary>
    ''' Campos fixos (não carregam com a informação de apelido_nome short), e que não fazem parte do grupo RGPD.
    ''' </summary>
    ''' <remarks></remarks>
    Private _camposFixos As List(Of String) = {"IdAluno", "IdMatricula", "IdEE", "IdAplicacao"}.ToList
    ''' <summary>
    ''' Column the cube keeps as fixed, yet offered in the filter grid; a value of "próprio" marks a
    ''' guardian who is the student, and GetFilteredData drops the column when its row is unchecked.
    ''' </summary>
    Private Const _campoParentesco As String = "Parentesco E. Edu."

    Private _nomeUtilizador As String

#Region "RGPD"

    ''' <summary>
    ''' Constrói a lista de Grupos de campos do Cubo, por tipo de entidade para RGPD.
    ''' </summary>
    ''' <remarks>Requer: <see cref="_camposFixos"/>.</remarks>
    Private Sub SetCamposRGPD()
        ' Each list below is one entity's group; names must match the cube's column names exactly,
        ' because EntidadeTemCamposRGPD and FiltrarCamposRGPD compare them with plain string
        ' equality.
        Dim camposAluno As List(Of String) = {
            "Nome",
            "Apelido",
            "Sexo",
            "Email Pessoal",
            "Email Institucional",
            "Telefone",
            "Telemovel",
            "Data Nascimento",
            "Doc. Ident.",
            "NIF",
            "Iban",
            "Residência",
            "Observações Identificação",
            "Nº Seg. Social",
            "Nº Serv. Saúde",
            "NIB"
        }.ToList

        Dim camposWorkflow As List(Of String) = {
            "Usa Transporte Escolar",
            "Zona",
            "Observações Matricula",
            "NEE",
            "Reduz Turma",
            "PIEF",
            "CEI",
            "Curr. Alternativo",
            "Saída Livre",
            "Saída Almoço",
            "Saída Último Tempo",
            "Transporte"
        }.ToList

        Dim camposEE As List(Of String) = {
            "Enc. Educação",
            "NIF do E.Edu.",
            "Telefone do E. Edu.",
            "Telemovel do E. Edu.",
            "Email Pessoal do E.Edu.",
            "Email Institucional E.Edu.",
            "Morada do E. Edu.",
            "Data Nascimento do E. Edu.",
            "Doc. Ident. do E. Edu."
        }.ToList

        Dim camposPai As List(Of String) = {
            "Nome do Pai",
            "Telemovel do Pai",
            "Email Pessoal do Pai",
            "Email Institucional do Pai",
            "NIF do Pai",
            "Data Nascimento do Pai",
            "Doc. Ident. do Pai"
        }.ToList

        Dim camposMae As List(Of String) = {
            "Nome da Mãe",
            "Telemovel da Mãe",
            "Email Pessoal da Mãe",
            "Email Institucional do Mãe",
            "NIF da Mãe",
            "Data Nascimento da Mãe",
            "Doc. Ident. da Mãe"
        }.ToList

        ' The enrolment group is stored under the Matricula key; its flag reaches
        ' GetEntidadesAlunos as the workflow argument.
        _camposRGPD = New Dictionary(Of GalmelioServices.RGPD_Helper.TipoEntidadeRGPD, List(Of String)) From {
            {GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Aluno, camposAluno},
            {GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Matricula, camposWorkflow},
            {GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Pai, camposPai},
            {GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Mae, camposMae},
            {GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.EncEducacao, camposEE}
        }
    End Sub

    ''' <summary>
    ''' Se o <paramref name="campo"/> fôr um campo RGPD.
    ''' </summary>
    ''' <remarks>Requer: <see cref="_camposRGPD"/>.</remarks>
    Private Function IsCampoRGPD(campo As String) As Boolean
        ' Flattens every group into one sequence, so a field counts as RGPD whichever entity it
        ' belongs to.
        Return _camposRGPD.Values.SelectMany(Function(x) x).ContainsToLower(campo)
    End Function

    Private Sub SaveRGPDLog(ByVal dt As DataTable)
        ' Without all four identifier columns the students can't be identified, so nothing is
        ' logged; this is why GetFilteredData calls here before removing those columns.
        If Not Lists.ContainsAll(dt.ColumnNames(), _camposFixos.ToArray) Then Exit Sub

        ' Only RGPD fields the user left visible count; if none are visible, viewing the data
        ' creates no log.
        Dim camposRGPD As List(Of String) = GetCamposRGPDSelecionados()
        If Not camposRGPD.Any Then Exit Sub

        'DGPR-Consentimentos Ficheiros - Inicio
        'obter Ids alunos matricula do datatable
        Dim dadosAlunosMatricula As List(Of IdsAlunoMatricula) = New List(Of IdsAlunoMatricula)
        Dim existeCampoParentesco As Boolean = dt.Columns.Contains(_campoParentesco)
        For Each row As System.Data.DataRow In dt.Rows
            ' Rows lacking a usable IdAplicacao default to -1 and are skipped; the other ids
            ' default to 0 when missing.
            Dim idAlunoMatricula As Integer = DataRows.Try(row, "IdAplicacao", -1)
            If Not idAlunoMatricula = -1 Then
                'ver parentesco do EE com aluno
                Dim eProprio As Boolean = False
                If existeCampoParentesco Then
                    ' Compared in lower case, so "Próprio" also marks the guardian as the student
                    ' themself.
                    eProprio = (DataRows.Try(row, _campoParentesco, "").ToLower() = "próprio")
                End If

                Dim itemIdsAlunos As New IdsAlunoMatricula(DataRows.Try(row, "IdAluno", 0), DataRows.Try(row, "IdMatricula", 0), DataRows.Try(row, "IdEE", 0), eProprio, idAlunoMatricula)
                dadosAlunosMatricula.Add(itemIdsAlunos)
            End If
        Next

        If dadosAlunosMatricula.Any Then
            Dim ipCaller As String = UI.General.GetCallerIP(Me)
            ' Each flag is true when at least one selected field belongs to that entity's group;
            ' selecting only "NIF do Pai" sets just pai, so only father entities are requested.
            Dim aluno As Boolean = EntidadeTemCamposRGPD(GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Aluno, camposRGPD)
            Dim workflow As Boolean = EntidadeTemCamposRGPD(GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Matricula, camposRGPD)
            Dim ee As Boolean = EntidadeTemCamposRGPD(GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.EncEducacao, camposRGPD)
            Dim pai As Boolean = EntidadeTemCamposRGPD(GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Pai, camposRGPD)
            Dim mae As Boolean = EntidadeTemCamposRGPD(GalmelioServices.RGPD_Helper.TipoEntidadeRGPD.Mae, camposRGPD)
            Dim entidadesAlunos As Dictionary(Of GalmelioServices.RGPD_Helper.TipoEntidadeRGPD, List(Of RGPD_LOG_Entidade)) = GalmelioServices.RGPD_Helper.GetEntidadesAlunos(dadosAlunosMatricula, aluno, workflow, pai, mae, ee, True)
            ' Entities come back keyed by type, and each type gets a log listing only its own
            ' selected fields.
            Dim logs As List(Of RGPD_Log) = BuildLogsByTipoEntidade(entidades:=entidadesAlunos, allCampos:=camposRGPD, ip:=ipCaller)

            'guardar Logs de RGPD
            If logs.Any Then GalmelioServices.RGPD_Helper.SaveRGPDLogsAsParallel(logs)
        End If

        'DGPR-Consentimentos Ficheiros - Fim
    End Sub

    ''' <summary>
    ''' Constrói as instâncias de log para as <paramref name="entidades"/>.
    ''' </summary>
    ''' <param name="allCampos"><see cref="List(Of String)"/>, lista de campos.</param>
    Private Function BuildLogsByTipoEntidade(ByVal entidades As Dictionary(Of GalmelioServices.RGPD_Helper.TipoEntidadeRGPD, List(Of RGPD_LOG_Entidade)), ByVal allCampos As List(Of String), ByVal ip As String) As List(Of RGPD_Log)
        Dim logs As New List(Of RGPD_Log)
        Dim modulo As String = "Área Gestão-Filtros"

        For Each kvp As KeyValuePair(Of GalmelioServices.RGPD_Helper.TipoEntidadeRGPD, List(Of RGPD_LOG_Entidade)) In entidades
            Dim tipoEnt As GalmelioServices.RGPD_Helper.TipoEntidadeRGPD = kvp.Key
            Dim entList As List(Of RGPD_LOG_Entidade) = kvp.Value

            ' Keeps only this type's selected fields; a type with none, such as Mae when only
            ' "Nome" is visible, produces no log entry.
            Dim camposEnt As List(Of String) = FiltrarCamposRGPD(tipoEnt, allCampos)
            If Not camposEnt.Any Then Continue For

            ' The same user type name and user key fill both of the first two argument pairs; the
            ' module label identifies this screen in the log.
            logs.Add(RGPD_Helper.BuildLog(
                UserHelper.NomeTipoUtilizadorPrograma,
                UserHelper.NomeTipoUtilizadorPrograma,
                UserHelper.UtilizadorProgramaPKProfessor,
                UserHelper.UtilizadorProgramaPKProfessor,
                ip,
                modulo,
                entList,
                camposEnt
            ))
        Next

        Return logs
    End Function

    Private Function EntidadeTemCamposRGPD(ByVal tipoEnt As GalmelioServices.RGPD_Helper.TipoEntidadeRGPD, ByVal campos As List(Of String)) As Boolean
        If Not _camposRGPD.ContainsKey(tipoEnt) Then Return False
        ' Exact, case-sensitive match against the selected names; a type absent from the
        ' dictionary yields False.
        Return _camposRGPD(tipoEnt).Any(Function(x) campos.Contains(x))
    End Function

    Private Function FiltrarCamposRGPD(ByVal tipoEnt As GalmelioServices.RGPD_Helper.TipoEntidadeRGPD, ByVal campos As List(Of String)) As List(Of String)
        If Not _camposRGPD.ContainsKey(tipoEnt) Then Return New List(Of String)
        ' Intersect returns the group's names in the group's order without duplicates: with group
        ' {"Nome do Pai","NIF do Pai"} and campos {"NIF do Pai","Nome"}, the result is {"NIF do
        ' Pai"}.
        Return _camposRGPD(tipoEnt).Intersect(campos).ToList
    End Function

    Private Function GetCamposRGPDSelecionados() As List(Of String)
        ' Before SetCamposRGPD has run the dictionary is empty, so no field can be selected for
        ' logging.
        If _camposRGPD Is Nothing OrElse Not _camposRGPD.Any Then Return New List(Of String)

        Dim camposRGPD As List(Of String) = _camposRGPD.Values.SelectMany(Function(x) x).ToList
        ' A row qualifies when its Visivel cell is checked and its Tag, set by FillFilters, marks
        ' it as RGPD; both values are converted to Boolean at run time.
        Dim camposVisiveis As List(Of String) = (From r As DataGridViewRow In dgvFiltros.Rows
                                                Where r.Cells(colVisivel.Index).Value AndAlso r.Tag
                                                Select CStr(r.Cells(colCampo.Index).Value)).ToList

        Return camposVisiveis
    End Function

#End Region

#Region "General"

    Public Sub PopulateForm()

        ' só queremos popular o form uma vez...
        If _baseData IsNot Nothing Then Exit Sub

        _Cubo.UsaVisibilidadeColunas = True 'para a coluna do parentesco funcionar
        ' The union yields the four identifier columns plus the relationship column, five names
        ' the cube always keeps.
        _Cubo.FixedColumns = _camposFixos.Union({_campoParentesco}).ToList

        ''Monta a lista de campos RGPD.
        SetCamposRGPD()

        SetComboVisibilidadeFiltros()

        ' Fill dos Anos Letivos
        FillSchoolYears()

        ' SetData runs as the task's work and KeepPopulationForm is passed as the follow-up, so
        ' grid setup relies on the cube already holding the data.
        Dim p As New ASyncTask(300, "", Nothing)
        p.Run(Sub()
                  SetData()
              End Sub,
              AddressOf KeepPopulationForm)

    End Sub

    Private Sub KeepPopulationForm()
        colOperacao.ValueMember = "Id"
        colOperacao.DisplayMember = "Text"
        ' Operation and ordering choices come from the cube as Id/Text pairs; the combo columns
        ' store the Id, which Filter later converts to FilterOperator and OrderDirection.
        colOperacao.DataSource = _Cubo.GetOperacoes(colOperacao.ValueMember, colOperacao.DisplayMember)

        colOrdenacao.ValueMember = "Id"
        colOrdenacao.DisplayMember = "Text"
        colOrdenacao.DataSource = _Cubo.GetOrdenacoes(colOperacao.ValueMember, colOperacao.DisplayMember)

        dgvDados.AutoGenerateColumns = True

        ' Rebuilding the filter grid resets every row to its defaults before the data is filtered
        ' again.
        FillFilters()

        Filter()
    End Sub

    ''' <summary>
    ''' Gera um DataTable com os registos filtrados, como definido pelo utilizador nos filtros no ecrã
    ''' </summary>
    ''' <returns></returns>
    Private Function GetFilteredData() As DataTable
        ' The cube's result still includes the fixed identifier columns at this point.
        Dim dt As DataTable = _Cubo.GetFilteredData()

        'RGPD-LOG
        SaveRGPDLog(dt)

        ' Identifier columns are removed only after logging, so they never reach the grid or the
        ' Excel file.
        For Each campo As String In _camposFixos
            If dt.Columns.Contains(campo) Then dt.Columns.Remove(campo)
        Next

        For Each r As DataGridViewRow In dgvFiltros.Rows
            ' The cube keeps the relationship column whatever its visibility, so it is removed
            ' here when its filter row is unchecked.
            If CStr(r.Cells(colCampo.Index).Value) = _campoParentesco AndAlso Not CBool(r.Cells(colVisivel.Index).Value) Then
                dt.Columns.Remove(_campoParentesco)
            End If
        Next

        Return dt
    End Function

    Private Sub SetData()
        '### coleta todos os dados da matricula
        Dim query As String = EmbededResourceLoader.LoadEmbeddedText("IdentificacaoMatriculaTurma.txt")
        ' Ids are integers, so the joined text is digits and commas; years 2023 and 0 give " and
        ' T.AnoLectivo in (2023, 0)". The resource text must end in a condition this "and" can
        ' extend.
        If pSchoolYearsToFilter IsNot Nothing AndAlso pSchoolYearsToFilter.Count > 0 Then
            query += " and T.AnoLectivo in (" & String.Join(", ", pSchoolYearsToFilter) & ")"
        End If

        ' Both database names are read from connection strings and placed into the query text in
        ' the slots noted below.
        Dim nomeBDMisi = GetNomeBDFromConnection(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident)
        Dim nomeBDGalmelio = GetNomeBDFromConnection(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Misi)
        ' {0} receives nomeBDGalmelio and {1} receives nomeBDMisi. Literal braces in the query text
        ' must be doubled for String.Format.
        query = String.Format(query, nomeBDGalmelio, nomeBDMisi)
        Dim d As DataTable = SQL.Q(BdItem.Recorrente, query, SQL.EmptyParam)
        ' The copy keeps _baseData independent of the table returned by the query helper.
        _baseData = d.Copy()

        'Colunas do filtro
        For Each c As DataColumn In _baseData.Columns
            ' Query results can arrive with read-only columns; clearing the flag lets values in
            ' the loaded table be changed later.
            c.ReadOnly = False
        Next

        ' The cube now works on the fresh table, and Filter reapplies the current grid settings to
        ' it.
        _Cubo.LoadData(_baseData)
        Filter()
    End Sub

    Private Function GetNomeBDFromConnection(ByVal con As String) As String
        Dim IdxBase As Integer
        Dim Conteudo() As String

        ' Splits the connection string into key=value parts and returns the value of the first
        ' part containing "DATABASE=", compared in upper case after trimming.
        Conteudo = Split(con, ";")
        For IdxBase = 0 To Conteudo.Count - 1
            If InStr(UCase(Trim(Conteudo(IdxBase))), "DATABASE=", CompareMethod.Text) <> 0 Then
                ' The prefix is nine characters, so taking from position 10 returns the rest:
                ' "Database=Escola" gives "Escola". A string with no such part returns an empty
                ' string.
                Return Mid(Trim(Conteudo(IdxBase)), 10, Len(Trim(Conteudo(IdxBase))))
            End If
        Next
        Return String.Empty
    End Function

    Private Sub SetUpdatedData()
        SetData()
    End Sub

    ''' <summary>
    ''' Toma todos os filtros definidos no formulário, e envia-os para o cubo para filtrar os dados disponíveis
    ''' </summary>
    Private Sub Filter()
        ' Filters are rebuilt from scratch on every call, so the grid is the only source of filter
        ' state.
        _Cubo.ClearFilters()
        For Each rowFiltro As DataGridViewRow In dgvFiltros.Rows
            ' Cells are read by column name; the operation and ordering integers become the cube's
            ' enum values.
            Dim posicao As Integer = CInt(rowFiltro.Cells(colPosicao.Name).Value)
            Dim campo As String = CStr(rowFiltro.Cells(colCampo.Name).Value)
            Dim valores As String = CStr(rowFiltro.Cells(colValores.Name).Value)
            Dim operador As FilterOperator = CInt(rowFiltro.Cells(colOperacao.Name).Value)
            Dim ordenacao As OrderDirection = CInt(rowFiltro.Cells(colOrdenacao.Name).Value)
            Dim visivel As Boolean = CBool(rowFiltro.Cells(colVisivel.Name).Value)

            ' A value typed with no operation chosen is treated as equality: entering "Sim" with
            ' the operation left unset sets Equals and writes it back to the row so the grid shows
            ' it.
            If valores <> "" AndAlso operador = FilterOperator.None Then
                'por omissão ao configurar um valor, é equivalente
                operador = FilterOperator.Equals
                rowFiltro.Cells(colOperacao.Name).Value = CInt(operador)
            End If

            _Cubo.SetColumnFilter(campo, operador, valores, posicao, ordenacao, visivel)
        Next

        'a ligaçao com a binding è feita por referencia, por isso limpo a referencia para o gridview conseguir incializar os cabecalhos com as colunas alteradas
        dgvDados.DataSource = Nothing
        ' Each call goes through GetFilteredData, so every filter refresh can create new RGPD log
        ' entries.
        dgvDados.DataSource = GetFilteredData()

        ' Counts the grid rows after binding, which matches the filtered table.
        SetInfoResultCount(dgvDados.Rows.Count)
    End Sub

#End Region

#Region "Opções"

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        ' Stores the current user type name at the time of the refresh.
        _nomeUtilizador = UserHelper.NomeTipoUtilizadorPrograma

        ' Same two-step load as PopulateForm, but it always reloads because SetUpdatedData
        ' bypasses the first-load check.
        Dim p As New ASyncTask(300, "", Nothing)
        p.Run(Sub()
                  SetUpdatedData()
              End Sub,
              AddressOf KeepPopulationForm)
    End Sub

#End Region

#Region "Filtros"

    ''' <summary>
    ''' Preenche a grelha com as colunas, ordenações e operações de filtragem possíveis
    ''' </summary>
    Private Sub FillFilters()

        ' Clears existing rows so the grid mirrors the cube's current columns.
        dgvFiltros.Clear()

        ''Obter camposRGPD
        Dim camposRGPD As List(Of String) = _camposRGPD.Values.SelectMany(Function(x) x).ToList


        ' One row per cube column except the four identifiers; the relationship column is not in
        ' _camposFixos, so it does get a row.
        For Each c As String In _Cubo.Colunas.Where(Function(x) Not _camposFixos.Contains(x))
            Dim i As Integer = dgvFiltros.Rows.Add()
            Dim rgpd As Boolean = camposRGPD.Contains(c)

            ' The Tag carries the RGPD flag read by GetCamposRGPDSelecionados and by the
            ' visibility combo handler.
            dgvFiltros.Rows(i).Tag = rgpd
            ' Personal fields start hidden, so no RGPD data is shown or logged until the user
            ' checks them.
            dgvFiltros.AddValue(i, colVisivel.Index, Not rgpd)
            If rgpd Then
                dgvFiltros.Rows(i).Cells(colVisivel.Index).Style.BackColor = ckbLegendaVisibilidade.BackColor
                dgvFiltros.Rows(i).Cells(colVisivel.Index).ToolTipText = lblLegendaRGPD.Text

                ' For this user type the RGPD checkbox can't be toggled by hand in the grid.
                If UserHelper.TipoUtilizadorProgramaGalmelio Then
                    dgvFiltros.Rows(i).Cells(colVisivel.Index).ReadOnly = True
                End If
            End If

            ' New rows start with position, ordering and operation 0 and empty values, so Filter
            ' won't switch their operation to Equals.
            dgvFiltros.AddValue(i, colPosicao.Index, 0)
            dgvFiltros.AddValue(i, colOrdenacao.Index, 0)
            dgvFiltros.AddValue(i, colCampo.Index, c)
            dgvFiltros.AddValue(i, colOperacao.Index, 0)
            dgvFiltros.AddValue(i, colValores.Index, "")
        Next
    End Sub
    Private Sub SetComboVisibilidadeFiltros()
        Dim p As New Dictionary(Of Integer, String)
        ' Entries are added in the order shown; key -1 is the placeholder, and the other keys
        ' match TipoVisibilidadeFiltros.
        p.Add(-1, "<Selecionar>")
        p.Add(0, "Nenhum")
        p.Add(2, "Todos os campos de dados não pessoais")
        p.Add(3, "Apenas campos de dados pessoais")
        p.Add(1, "Todos")

        Gui.FillCombo(cmbSelectFiltros, p.ToList(), "Value", "Key")
        ' Ao por o selected index a zero a excecao é disparada porque j+a mudou o seu valor ou seja nao disparou o evento
        'para limpar o problema temos de desligar e voltar a ligar o evento
        RemoveHandler cmbSelectFiltros.SelectedValueChanged, AddressOf cmbSelectFiltros_SelectedValueChanged
        cmbSelectFiltros.SelectedIndex = 0
        AddHandler cmbSelectFiltros.SelectedValueChanged, AddressOf cmbSelectFiltros_SelectedValueChanged
    End Sub

    ''' <summary>
    ''' Values equal the combo keys, so the selected key converts straight into this enum; -1 has no
    ''' member and is screened out by the handler.
    ''' </summary>
    Private Enum TipoVisibilidadeFiltros
        Todos = 1
        TodosNaoRGPD = 2
        TodosRGPD = 3
        Nenhum = 0
    End Enum
    Private Sub cmbSelectFiltros_SelectedValueChanged(sender As Object, e As System.EventArgs)
        'Avaliar se o sender deve desencadear a criação dos logs.
        If Agenda.UiExtensions.SkipSelectedValueChanged(Of Integer)(cmbSelectFiltros, False) Then Exit Sub


        ' With late binding the integer key converts directly to the enum.
        Dim tipoFiltros As TipoVisibilidadeFiltros = CInt(cmbSelectFiltros.SelectedValue)

        ' Index 0 is the placeholder; this check also ends the nested call raised when the handler
        ' resets the index below.
        If cmbSelectFiltros.SelectedIndex = 0 OrElse tipoFiltros = -1 Then
            Exit Sub
        End If

        'Desligar temporariamente a UI.
        dgvFiltros.Visible = False

        'Marcar as checkboxes AQUI.
        For Each r As DataGridViewRow In dgvFiltros.Rows
            Dim isRGPD As Boolean = r.Tag
            Dim c As DataGridViewCell = r.Cells(colVisivel.Index)
            Dim b As Boolean = tipoFiltros = TipoVisibilidadeFiltros.Todos OrElse
                tipoFiltros = TipoVisibilidadeFiltros.TodosNaoRGPD AndAlso Not isRGPD OrElse
                tipoFiltros = TipoVisibilidadeFiltros.TodosRGPD AndAlso isRGPD
            ' Only the Visivel cells change; Filter must still run for the data view to follow.
            c.Value = b
        Next


        'Ligar a UI.
        dgvFiltros.Visible = True

        'Fica o campo sem valor depois de terminar para proteger da regra de logging.
        cmbSelectFiltros.SelectedIndex = 0
    End Sub
    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        ' Applies the current grid settings and refreshes the data view.
        Filter()
    End Sub

    Private Sub btLimpar_Click(sender As Object, e As EventArgs) Handles btLimpar.Click
        ' Resets the cube and rebuilds the grid, so every filter is dropped and RGPD fields become
        ' hidden again before refiltering.
        _Cubo.ClearFilters()
        FillFilters()
        Filter()
    End Sub

#End Region

#Region "Opcoes Dados"

    Private Sub btExcel_Click(sender As Object, e As EventArgs) Handles btExcel.Click
        ' Exporting goes through GetFilteredData, so it logs RGPD access and strips identifier
        ' columns just like the screen view.
        Dim dt As DataTable = GetFilteredData()
        Dim p = dt.ExportToNewByteArrayExcel()
        ' The bytes are sent as a download named DadosFiltrados.xls.
        SendFile(p, "DadosFiltrados.xls", DownloadContentType.Excel)
    End Sub

#End Region

#Region "Eventos Diversos"

    Private Sub dgvFiltros_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFiltros.CellValueChanged
        ' Header cells report -1 indexes and are ignored.
        If e.ColumnIndex = -1 OrElse e.RowIndex = -1 Then Exit Sub

        If dgvFiltros.Columns(e.ColumnIndex) Is colOperacao Then
            'se não fôr filtro, não tem valores
            Dim r As DataGridViewRow = dgvFiltros.Rows(e.RowIndex)
            ' Choosing operation 0 clears the row's values, which also stops Filter from switching
            ' that row back to Equals.
            If CInt(r.Cells(e.ColumnIndex).Value) = 0 Then
                r.Cells(colValores.Name).Value = "" 'já está auto-set como empty não sei porquê, porque tipo forçado como String, mas pronto.
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releases the loaded table and detaches both grids from their data.
    ''' </summary>
    Private Sub MenuFiltros_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If _baseData IsNot Nothing Then
            _baseData.Dispose()
            _baseData = Nothing
        End If
        _Cubo = Nothing
        dgvFiltros.DataSource = Nothing
        dgvDados.DataSource = Nothing

    End Sub
    Private Sub MenuFiltros_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lblLegenda.Text = "(Filtro para campos Data : #aaaa-mm-dd#)" & vbCrLf & "(Filtro para campos Booleanos : Sim ou Não)"
    End Sub
#End Region

#Region "Info"

    Private Sub FillSchoolYears()
        ' obtem os anos lectivos da escola, ou de todos os anos
        UiExtensions.DisposeChildren(fpnl)
        Dim s As New AnoLectivoService()

        ' Years come newest first; only the one equal to the current year starts checked, so the
        ' first load is limited to it.
        For Each ano As TelsaTraDAL.DAL.AnoLectivo In (From x In s.DaListaAnosLectivosFiltros(UserHelper.IDDaEscola) Order By x.Ano Descending)
            AddSchoolYear(ano.Ano, ano.AnoLectivoX, ano.Ano = UserHelper.AnoLectivoInteiro)
        Next
        ' Two extra boxes follow the years, with ids -1 and 0 stored in the same Tag as real
        ' years.
        AddSchoolYear(-1, "Todos anos letivos", False)
        AddSchoolYear(0, "Sem ano letivo", False)
    End Sub

    Private Sub AddSchoolYear(id As Integer, description As String, checked As Boolean)
        Dim chb As New CheckBox
        chb.Text = description
        ' The Tag keeps the id that SchoolYearFilterChanged reads back.
        chb.Tag = id
        chb.Checked = checked
        chb.CustomTemplate = "TemporarioCheckBox"
        fpnl.Controls.Add(chb)
        chb.AutoSize = True
        fpnl.ForceApply()

        ' The list is updated directly and the handler attached only afterwards, so setting
        ' Checked here triggers no reload.
        If checked Then pSchoolYearsToFilter.Add(id)
        AddHandler chb.CheckedChanged, AddressOf SchoolYearFilterChanged
    End Sub

    Private Sub SchoolYearFilterChanged(sender As Object, e As EventArgs)
        Dim chb As CheckBox = DirectCast(sender, CheckBox)
        Dim ano As Integer = chb.Tag

        ' The -1 box sets every other box to its own state; handlers are detached meanwhile so
        ' each change doesn't reload data, and -1 itself is never added to the list.
        If ano = -1 Then
            For Each c As Control In fpnl.Controls
                If TypeOf (c) Is CheckBox Then
                    Dim chbb As CheckBox = c
                    Dim p As Integer = chbb.Tag
                    If ano <> p Then
                        RemoveHandler chbb.CheckedChanged, AddressOf SchoolYearFilterChanged
                        chbb.Checked = chb.Checked
                        ' Adding doesn't check for an existing entry, so a year can appear twice;
                        ' removal uses RemoveAll, so every copy goes.
                        AddOrRemoveSchoolYear(p, chbb.Checked)
                        AddHandler chbb.CheckedChanged, AddressOf SchoolYearFilterChanged
                    End If
                End If
            Next
        Else
            AddOrRemoveSchoolYear(ano, chb.Checked)
        End If

        ' The reload runs directly in the event handler here, unlike the task-based paths, and
        ' SetData already filters the new data.
        SetData()   ' redefine os dados
        _Cubo.LoadData(_baseData)   ' passa os dados ao cubo
    End Sub

    Private Sub AddOrRemoveSchoolYear(schoolYear As Integer, add As Boolean)
        If add Then
            pSchoolYearsToFilter.Add(schoolYear)
        Else
            pSchoolYearsToFilter.RemoveAll(Function(x) x = schoolYear)
        End If
    End Sub

    Private Structure Info
        ''' <summary>
        ''' Shared properties, so the count belongs to the type rather than to one control instance.
        ''' </summary>
        Public Shared Property NumRegistos As Integer
        Public Shared Property UltimaActualizacao As Date

    End Structure

    ''' <summary>
    ''' informa o contagem de registos mostrados
    ''' </summary>
    ''' <param name="count">Número de registos</param>
    Private Sub SetInfoResultCount(ByVal count As Integer)
        Info.NumRegistos = count
        FillInfo()
    End Sub

    Private Sub FillInfo()
        ' Reads, for example, "Registos: 42" after Filter binds 42 rows.
        lblInfo.Text = "Registos: {0}".FormatWith(Info.NumRegistos)
    End Sub

    Private Class ASyncTaskObj
        Public Property UserName As String
        Public Property IP As String
        Public Property MostraApelido As Boolean

    End Class

#End Region

End Class
