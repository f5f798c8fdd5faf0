' Shows one student's record across tabs for identification, qualifications, enrolment, documents
' and billing, and saves changes to that student's absence types. When a student is picked in the
' search control, the handler clears the child menus, calls PopulateForm to reload every tab and
' the enrolment combo, and then raises AlunoSeleccionadoChanged with the loaded entity. Choosing
' an enrolment loads the absence grid, and the save button first checks every edited row and only
' then writes them. The billing menu is filled lazily, either during PopulateForm when its tab is
' already selected or each time that tab becomes selected.
Imports Gizmox.WebGUI.Forms
Imports System
Imports Gizmox.WebGUI.Common


Public Class MenuAlunos
    Inherits GalmelioMais.Core.Web.UserControlBase
#Region "Declarations"
    ''' <summary>
    ''' Permite gerir eventos no documentos de alunos devido a uma procura ou toda a gente pode sabe
    ''' </summary>
    ''' <param name="Aluno"></param>
    ''' <remarks></remarks>

    Public Event AlunoSeleccionadoChanged(ByVal Aluno As RecorrenteService.Entidade)
    Private FKTurma As Integer
    ''' <summary>
    ''' Key of the current student, set by PopulateForm and read by the enrolment combo, the billing
    ''' menu and the save path through the absence grid.
    ''' </summary>
    Private FKAluno As Integer
    Private NomeAluno As String
    ''' <summary>
    ''' Links edits in the absence grid to btGuardar; it is wired in MenuAlunos_Load and switched
    ''' off while PopulateForm runs.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' True only while the enrolment combo is being rebound, so cmbMatriculas_SelectedValueChanged
    ''' ignores the events that rebinding fires.
    ''' </summary>
    Private _preencheuMatriculas As Boolean
    ''' <summary>
    ''' Lista com os anos
    ''' </summary>
    ''' <remarks></remarks>
    Private ListaAnos As List(Of Integer)
#End Region

#Region "Populate"
    ''' <summary>
    ''' Reloads every child menu for the given student. The enrolment tab is shown and filled only
    ''' for a nonzero IDTurma, so IDTurma 0 hides it.
    ''' </summary>
    Public Overloads Sub PopulateForm(ByVal IDAluno As Integer, ByVal NomeAluno As String, ByVal IDTurma As Integer)
        Me.Cursor = Cursors.WaitCursor

        ' Warnings stay off until every tab and the combo are loaded, and are switched back on
        ' only at the end.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        FKAluno = IDAluno
        FKTurma = IDTurma

        Me.NomeAluno = NomeAluno

        MenuIdentificacao1.PK_Aluno = FKAluno
        MenuIdentificacao1.NomeAluno = NomeAluno
        MenuIdentificacao1.PopulateForm()

        TabIdentificacao.Visible = True

        TabHabilitacoes.Visible = True

        If IDTurma = 0 Then
            TabMatricula.Visible = False
        Else
            TabMatricula.Visible = True
            MenuMatriculaNew1.PopulateForm(FKAluno)

        End If

        MenuHabilitacoes1.PopulateForm(IDAluno)

        MenuDocumentos1.FK_Aluno = IDAluno
        MenuDocumentos1.PopulateForm()
        TabDocumentos.Visible = True


        PreencheComboMatriculas()

        ' The billing menu is filled here only when it is the tab on screen; otherwise
        ' TabAlunosSelectedIndex_Changed fills it later.
        If TemAcessoFaturacao() Then
            If Me.TabAlunos.SelectedItem Is Me.TabFaturacao Then
                PreencheMenuFaturacao()

            End If
        End If

        ' Goes back to the first tab; if this changes the selection,
        ' TabAlunosSelectedIndex_Changed runs.
        Me.TabAlunos.SelectedIndex = 0

        dirtyWarning.SetWarningsToEnableTo(True)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' A Galmelio user always has access. Anyone else needs the web service to accept the school's
    ''' NIF and must also be a services or administrator user.
    ''' </summary>
    Private Function TemAcessoFaturacao() As Boolean
        If UserHelper.TipoUtilizadorProgramaGalmelio Then
            Return True
        Else

            Return New Faturacao.ExternalServices.WebServiceFaturacao.WsGerais().NifTemAcessoMenuFaturacao(UserHelper.EscolaNumeroNIF) And (UserHelper.TipoUtilizadorProgramaServicos Or UserHelper.TipoUtilizadorProgramaAdministrador)
        End If
    End Function
    ''' <summary>
    ''' Builds the year list once per control, reloads the student from the database on every call
    ''' and passes the student, father and mother to MenuFaturacao1.
    ''' </summary>
    Private Sub PreencheMenuFaturacao()
        If ListaAnos Is Nothing Then
            ListaAnos = New List(Of Integer)
            ' Runs from 1990 and stops at the school year if that is earlier than the calendar
            ' year. With school year N, the list holds 1990 to N.
            For istr As Integer = 1990 To Year(Now)
                'Não colocar nas escolhas anos maiores que o lectivo
                If istr > UserHelper.AnoLectivoInteiro Then
                    Exit For
                End If
                ListaAnos.Add(istr)
            Next
            ' Sorted descending so the newest year comes first; the cached list is kept even when
            ' another student is loaded.
            ListaAnos = (From x As Integer In ListaAnos Order By x Descending).ToList
        End If

        'Dados Aluno
        Dim o As New GalmelioDal.DALIDENT.IdentAluno(FKAluno)
        ' Replaces the name passed to PopulateForm with the one stored for the student.
        NomeAluno = o.Nome

        'Agora monta um objecto com ResponsaveisNovo

        Dim lista As List(Of Faturacao.Responsavel) = New List(Of Faturacao.Responsavel)

        'DADOS CODIGO POSTAL
        Dim codigoPostal As String()
        ' The service returns a '#'-separated string, and a null postal code id is sent as 0. For
        ' "a#b#c", the code becomes "a-b" and the locality "c"; at least three parts are needed.
        codigoPostal = Split(New RecorrenteService.Services.UtilService().DaDadosCodigoPostal(CInt(Utils.VerificaCampoNuloVemDaBaseDados(o.Id_Codigo_Postal, "0"))), "#")
        Dim NomeLocalidade = codigoPostal(2)
        Dim CodigoPostalCaracteres = codigoPostal(0) & "-" & codigoPostal(1)

        ' Father and mother become the two responsible entries, and each one's NIF is passed in
        ' two argument positions.
        lista.Add(New Faturacao.Responsavel(0, FKAluno, o.Pai, o.NFiscalPAI, 0, True, "Pai", "", o.Email_Pai, "", "", o.Telemovel_Pai, "", False, o.NFiscalPAI, ""))
        lista.Add(New Faturacao.Responsavel(0, FKAluno, o.Mae, o.NFiscalMAE, 0, True, "Mãe", "", o.Email_Mae, "", "", o.Telemovel_Mae, "", False, o.NFiscalMAE, ""))
        ' Email settings are left blank and passed both to DefineVariaveis and to MenuFaturacao1.
        Dim dadosEmail As New Faturacao.ExternalServices.Domain.DadosEmailAlunos
        dadosEmail.Login = ""
        dadosEmail.PassWord = ""
        dadosEmail.Porta = 0
        dadosEmail.SMTP = ""
        dadosEmail.SSL = False

        'Define as v. com alguns dados da escola
        Faturacao.Web.Variaveis.DefineVariaveis(UserHelper.TipoUtilizadorProgramaGalmelio, UserHelper.TipoUtilizadorProgramaAdministrador, UserHelper.EscolaNumeroNIF, UserHelper.TipoUtilizadorProgramaServicos, dadosEmail)
        'Define os dados do modulo de faturação
        Dim CnBD As String = GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.Shared.BdItem.Bd_GalmelioMais)
        Dim IdUtilizador As Integer = UserHelper.IDUtilizadorPrograma

        ' The student's NIF is also passed in two argument positions.
        Dim Aluno As New Faturacao.ExternalServices.Domain.DadosAluno(FKAluno, NomeAluno, o.Residencia, NomeLocalidade, CodigoPostalCaracteres, "", o.NFiscal, o.NumeroProcesso, "", "", o.NFiscal)
        MenuFaturacao1.PopulateForm(UserHelper.AnoLectivoInteiro, Aluno, ListaAnos, lista, UserHelper.EscolaEmailEscola, UserHelper.EscolaNumeroNIF, CnBD, IdUtilizador, dadosEmail, 0)


    End Sub

    ''' <summary>
    ''' Permite gerir eventos no documentos de alunos devido a uma procura ou toda a gente pode sabe
    ''' </summary>
    ''' <param name="IDAluno">PK_Aluno</param>
    ''' <param name="NomeAluno">Nome do Aluno</param>
    ''' <param name="IDTurma">PK_Turma</param>
    ''' <remarks></remarks>
    Private Sub ProcurarIdentificacao2_ProcessoAlunoAlterado(ByVal IDAluno As Integer, ByVal NomeAluno As String, ByVal IDTurma As Integer) Handles ProcurarIdentificacao2.ProcessoAlunoAlterado


        ' Only a zero ID together with an empty name marks a new student; any other selection
        ' clears that flag.
        Me.MenuIdentificacao1.NovoAluno = False

        ReportingHelper.Reporting_FK_Aluno = IDAluno
        ReportingHelper.Reporting_FK_Turma = IDTurma

        If IDAluno = 0 And NomeAluno = "" Then Me.MenuIdentificacao1.NovoAluno = True
        ' Identification and documents are cleared first because PopulateForm refills them over
        ' whatever is already on screen.
        CleanAll()
        PopulateForm(IDAluno, NomeAluno, IDTurma)

        ' The entity is loaded and the event raised only after the form is populated, so listeners
        ' see a control that is already filled.
        Dim AlunoSeleccionado As New RecorrenteService.Entidade()
        AlunoSeleccionado.LoadAluno(IDAluno)
        RaiseEvent AlunoSeleccionadoChanged(AlunoSeleccionado)

    End Sub

    Private Sub CleanAll()
        Me.MenuIdentificacao1.LimpaCampos()
        Me.MenuIdentificacao1.AnulaComboBoxes()
        Me.MenuIdentificacao1.DGVVacinasClear()

        Me.MenuDocumentos1.CleanAll()

    End Sub
#End Region

#Region "Combos Preencher"

    ''' <summary>
    ''' Loads the student's enrolments for the current school year into the combo.
    ''' </summary>
    Private Sub PreencheComboMatriculas()
        Dim response As DataTable
        Dim MatriculaService As New RecorrenteService.Services.MatriculaService()
        response = MatriculaService.DaMatriculasAlunoAno(FKAluno, UserHelper.AnoLectivoInteiro)


        _preencheuMatriculas = True

        cmbMatriculas.DataSource = response.DefaultView
        cmbMatriculas.DisplayMember = "Nome"
        cmbMatriculas.ValueMember = "PKMatricula"
        ' Binding ends with no selection. Selecting index 0 afterwards, with the flag already
        ' false, fires the change handler and loads the absences of the first enrolment. An empty
        ' table leaves the grid as it was.
        cmbMatriculas.SelectedIndex = -1

        _preencheuMatriculas = False


        If Me.cmbMatriculas.Items.Count > 0 Then
            Me.cmbMatriculas.SelectedIndex = 0
        End If
    End Sub

    'Fim preenche Cmb
#End Region

#Region "Buttons"

    ''' <summary>
    ''' Works in two passes: every row with MexeuLinha = 1 is checked first, so one invalid row
    ''' stops the save before anything is written. The row's Tag holds its
    ''' MarcacaoFaltasDisciplinas.
    ''' </summary>
    Private Sub btGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGuardar.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ClasseFaltas As RecorrenteService.Services.FaltasService
        ClasseFaltas = New RecorrenteService.Services.FaltasService()

        'Mais do um tipo de falta
        'Nao assinalar tipo de falta
        For Each LinhaAux As DataGridViewRow In MarcacaoFaltasporDisciplina1.DGFaltasPorDisciplina.Rows

            If CInt(LinhaAux.Cells("MexeuLinha").Value) = 1 Then
                Dim ToRead As MarcacaoFaltasDisciplinas = CType(LinhaAux.Tag, MarcacaoFaltasDisciplinas)
                Dim nr As Integer = 0
                If ToRead.FaltasInjustificadas = True Then
                    nr += 1
                End If
                If ToRead.FaltasMaterial = True Then
                    nr += 1
                End If
                If ToRead.FaltasDisciplinares = True Then
                    nr += 1
                End If
                If ToRead.FaltasJustificadas = True Then
                    nr += 1
                End If

                ' Exactly one absence type must be set per edited row.
                If nr > 1 Then
                    Me.Cursor = Cursors.Default
                    MyMsg.W("Não pode assinalar mais do que um tipo de Falta.")
                    Exit Sub

                End If
                ' Rows with no type set are rejected too, and the cursor is reset before
                ' returning.
                If nr = 0 Then
                    Me.Cursor = Cursors.Default
                    MyMsg.W("Não pode assinalar mais do que um tipo de Falta.")
                    Exit Sub
                End If
            End If

        Next
        'Guarda a falta
        For Each LinhaAux As DataGridViewRow In MarcacaoFaltasporDisciplina1.DGFaltasPorDisciplina.Rows
            Dim PKLinhaMatriculaFalta As Integer
            PKLinhaMatriculaFalta = 0

            If CInt(LinhaAux.Cells("MexeuLinha").Value) = 1 Then
                Dim ToRead As MarcacaoFaltasDisciplinas = CType(LinhaAux.Tag, MarcacaoFaltasDisciplinas)
                PKLinhaMatriculaFalta = ToRead.PK_LinhaMatriculaFalta

                'linhafaltas, tempolectivo, tipo
                Select Case True
                    Case ToRead.FaltasInjustificadas
                        ClasseFaltas.ActualizaFaltaAluno(PKLinhaMatriculaFalta, ToRead.ID_TempoLectivo, 1)
                    Case ToRead.FaltasMaterial
                        ClasseFaltas.ActualizaFaltaAluno(PKLinhaMatriculaFalta, ToRead.ID_TempoLectivo, 2)
                    Case ToRead.FaltasDisciplinares
                        ClasseFaltas.ActualizaFaltaAluno(PKLinhaMatriculaFalta, ToRead.ID_TempoLectivo, 3)
                    Case ToRead.FaltasJustificadas
                        ClasseFaltas.ActualizaFaltaAluno(PKLinhaMatriculaFalta, ToRead.ID_TempoLectivo, 4)
                End Select

            End If
        Next

        Me.Cursor = Cursors.Default

    End Sub
    'FIM Button

    Private Sub cmbMatriculas_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbMatriculas.SelectedValueChanged
        ' Skips the events fired while PreencheComboMatriculas rebinds the combo.
        If _preencheuMatriculas = True Then
            Exit Sub
        End If
        ' Loads absences for the chosen enrolment from the start of the first term until today,
        ' with justifying allowed.
        MarcacaoFaltasporDisciplina1.ID_Matricula = CInt(cmbMatriculas.SelectedValue)
        MarcacaoFaltasporDisciplina1.Data_Inicio = UserHelper.AnoLectivoInicio1Periodo
        MarcacaoFaltasporDisciplina1.Data_Fim = Now.Date
        MarcacaoFaltasporDisciplina1.UtilizadorNaoPodeJustificarFaltas = False
        MarcacaoFaltasporDisciplina1.LoadForm_Mine()
    End Sub
    'FIM

#End Region

#Region "Tab Faturação"
    ''' <summary>
    ''' Registers the save button and the absence grid with the dirty warning, and decides whether
    ''' the billing tab is visible.
    ''' </summary>
    Private Sub MenuAlunos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' codigo a associar ao controlo que será o comando do salvar e a lista de controlos que quando alterados devem despoletar a acção de aviso
        dirtyWarning.SetWarningControl(btGuardar)

        dirtyWarning.SetControlsToHandlerWhenDirty(MarcacaoFaltasporDisciplina1.DGFaltasPorDisciplina)

        ' Unlike TemAcessoFaturacao, this check does not ask for a services or administrator role.
        If UserHelper.TipoUtilizadorProgramaGalmelio Or New Faturacao.ExternalServices.WebServiceFaturacao.WsGerais().NifTemAcessoMenuFaturacao(UserHelper.EscolaNumeroNIF) Then
            Me.TabFaturacao.Show()
        Else
            Me.TabFaturacao.Hide()
        End If


        ' Attached here rather than with Handles. From then on, each selection of the billing tab
        ' rebuilds the billing menu.
        AddHandler Me.TabAlunos.SelectedIndexChanged, AddressOf Me.TabAlunosSelectedIndex_Changed

    End Sub
    Private Sub TabAlunosSelectedIndex_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.TabAlunos.SelectedItem Is Me.TabFaturacao Then
            PreencheMenuFaturacao()
        End If

    End Sub
#End Region

End Class
