' Edits a student's identification record and parent data on a web form built from two child
' panels, RegistoDadosAluno1 and RegistoFiliacaoAluno1. A caller sets NovoAluno and PK_Aluno and
' then calls PopulateForm. PopulateForm fills the lookup combos, loads or creates the IdentAluno
' entity held in AlunoIdent, binds most fields to it and copies the rest by hand. Saving runs
' BadDataOn first, then writes the unbound fields back into AlunoIdent, stores the student and the
' vaccines, and reloads the vaccine grid. A dirty-state warning tied to the save button is set up
' on Load, switched off while the form is filled, and forced on when a vaccine-change message
' arrives on the bus. Two more buttons export the student to SIGE 3 or restore the student's
' login, each after a yes/no prompt.
Imports GalmelioDal
Imports Gizmox.WebGUI.Forms

Imports RecorrenteService
Imports RecorrenteService.Services
Imports TelsaTraDAL.DAL
Imports Agenda
Imports GalmelioMais.Core.Web.Extensions.UI
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Bus


Partial Public Class MenuIdentificacao
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IHandle(Of TelsaTra.Msg.AlterouDadosNasVacinasNaIdentificacao)
    ''' <summary>
    ''' Place and postal-code lookups, used when loading the form and again when saving.
    ''' </summary>
    Private ServicoUtil As New UtilService
    ''' <summary>
    ''' Shared by every method: bound to the controls in PreencheBindings, read by the fill and save
    ''' code, and replaced by the saved copy that GravaAlunoBasico returns.
    ''' </summary>
    Private AlunoIdent As DALIDENT.IdentAluno
    ''' <summary>
    ''' Reads the entity, gives the process number for a new student, checks for duplicate process
    ''' numbers and saves the vaccines.
    ''' </summary>
    Private ServicoAluno As New AlunoService
    ''' <summary>
    ''' Only its search box is touched here, when LimpaCampos removes that box's bindings.
    ''' </summary>
    Private AlunoCabecalho As New ControlDePesquisa
    ''' <summary>
    ''' Tracks unsaved edits. Load attaches it to btGravar with a custom template, PopulateForm
    ''' switches it off while filling, and React forces it into edit mode.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty


    ''' <summary>
    ''' Process number as it was read, captured at the end of PreencheDadosAluno.
    ''' </summary>
    Private NumeroProcessoInicial As Integer


    ''' <summary>
    ''' Set by the caller before PopulateForm. True builds an empty entity instead of reading one,
    ''' and makes the save ask the service for the process number instead of reading the text box.
    ''' </summary>
    Public NovoAluno As Boolean = False
    ''' <summary>
    ''' Key used to read or create the entity and to fill the vaccine grid before the first save.
    ''' </summary>
    Public PK_Aluno As Integer
    Public NomeAluno As String = ""

    Public Sub PopulateForm()
        ' Warnings are off while the form is filled and switched back on at the end, so the values
        ' loaded here stay outside the dirty tracking.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' The save button is hidden for schools on WinGA, and the same flag disables both panels
        ' further down.
        btGravar.Visible = Not UserHelper.EscolaUsaProgramaWinGA
        PreencheCombos()
        AddRpt()
        ' tmpcab is a separate fresh entity for PK_Aluno, passed to both panels' Populate;
        ' AlunoIdent holds the data shown in the fields.
        Dim tmpcab As New DALIDENT.IdentAluno(PK_Aluno)
        ' A new student gets an unsaved entity for PK_Aluno; an existing one is read through the
        ' service.
        If NovoAluno Then
            AlunoIdent = New DALIDENT.IdentAluno(PK_Aluno)
        Else
            AlunoIdent = ServicoAluno.LerIdentificacao(PK_Aluno)
        End If

        ' The combos already have their lists at this point. Bindings are added first and the
        ' hand-copied values, including the cascaded place combos, are set after them.
        PreencheBindings()
        PreencheDadosAluno()

        RecurseEnabled(RegistoDadosAluno1, Not UserHelper.EscolaUsaProgramaWinGA)
        RecurseEnabled(RegistoFiliacaoAluno1, Not UserHelper.EscolaUsaProgramaWinGA)
        ' Accounting-program users get both panels disabled and no save button, whatever the WinGA
        ' setting.
        If UserHelper.TipoUtilizadorProgramaContabilidade Then
            RecurseEnabled(RegistoDadosAluno1, False)
            RecurseEnabled(RegistoFiliacaoAluno1, False)
            btGravar.Visible = False
        End If

        RegistoDadosAluno1.Populate(tmpcab)
        RegistoFiliacaoAluno1.Populate(tmpcab)

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub AddRpt()
        BarraImpressoes1.PopulateForm({New R19(True), New R37})

    End Sub

    ''' <summary>
    ''' Walks the control tree depth first. Enabled is set only on text boxes, combos, check boxes,
    ''' grids, labels, radio buttons and buttons. Panels and other containers keep their own state,
    ''' so their children are reached only through the recursion. A control that has children is
    ''' descended into before its own type is tested.
    ''' </summary>
    Private Sub RecurseEnabled(container As Gizmox.WebGUI.Forms.Control, state As Boolean)
        For Each ctrl As Gizmox.WebGUI.Forms.Control In container.Controls
            If ctrl.HasChildren Then
                RecurseEnabled(ctrl, state)
            End If
            If TypeOf (ctrl) Is TextBox Then
                ctrl.Enabled = state
            End If
            If TypeOf (ctrl) Is ComboBox Then
                ctrl.Enabled = state
            End If
            If TypeOf (ctrl) Is CheckBox Then
                ctrl.Enabled = state
            End If
            If TypeOf (ctrl) Is DataGridView Then
                ctrl.Enabled = state
            End If
            If TypeOf (ctrl) Is Label Then
                ctrl.Enabled = state
            End If
            If TypeOf (ctrl) Is RadioButton Then
                ctrl.Enabled = state
            End If
            If TypeOf (ctrl) Is Button Then
                ctrl.Enabled = state
            End If

        Next
    End Sub

    Private Sub PreencheDadosAluno()
        ' Dates and sex are copied by hand rather than bound.
        RegistoDadosAluno1.msktxtDataNascimento.Text = VerificaCampoNuloVemDaBaseDados(True, AlunoIdent.Nascimento.ToShortDateString, "")
        ' Anything other than a trimmed "F" selects the male button, including a blank value.
        If Trim(AlunoIdent.Sexo) = "F" Then
            RegistoDadosAluno1.rbtSexoFeminino.Checked = True
        Else
            RegistoDadosAluno1.rbtSexoMasculino.Checked = True
        End If
        RegistoDadosAluno1.msktxtValidadeBI.Text = VerificaCampoNuloVemDaBaseDados(True, AlunoIdent.ValidadeDocIdent.ToShortDateString, "")
        ' The birthplace parish code drives all three place combos. Its first four characters give
        ' the municipality code and its first two the district code, so a six-character code
        ' AABBCC yields AABB and AA. A missing Id_Naturalidade is passed on as "0".
        Dim TmpCodFreg As String = ServicoUtil.DaCodFreguesia(VerificaCampoNuloVemDaBaseDados(AlunoIdent.Id_Naturalidade, "0"))
        Dim TmpCodConc As String = Mid(TmpCodFreg, 1, 4)
        Dim TmpCodDist As String = Mid(TmpCodFreg, 1, 2)
        ' Each step selects a parent, refills the child combo from the parent's SelectedValue,
        ' then selects the child. In another order, the child value would be looked up in a list
        ' that still belongs to the previous parent.
        RegistoDadosAluno1.cmbDistrito.SelectedValue = ServicoUtil.DaIDDistrito(TmpCodDist)
        RegistoDadosAluno1.PreencheComboConcelho(RegistoDadosAluno1.cmbConcelho, RegistoDadosAluno1.cmbDistrito.SelectedValue)
        RegistoDadosAluno1.cmbConcelho.SelectedValue = ServicoUtil.DaIDConcelho(TmpCodConc)
        RegistoDadosAluno1.PreencheComboFreguesia(RegistoDadosAluno1.cmbFreguesia, RegistoDadosAluno1.cmbConcelho.SelectedValue)
        RegistoDadosAluno1.cmbFreguesia.SelectedValue = ServicoUtil.DaIDFreguesia(TmpCodFreg)

        ' Same cascade for the residence parish, reusing the same temporaries.
        TmpCodFreg = ServicoUtil.DaCodFreguesia(VerificaCampoNuloVemDaBaseDados(AlunoIdent.Id_Freguesia_Residencia, "0"))
        TmpCodConc = Mid(TmpCodFreg, 1, 4)
        TmpCodDist = Mid(TmpCodFreg, 1, 2)
        RegistoDadosAluno1.cmbDistritoResidencia.SelectedValue = ServicoUtil.DaIDDistrito(TmpCodDist)
        RegistoDadosAluno1.PreencheComboConcelho(RegistoDadosAluno1.cmbConcelhoResidencia, RegistoDadosAluno1.cmbDistritoResidencia.SelectedValue)
        RegistoDadosAluno1.cmbConcelhoResidencia.SelectedValue = ServicoUtil.DaIDConcelho(TmpCodConc)
        RegistoDadosAluno1.PreencheComboFreguesia(RegistoDadosAluno1.cmbFreguesiaResidencia, RegistoDadosAluno1.cmbConcelhoResidencia.SelectedValue)
        RegistoDadosAluno1.cmbFreguesiaResidencia.SelectedValue = ServicoUtil.DaIDFreguesia(TmpCodFreg)

        ' The postal-code service returns one string with fields separated by "#". Parts 0, 1 and
        ' 2 go to the four-digit box, the three-digit box and the locality box, so a reply with
        ' fewer than three parts raises an index error here.
        Dim TmpCodPostal As String() = Split(ServicoUtil.DaDadosCodigoPostal(VerificaCampoNuloVemDaBaseDados(AlunoIdent.Id_Codigo_Postal, "0")), "#")
        RegistoDadosAluno1.txtCodPostal4.Text = TmpCodPostal(0)
        RegistoDadosAluno1.txtCodPostal3.Text = TmpCodPostal(1)
        RegistoDadosAluno1.txtLocalidade.Text = TmpCodPostal(2)
        ' Keeping the loaded id lets the save reuse it without looking up the typed postal code; a
        ' 0 makes btGravar_Click do that lookup from the three boxes.
        RegistoDadosAluno1.idCodPostal = AlunoIdent.Id_Codigo_Postal

        ' The grid is filled from PK_Aluno, so for a new student it uses the key given by the
        ' caller.
        RegistoDadosAluno1.FillDGVacinas(PK_Aluno)
        ' Nullable columns are copied only when they hold a value; otherwise the check box and
        ' text box keep whatever they had.
        If AlunoIdent.BoletimVacinasActualizadoHasValue Then RegistoDadosAluno1.chkVacinasEmDia.Checked = AlunoIdent.BoletimVacinasActualizado
        If AlunoIdent.DataProximaVacinaHasValue Then RegistoDadosAluno1.txtProximaVacina.Text = AlunoIdent.DataProximaVacina.ToShortDateString

        NumeroProcessoInicial = AlunoIdent.NumeroProcesso
    End Sub

    Private Sub PreencheCombos()
        ' Inicio is True for the whole of the combo filling and is reset to False at the end of
        ' this method.
        RegistoDadosAluno1.Inicio = True

        ' Identification types are a fixed local table. The IDs matter because ValidaNIdent treats
        ' 5 (Cartão do Cidadão) and 1 (Bilhete de Identidade) specially and accepts all others,
        ' including 9.
        Dim TableTipoIdent As New DataTable
        TableTipoIdent.Columns.Add("ID", GetType(Integer))
        TableTipoIdent.Columns.Add("Valor", GetType(String))
        TableTipoIdent.Rows.Add(1, "Bilhete de Identidade")
        TableTipoIdent.Rows.Add(2, "Cédula Pessoal")
        TableTipoIdent.Rows.Add(3, "Passaporte")
        TableTipoIdent.Rows.Add(4, "Autorização de Residência")
        TableTipoIdent.Rows.Add(5, "Cartão do Cidadão")
        TableTipoIdent.Rows.Add(9, "Outro")
        TableTipoIdent.AcceptChanges()

        RegistoDadosAluno1.cmbTipoIdentificacao.DataSource = TableTipoIdent.DefaultView
        RegistoDadosAluno1.cmbTipoIdentificacao.DisplayMember = "Valor"
        RegistoDadosAluno1.cmbTipoIdentificacao.ValueMember = "ID"

        ' Each combo gets its own copy of the table, so the three combos do not share one list
        ' position. With a shared view, choosing a type for the mother could also move the
        ' father's and the student's selection.
        RegistoFiliacaoAluno1.cmbTipoIdentMae.DataSource = TableTipoIdent.Copy.DefaultView
        RegistoFiliacaoAluno1.cmbTipoIdentMae.DisplayMember = "Valor"
        RegistoFiliacaoAluno1.cmbTipoIdentMae.ValueMember = "ID"

        RegistoFiliacaoAluno1.cmbTipoIdentPai.DataSource = TableTipoIdent.Copy.DefaultView
        RegistoFiliacaoAluno1.cmbTipoIdentPai.DisplayMember = "Valor"
        RegistoFiliacaoAluno1.cmbTipoIdentPai.ValueMember = "ID"

        Dim serv As New GalmelioServices.GLOBAL_.UtilService
        'Abono de Familia
        Dim Solic As DataTable = serv.Get_AbonoFamilia.ToDataTable
        Agenda.UiExtensions.SetDataSource(RegistoDadosAluno1.cmbNumeroIdentificativoAbonoFamilia, Solic, "Key", "Value")

        'Portugal +  naturalidades
        Dim tablePortugal As DataTable = serv.Get_Nacionalidade.ToDataTable
        ' The same table serves birthplace and nationality, and each of the six combos gets a
        ' separate copy.
        Agenda.UiExtensions.SetDataSource(RegistoDadosAluno1.cmbNaturalidade, tablePortugal.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbNaturalidadePai, tablePortugal.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbNaturalidadeMae, tablePortugal.Copy, "Key", "Value")
        'Nacionalidades
        Agenda.UiExtensions.SetDataSource(RegistoDadosAluno1.cmbNacionalidade, tablePortugal.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbNacionalidadePai, tablePortugal.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbNacionalidadeMae, tablePortugal.Copy, "Key", "Value")
        'Distritos
        Dim tableDistritos As DataTable = serv.Get_Distritos().ToDataTable
        ' A row with key 0 and "Sem informação" is inserted at the top so the district combos
        ' offer an empty choice; both then get separate copies.
        tableDistritos.InsertInNewRowAtPosition(0, New Object() {0, "Sem informação"})
        Agenda.UiExtensions.SetDataSource(RegistoDadosAluno1.cmbDistrito, tableDistritos.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoDadosAluno1.cmbDistritoResidencia, tableDistritos.Copy, "Key", "Value")
        'Tipos de transporte
        Dim table As DataTable = serv.Get_TipoTransporte().ToDataTable
        ' Transport and health-system tables each feed a single combo, so no copy is made.
        Agenda.UiExtensions.SetDataSource(RegistoDadosAluno1.cmbTipoTransporte, table, "Key", "Value")
        'Sistema de Saude
        Dim table1 As DataTable = serv.Get_SistemaSaude().ToDataTable
        Agenda.UiExtensions.SetDataSource(RegistoDadosAluno1.cmbSistemaDeSaude, table1, "Key", "Value")
        'Formação academíca
        Dim tableFacademica As DataTable = serv.Get_FormacaoAcademica().ToDataTable
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbFormacaoAcademicaPai, tableFacademica.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbFormacaoAcademicaMae, tableFacademica.Copy, "Key", "Value")

        'Profissao
        Dim tableProfissao As DataTable = serv.Get_Profissao().ToDataTable
        ' Professions get a leading "<Não preencheu>" row with key 0 before being copied to both
        ' parent combos.
        tableProfissao.InsertInNewRowAtPosition(0, New Object() {0, "<Não preencheu>"})
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbProfissaoPai, tableProfissao.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbProfissaoMae, tableProfissao.Copy, "Key", "Value")
        'Situação de emprego
        Dim tableEmprego As DataTable = serv.Get_SituacaoEmprego().ToDataTable
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbSituacaoEmpregoPai, tableEmprego.Copy, "Key", "Value")
        Agenda.UiExtensions.SetDataSource(RegistoFiliacaoAluno1.cmbSituacaoEmpregoMae, tableEmprego.Copy, "Key", "Value")

        RegistoDadosAluno1.Inicio = False
    End Sub

    Private Sub PreencheBindings()
        ' Every binding uses formatting and OnPropertyChanged, so AlunoIdent follows the control
        ' as its value changes. The save therefore only has to copy the fields that are bound
        ' nowhere.
        RegistoDadosAluno1.txtNome.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Nome, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtArquivo.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.NArquivoMorto, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtProcesso.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.NumeroProcesso, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtIdentificacao.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.OutroDocIdent, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.cmbTipoIdentificacao.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_TipoDocIdent, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtSIGO.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.NumSigo, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtNIF.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.NFiscal, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtNIB.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Nib, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.cmbNumeroIdentificativoAbonoFamilia.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.SubsidioEntidade, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtNumeroIdentificativoAbonoFamilia.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.SubsidioNumero, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.cmbNaturalidade.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_NaturalidadePais, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.cmbNacionalidade.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_Nacionalidade, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtNumeroElementosAgregadoFamiliar.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.NElementosAgregado, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.cmbTipoTransporte.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Codigo_Transporte, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtPercursoEmMinutos.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Tempo_Percurso, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.cmbSistemaDeSaude.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_Servico_Social, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtNumeroBeneficiario.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.N_Benef, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtObservacoes.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Observ, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtResidencia.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Residencia, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtTelefone.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.TELEFONE1, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtTelemovel.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Telemovel, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtFax.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Fax, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtCorreioElectronico.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Email, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoDadosAluno1.txtCorreioElectronicoInstitucional.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.EmailInstitucional, True, DataSourceUpdateMode.OnPropertyChanged)

        ' Father's fields, mirrored below for the mother with her own columns.
        RegistoFiliacaoAluno1.ckbPaiFalecidoDesconhecido.DataBindings.Add("Checked", AlunoIdent, DALIDENT.IdentAluno.Columns.Falecido_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtNomePai.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtTelefonePai.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.TELEFONE2, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtTelemovelPai.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Telemovel_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbNaturalidadePai.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_Naturalidade_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbNacionalidadePai.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_Nacionalidade_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtNIFPai.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.NFiscalPAI, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbFormacaoAcademicaPai.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Codigo_Nivel_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbProfissaoPai.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Codigo_Socio_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbSituacaoEmpregoPai.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_SituacaoEmp_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtCorreioElectronicoPai.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Email_Pai, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtCorreioElectronicoPaiInst.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.EmailInstitucionalPai, True, DataSourceUpdateMode.OnPropertyChanged)

        ' Parent document type, document number, birth date and sex are set by hand here and
        ' copied back in btGravar_Click; they are not bound.
        RegistoFiliacaoAluno1.cmbTipoIdentPai.SelectedValue = AlunoIdent.IdTipoDocPai
        RegistoFiliacaoAluno1.txtDocIdentPai.Text = AlunoIdent.DocIdent_Pai
        ' A birth date in the year 1900 is treated as empty and leaves the masked box untouched.
        ' Any other year is written as zero-padded day-month-year.
        If AlunoIdent.DataNascimento_Pai.Year <> 1900 Then RegistoFiliacaoAluno1.msktxtNasciPai.Text = Dates.To_ddmmyyyy_ZeroPadded(AlunoIdent.DataNascimento_Pai)
        ' Each button is set from an exact comparison, so a value other than "F" or "M" leaves
        ' both buttons unchecked.
        RegistoFiliacaoAluno1.rbtSexoFemininoPai.Checked = (AlunoIdent.SexoPai = "F")
        RegistoFiliacaoAluno1.rbtSexoMasculinoPai.Checked = (AlunoIdent.SexoPai = "M")


        RegistoFiliacaoAluno1.ckbMaeFalecidaDesconhecida.DataBindings.Add("Checked", AlunoIdent, DALIDENT.IdentAluno.Columns.Falecido_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtNomeMae.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtTelefoneMae.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.TELEFONE3, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtTelemovelMae.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Telemovel_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbNaturalidadeMae.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_Naturalidade_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbNacionalidadeMae.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_Nacionalidade_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtNIFMae.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.NFiscalMAE, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbFormacaoAcademicaMae.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Codigo_Nivel_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbProfissaoMae.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Codigo_Socio_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbSituacaoEmpregoMae.DataBindings.Add("SelectedValue", AlunoIdent, DALIDENT.IdentAluno.Columns.Id_SituacaoEmp_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtCorreioElectronicoMae.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.Email_Mae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.txtCorreioElectronicoMaeInst.DataBindings.Add("text", AlunoIdent, DALIDENT.IdentAluno.Columns.EmailInstitucionalMae, True, DataSourceUpdateMode.OnPropertyChanged)
        RegistoFiliacaoAluno1.cmbTipoIdentMae.SelectedValue = AlunoIdent.IdTipoDocMae
        RegistoFiliacaoAluno1.txtDocIdentMae.Text = AlunoIdent.DocIdent_Mae
        If AlunoIdent.DataNascimento_Mae.Year <> 1900 Then RegistoFiliacaoAluno1.msktxtNasciMae.Text = Dates.To_ddmmyyyy_ZeroPadded(AlunoIdent.DataNascimento_Mae)
        RegistoFiliacaoAluno1.rbtSexoFemininoMae.Checked = (AlunoIdent.SexoMae = "F")
        RegistoFiliacaoAluno1.rbtSexoMasculinoMae.Checked = (AlunoIdent.SexoMae = "M")

    End Sub

    Public Sub LimpaCampos()
        ' Resets both panels for another student: empties text boxes, clears the sex, death and
        ' vaccine flags, and removes all bindings.
        RecurseEmpty(RegistoDadosAluno1)
        RecurseEmpty(RegistoFiliacaoAluno1)


        RegistoDadosAluno1.rbtSexoFeminino.Checked = False
        RegistoDadosAluno1.rbtSexoMasculino.Checked = False

        ' The masked birth date is reset to its placeholder pattern instead of being emptied.
        RegistoDadosAluno1.msktxtDataNascimento.Text = "__-__-____"


        RegistoFiliacaoAluno1.ckbPaiFalecidoDesconhecido.Checked = False
        RegistoFiliacaoAluno1.ckbMaeFalecidaDesconhecida.Checked = False
        RegistoDadosAluno1.chkVacinasEmDia.Checked = False
        RegistoDadosAluno1.txtProximaVacina.Text = ""


        AlunoCabecalho.txtProcurar.DataBindings.Clear()

        ' Bindings are removed so the next PopulateForm can bind a fresh AlunoIdent. A control
        ' cannot take a second binding for the same property, and the old bindings would keep
        ' writing into the previous entity.
        RegistoDadosAluno1.CleanDataBindings()
        RegistoFiliacaoAluno1.CleanDataBindings()
    End Sub

    Private Sub RecurseEmpty(container As Gizmox.WebGUI.Forms.Control)
        For Each ctrl As Gizmox.WebGUI.Forms.Control In container.Controls
            If ctrl.HasChildren Then
                RecurseEmpty(ctrl)
            End If
            ' Only text boxes are cleared. A box whose validator mask contains "0-9" gets "0"
            ' instead of "", so a numeric box still holds a number. A box with no validator
            ' becomes empty.
            If TypeOf (ctrl) Is TextBox Then
                With CType(ctrl, TextBox)
                    Dim b As Boolean = .Validator IsNot Nothing AndAlso .Validator.CharacterValidationMask.Contains("0-9")
                    Dim s As String = If(b, "0", "")
                    ctrl.Text = s
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the selection of the combos of both panels; the parents' identification-type combos
    ''' are left untouched.
    ''' </summary>
    Public Sub AnulaComboBoxes()
        RegistoDadosAluno1.cmbTipoIdentificacao.SelectedItem = Nothing
        RegistoDadosAluno1.cmbNaturalidade.SelectedItem = Nothing
        RegistoDadosAluno1.cmbNumeroIdentificativoAbonoFamilia.SelectedItem = Nothing
        RegistoDadosAluno1.cmbDistrito.SelectedItem = Nothing
        RegistoDadosAluno1.cmbDistritoResidencia.SelectedItem = Nothing
        RegistoDadosAluno1.cmbConcelho.SelectedItem = Nothing
        RegistoDadosAluno1.cmbConcelhoResidencia.SelectedItem = Nothing
        RegistoDadosAluno1.cmbFreguesia.SelectedItem = Nothing
        RegistoDadosAluno1.cmbFreguesiaResidencia.SelectedItem = Nothing
        RegistoDadosAluno1.cmbNacionalidade.SelectedItem = Nothing
        RegistoDadosAluno1.cmbSistemaDeSaude.SelectedItem = Nothing
        RegistoDadosAluno1.cmbTipoTransporte.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbNaturalidadePai.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbNaturalidadeMae.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbFormacaoAcademicaMae.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbFormacaoAcademicaPai.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbNacionalidadeMae.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbNacionalidadePai.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbProfissaoMae.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbProfissaoPai.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbSituacaoEmpregoMae.SelectedItem = Nothing
        RegistoFiliacaoAluno1.cmbSituacaoEmpregoPai.SelectedItem = Nothing

    End Sub

    Public Sub DGVVacinasClear()
        RegistoDadosAluno1.DGVacinas.Clear()

    End Sub

    Private Function BadDataOn() As Boolean
        ' Collects every problem into one text instead of stopping at the first. All problems are
        ' then shown together with W and the function returns True; an empty text means the data
        ' may be saved.
        Dim Errors As String = ""
        Dim serv As New GalmelioServices.EnsinoBasico.AlunoService

        'Dados do Aluno
        If Not IsNumeric(Trim(RegistoDadosAluno1.txtProcesso.Text)) Then Errors += "Processo inválido." & vbCrLf
        If Trim(RegistoDadosAluno1.txtNome.Text) = "" Then Errors += "Nome inválido." & vbCrLf
        If Not IsDate(RegistoDadosAluno1.msktxtDataNascimento.Text) Then Errors += "Não indicou a Data de Nascimento." & vbCrLf
        If RegistoDadosAluno1.rbtSexoFeminino.Checked = False And RegistoDadosAluno1.rbtSexoMasculino.Checked = False Then Errors += "Não indicou o sexo do(a) aluno(a)." & vbCrLf

        ' A NIF that is blank or exactly "0" is not checked. Otherwise the format test comes
        ' first, and the duplicate lookup runs only for a valid NIF with a numeric process number.
        ' Both the lookup and the name query receive those values as integers.
        If Trim(RegistoDadosAluno1.txtNIF.Text) <> "" And RegistoDadosAluno1.txtNIF.Text <> "0" Then
            If Not ValidaNIF(RegistoDadosAluno1.txtNIF.Text) Then
                Errors += "NIF do Aluno inválido." & vbCrLf
            ElseIf IsNumeric(RegistoDadosAluno1.txtProcesso.Text) AndAlso serv.VerificaSeNIFJaExiste(CInt(RegistoDadosAluno1.txtProcesso.Text), CInt(RegistoDadosAluno1.txtNIF.Text)) Then
                Errors += "O número de identificação fiscal já existe no(a) aluno(a) " & serv.DaNomeSeNIFAlunoJaExiste(CInt(RegistoDadosAluno1.txtProcesso.Text), CInt(RegistoDadosAluno1.txtNIF.Text)) & "." & vbCrLf
            End If
        End If

        ' Parent NIFs get only the format test, with no duplicate lookup.
        If Trim(RegistoFiliacaoAluno1.txtNIFPai.Text) <> "" And RegistoFiliacaoAluno1.txtNIFPai.Text <> "0" Then
            If Not ValidaNIF(RegistoFiliacaoAluno1.txtNIFPai.Text) Then Errors += "NIF do Pai inválido." & vbCrLf
        End If
        If Trim(RegistoFiliacaoAluno1.txtNIFMae.Text) <> "" And RegistoFiliacaoAluno1.txtNIFMae.Text <> "0" Then
            If Not ValidaNIF(RegistoFiliacaoAluno1.txtNIFMae.Text) Then Errors += "NIF da Mãe inválido." & vbCrLf
        End If

        ' ValidaNIdent picks the rule from the document type. Only when it passes is the type and
        ' number checked for use by another student, and the name of that student is added to the
        ' message.
        If Not ValidaNIdent() Then
            Errors += "Número de identificação inválido." & vbCrLf
        ElseIf IsNumeric(RegistoDadosAluno1.txtProcesso.Text) AndAlso serv.VerificaSeDocIdentAlunoJaExiste(CInt(RegistoDadosAluno1.txtProcesso.Text), CInt(RegistoDadosAluno1.cmbTipoIdentificacao.SelectedValue), RegistoDadosAluno1.txtIdentificacao.Text) Then
            Errors += "O número de identificação já existe no(a) aluno(a) " & serv.DaNomeSeDocIdentAlunoJaExiste(CInt(RegistoDadosAluno1.txtProcesso.Text), CInt(RegistoDadosAluno1.cmbTipoIdentificacao.SelectedValue), RegistoDadosAluno1.txtIdentificacao.Text) & "." & vbCrLf
        End If


        If Errors = "" Then
            Return False
        Else
            W(Errors)
            Return True
        End If
    End Function

    Private Function ValidaNIdent() As Boolean
        ' CInt of an empty selection gives 0, which falls into Case Else and counts as valid. Type
        ' 5 goes to the service check and type 1 to the panel's own digit check.
        Select Case CInt(RegistoDadosAluno1.cmbTipoIdentificacao.SelectedValue)
            Case 5
                Return ValidaCC()
            Case 1
                Return RegistoDadosAluno1.VerificarSeBIValidoECalculaDigito()
            Case Else
                Return True
        End Select

    End Function

    Private Function ValidaCC() As Boolean
        Dim serv As New GalmelioServices.GLOBAL_.UtilService
        ' Reads txtIdentificacao, the same box used for every document type.
        Return serv.VerificaCCValido(RegistoDadosAluno1.txtIdentificacao.Text)

    End Function


    Private Sub btGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btGravar.Click
        ' Nothing is changed or saved when validation reports any problem.
        If BadDataOn() Then Return

        Dim i As Integer = 0
        ' A new student takes the number returned by DaUltimoNumeroProcesso for the current
        ' school. An existing one uses the typed process number, converted implicitly to Integer.
        If NovoAluno Then
            i = ServicoAluno.DaUltimoNumeroProcesso(UserHelper.IDDaEscola())
        Else
            i = RegistoDadosAluno1.txtProcesso.Text
        End If
        ' The duplicate process check is skipped for schools on WinGA, where PopulateForm also
        ' hides this button.
        If Not UserHelper.EscolaUsaProgramaWinGA Then
            If ServicoAluno.VerificaJaExisteProcesso(AlunoIdent.Pk_IdentAluno, i, UserHelper.IDDaEscola()) = True Then
                W("Já existe este número de Processo.")
                Return
            End If
        End If
        ' The chosen number is written to the box as well as to the entity, so the form shows the
        ' number a new student received.
        RegistoDadosAluno1.txtProcesso.Text = i
        ' These are set explicitly, even where bound, so trimmed values are stored and the birth
        ' date is converted from the masked text.
        AlunoIdent.Nome = Trim(RegistoDadosAluno1.txtNome.Text)
        AlunoIdent.NumeroProcesso = i
        AlunoIdent.Nascimento = CDateMinha(RegistoDadosAluno1.msktxtDataNascimento.Text)
        AlunoIdent.NArquivoMorto = Trim(RegistoDadosAluno1.txtArquivo.Text)
        AlunoIdent.Observ = Trim(RegistoDadosAluno1.txtObservacoes.Text)

        ' If neither button is checked the previous Sexo stays, but BadDataOn already rejects that
        ' case.
        If RegistoDadosAluno1.rbtSexoFeminino.Checked = True Then AlunoIdent.Sexo = "F"
        If RegistoDadosAluno1.rbtSexoMasculino.Checked = True Then AlunoIdent.Sexo = "M"
        ' Optional values follow one rule: valid input sets the value, anything else clears it
        ' through the HasValue flag instead of storing a default.
        If IsDate(RegistoDadosAluno1.msktxtValidadeBI.Text) Then
            AlunoIdent.ValidadeDocIdent = CDateMinha(RegistoDadosAluno1.msktxtValidadeBI.Text)
        Else
            AlunoIdent.ValidadeDocIdentHasValue = False
        End If
        ' Dashes are stripped from the bound NIB before saving.
        AlunoIdent.Nib = Replace(AlunoIdent.Nib, "-", "")
        ' Places are saved from the parish combos only; the district and municipality selections
        ' serve to narrow the parish lists.
        If RegistoDadosAluno1.cmbFreguesia.SelectedItem IsNot Nothing Then
            AlunoIdent.Id_Naturalidade = CInt(RegistoDadosAluno1.cmbFreguesia.SelectedValue)
        Else
            AlunoIdent.Id_NaturalidadeHasValue = False
        End If
        If RegistoDadosAluno1.cmbFreguesiaResidencia.SelectedItem IsNot Nothing Then
            AlunoIdent.Id_Freguesia_Residencia = CInt(RegistoDadosAluno1.cmbFreguesiaResidencia.SelectedValue)
        Else
            AlunoIdent.Id_Freguesia_ResidenciaHasValue = False
        End If

        ' idCodPostal 0 means no known id. In that case the three postal-code boxes are looked up
        ' and the first returned entry, parsed as an integer, becomes the id; an empty result
        ' clears it. A nonzero id is kept as it is.
        If RegistoDadosAluno1.idCodPostal = 0 Then
            Dim ListTemp As List(Of String) = ServicoUtil.ValidaCodigoPostal(RegistoDadosAluno1.txtCodPostal4.Text, RegistoDadosAluno1.txtCodPostal3.Text, RegistoDadosAluno1.txtLocalidade.Text)
            If ListTemp.Count <> 0 Then
                AlunoIdent.Id_Codigo_Postal = CInt(ListTemp(0))
            Else
                AlunoIdent.Id_Codigo_PostalHasValue = False
            End If
        Else
            AlunoIdent.Id_Codigo_Postal = RegistoDadosAluno1.idCodPostal
        End If
        AlunoIdent.Fk_Escola = UserHelper.IDDaEscola()
        ' Profession codes are overwritten only when something is selected, so an empty selection
        ' keeps the bound or loaded value.
        If RegistoFiliacaoAluno1.cmbProfissaoPai.SelectedItem IsNot Nothing Then
            AlunoIdent.Codigo_Socio_Pai = RegistoFiliacaoAluno1.cmbProfissaoPai.SelectedValue
        End If
        If RegistoFiliacaoAluno1.cmbProfissaoMae.SelectedItem IsNot Nothing Then
            AlunoIdent.Codigo_Socio_Mae = RegistoFiliacaoAluno1.cmbProfissaoMae.SelectedValue
        End If
        AlunoIdent.BoletimVacinasActualizado = RegistoDadosAluno1.chkVacinasEmDia.Checked
        If IsDate(RegistoDadosAluno1.txtProximaVacina.Text) Then
            AlunoIdent.DataProximaVacina = CDateMinha(RegistoDadosAluno1.txtProximaVacina.Text)
        Else
            AlunoIdent.DataProximaVacinaHasValue = False
        End If
        ' Parent birth dates are set only when valid; an invalid or empty box leaves the stored
        ' date as it was.
        If IsDate(RegistoFiliacaoAluno1.msktxtNasciMae.Text) Then AlunoIdent.DataNascimento_Mae = CDateMinha(RegistoFiliacaoAluno1.msktxtNasciMae.Text)
        If IsDate(RegistoFiliacaoAluno1.msktxtNasciPai.Text) Then AlunoIdent.DataNascimento_Pai = CDateMinha(RegistoFiliacaoAluno1.msktxtNasciPai.Text)

        ' A parent is saved as "F" only when the female button is checked. Otherwise, including
        ' when neither button is checked, "M" is stored.
        AlunoIdent.SexoMae = If(RegistoFiliacaoAluno1.rbtSexoFemininoMae.Checked, "F", "M")
        AlunoIdent.SexoPai = If(RegistoFiliacaoAluno1.rbtSexoFemininoPai.Checked, "F", "M")


        AlunoIdent.DocIdent_Mae = RegistoFiliacaoAluno1.txtDocIdentMae.Text.Trim()
        AlunoIdent.DocIdent_Pai = RegistoFiliacaoAluno1.txtDocIdentPai.Text.Trim()

        AlunoIdent.IdTipoDocMae = RegistoFiliacaoAluno1.cmbTipoIdentMae.SelectedValue
        AlunoIdent.IdTipoDocPai = RegistoFiliacaoAluno1.cmbTipoIdentPai.SelectedValue


        Dim serv As New GalmelioServices.GLOBAL_.AlunoService
        ' The entity returned by the service replaces AlunoIdent, so a new student now carries the
        ' key that the vaccine save below needs.
        AlunoIdent = serv.GravaAlunoBasico(AlunoIdent, "REC:" & UserHelper.NomeTipoUtilizadorPrograma, Me.GetCallerIP(), "YOUR_APP_KEY", 0, False)

        ' Vaccines are saved only after the student, using the saved key, and the grid is reloaded
        ' from that key so it shows what was stored.
        ServicoAluno.GravaVacinas(RegistoDadosAluno1.AllDataOnDGV, AlunoIdent.Pk_IdentAluno)
        RegistoDadosAluno1.FillDGVacinas(AlunoIdent.Pk_IdentAluno)
        Me.Cursor = Cursors.Default
        W("Dados gravados com sucesso.")
    End Sub

    Private Sub MenuIdentificacao_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Subscribes this control to vaccine-change messages; the handler's identity is the
        ' session id returned by Identity.
        Bus.Register(Of Msg.AlterouDadosNasVacinasNaIdentificacao)(Me)

        ' The warning uses the named template, marks btGravar, and watches the whole control for
        ' changes.
        dirtyWarning.SetWarningCostumeTemplate("AlertGravarComTexto")
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})
    End Sub

    Public ReadOnly Property Identity As String Implements IHandle(Of Msg.AlterouDadosNasVacinasNaIdentificacao).Identity
        Get
            Return Me.SessionId
        End Get
    End Property

    Public Sub React(message As Msg.AlterouDadosNasVacinasNaIdentificacao) Implements IHandle(Of Msg.AlterouDadosNasVacinasNaIdentificacao).React
        ' A vaccine-change message puts the warning into edit mode, as if a field had been
        ' changed.
        dirtyWarning.IsInEditMode = True
    End Sub

    Private Sub btSige_Click(sender As Object, e As EventArgs) Handles btSige.Click
        If AlunoIdent IsNot Nothing Then
            ' Export is a chain of prompts. Confirming calls AskFoto, whose answer picks
            ' GoSigeFoto or GoSigeNoFoto; both end in GoSige with the matching photo flag.
            MyMsg.YN("Deseja exportar este aluno para o SIGE?", AddressOf AskFoto)

        End If
    End Sub

    Private Sub AskFoto()
        MyMsg.YN("Deseja atualizar a foto?", AddressOf GoSigeFoto, AddressOf GoSigeNoFoto)
    End Sub

    Private Sub GoSigeNoFoto()
        GoSige(False)
    End Sub

    Private Sub GoSigeFoto()
        GoSige(True)
    End Sub

    Private Sub GoSige(foto As Boolean)
        If AlunoIdent IsNot Nothing Then
            ' Finds the student's class for the current school year. The query joins class,
            ' curricular offer, shift offer, enrolment line and enrolment, filters on the student
            ' key, and uses only the first match.
            Dim turmaAluno As Turma = DB.Select.From(Turma.Schema) _
                .InnerJoin(OfertaCurricular.Fk_TurmaColumn, Turma.Pk_TurmaColumn) _
                .InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn) _
                .InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn) _
                .InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn) _
                .Where(Matricula.Columns.Fk_Aluno).IsEqualTo(AlunoIdent.Pk_IdentAluno) _
                .And(Turma.Columns.AnoLectivo).IsEqualTo(UserHelper.AnoLectivoInteiro) _
            .ExecuteAsCollection(Of TurmaCollection).FirstOrDefault

            If turmaAluno Is Nothing Then
                W("Este aluno não se encontra matriculado.")
                Return
            End If

            ' Export happens only for schools on SIGE 3; for any other school the method ends
            ' without a message.
            If UserHelper.EscolaUsaProgramaSIGE3 Then
                Dim sigeService As RecorrenteService.Services.ISige3Service = Nothing
                sigeService = RecorrenteService.Services.Sige3Service_36.getWs()
                Dim s3s As New RecorrenteService.Services.Sige3Service_36
                Dim equiv As RecorrenteService.DALDTOs.DTOConfigEscalaoSIGE3 = s3s.DaEquivalenciaEscaloesSIGE3(1, UserHelper.AnoLectivoInteiro)
                Dim sigeConn As New RecorrenteService.SIGE3WebServiceConn.Sige3Connection
                Dim clienteSige As RecorrenteService.Sige3ws36.SIGE3WebServiceSoapClient = sigeConn.OpenConnection(UserHelper.Sige3EnderecoWebService)
                ' An empty web-service address stops the export with a message, and so does a
                ' failed connection test on the opened client.
                If Trim(UserHelper.Sige3EnderecoWebService) = "" Then
                    Me.Cursor = Cursors.Default
                    MyMsg.W("Não existe URL do WebService do SIGE 3.0", "Validação de Dados")
                    Return
                Else
                    If Not sigeService.VerificaLigacaoWebServiceSigeOK(clienteSige) Then
                        Me.Cursor = Cursors.Default
                        MyMsg.W("Não foi possivel ligar ao WebService do SIGE 3.0", "Validação de Dados")
                        Return

                    End If
                End If
                ' CreateUser gets the address, class, student key, school year, scale
                ' equivalences, user type name and the photo flag chosen in the prompt.
                sigeService.CreateUser(UserHelper.Sige3EnderecoWebService, turmaAluno.Pk_Turma, AlunoIdent.Pk_IdentAluno, 1, UserHelper.AnoLectivoInteiro, equiv, UserHelper.NomeTipoUtilizadorPrograma, "", foto)
                W("Aluno Exportado com sucesso!")
            End If
        End If

    End Sub

    Private Sub btResetPW_Click(sender As Object, e As EventArgs) Handles btResetPW.Click
        If AlunoIdent IsNot Nothing Then
            ' Asks for confirmation, naming the student, before restoring the login.
            MyMsg.YN("Restaurar o login original para o aluno " & AlunoIdent.Nome & "?", AddressOf ResetPassword)
        End If

    End Sub

    Private Sub ResetPassword()
        Dim serv As New GalmelioServices.GLOBAL_.AlunoService
        ' The service returns a pair: Item1 tells whether access was restored, and Item2 carries
        ' the message shown when it was not.
        Dim tmp = serv.DesbloqueiaAcessoAlunoAoConsulta(AlunoIdent.Pk_IdentAluno, AlunoIdent.NumeroProcesso, UserHelper.NomeTipoUtilizadorPrograma, Me.GetCallerIP, UserHelper.IDUtilizadorPrograma, True)
        If tmp.Item1 Then
            W("Login e password regeneradas, o aluno pode entrar no site com o processo e nº de identificação.")
        Else
            W(tmp.Item2)
        End If

    End Sub
End Class
