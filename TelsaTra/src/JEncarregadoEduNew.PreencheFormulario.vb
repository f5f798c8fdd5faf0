' Loads the guardian form for one student and decides who may edit it. PopulateForm turns the
' dirty warning off and keeps Inicio True while it fills every lookup combo and then the student
' data, sets editing rights from the user type, and finally restores the warning and cursor.
' SetRGPD uses the ControlsHidder that PopulateForm creates to hide five panel and group pairs,
' each with its own access log. DaDadosEncarregadoEducacao is the guardian source for that log.
' The postal code and concelho or freguesia helpers refresh dependent fields and combos from
' ServicoUtil lookups.
#Region "Imports"

Imports System.ComponentModel
Imports Agenda
Imports GalmelioDal.DALMISI
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Web.Extensions.UI
Imports GalmelioMais.Reporting
Imports GalmelioServices.DALDTOs
Imports GalmelioServices.GLOBAL_
Imports MembershipRolesProfiles.RGPD
Imports RecorrenteService.Services
Imports RGPD_UI

#End Region
Partial Public Class JEncarregadoEduNew
    Inherits FormBase

#Region "Vars"

#End Region

#Region "Methods"

    ''' <summary>
    ''' The dirty warning is switched off and its template reset before any value is loaded, and
    ''' switched back on only at the end, so everything written into the controls here happens while
    ''' warnings are disabled.
    ''' </summary>
    Public Sub PopulateForm()
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        ' ---- desabilita o dirty warning
        Me.dirtyWarning.SetWarningsToEnableTo(False)

        ' ----repoe o template inicial do dirty warning
        Me.dirtyWarning.SetOriginalWarningControlTemplate()

        ' Inicio stays True for the whole load, from the combos through the student data and the
        ' permission switch, and is reset only just before the warning is restored.
        Me.Inicio = True

        ' SetRGPD uses this ControlsHidder, so PopulateForm must run before SetRGPD. Each call to
        ' PopulateForm creates a new one, built from the BD_GalmelioGestao connection string.
        Me._rgpdService = New ControlsHidder(GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.Shared.BdItem.BD_GalmelioGestao))

        PreencheCombos()
        PreencheDadosAluno()

        ' Select Case True runs the first Case whose expression is True. An administrator or
        ' services user gets a visible save button, enabled groups and editable observations. Any
        ' other user, for example a Galmelio profile, sees the same data with no save button and
        ' read-only fields.
        Select Case True
            Case UserHelper.TipoUtilizadorProgramaAdministrador, UserHelper.TipoUtilizadorProgramaServicos
                Me.BtGravar.Visible = True
                Me.grpEE.Enabled = True
                Me.GBDadosAluno.Enabled = True
                Me.txtObservacoes.ReadOnly = False
            Case Else
                Me.BtGravar.Visible = False
                Me.grpEE.Enabled = False
                Me.GBDadosAluno.Enabled = False
                Me.txtObservacoes.ReadOnly = True
        End Select

        Me.Inicio = False

        ' ---- repoe o dirty warning
        Me.dirtyWarning.SetWarningsToEnableTo(True)
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Every HideContent call gets the same mostrarConteudo flag, so a user sees either all five
    ''' sections or none. Each section gets its own log.
    ''' </summary>
    Private Sub SetRGPD(idEE As Integer)
        ' Only TipoUtilizadorProgramaGalmelio users get False. Every other profile passes True to
        ' each HideContent call below.
        Dim mostrarConteudo As Boolean = Not (UserHelper.TipoUtilizadorProgramaGalmelio)

        ' Profile and role names both use NomeTipoUtilizadorPrograma, and user and profile ids
        ' both use UtilizadorProgramaPKProfessor. The guardian record is queried again here
        ' through DaDadosEncarregadoEducacao(idEE) each time SetRGPD runs.
        Dim logRGPD As RGPD_Log = RGPD_Helper.BuildLog_EncEdu(
            UserHelper.NomeTipoUtilizadorPrograma,     ' profileName
            UserHelper.NomeTipoUtilizadorPrograma,     ' roleName
            UserHelper.UtilizadorProgramaPKProfessor,  ' userId
            UserHelper.UtilizadorProgramaPKProfessor,  ' profileId
            Me.GetCallerIP,
            DaDadosEncarregadoEducacao(idEE))

        ' Ocultar "Dados do EE"
        Me._rgpdService.HideContent(
            mostrarConteudo,
            PADadosEE, grpEE, 90,
            LogConfig.ComDetalhesAutomaticos(logRGPD),
            ButtonConfig.LargeRightAligned(0, 0)
            )

        ' The student log is keyed by PK_Aluno and PK_Matricula, so both must be set before
        ' SetRGPD runs. The three later sections clone it rather than building new logs.
        Dim logRGPD_Aluno As RGPD_Log = RGPD_Helper.BuildLog_AlunoDadosMatricula(
            UserHelper.NomeTipoUtilizadorPrograma,     ' profileName
            UserHelper.NomeTipoUtilizadorPrograma,     ' roleName
            UserHelper.UtilizadorProgramaPKProfessor,  ' userId
            UserHelper.UtilizadorProgramaPKProfessor,  ' profileId
            Me.GetCallerIP,
            "Aluno-Matricula-SinalizaçõesEnsinoEspecial",
            Me.PK_Aluno,
            Me.PK_Matricula)

        ' Ocultar "Dados do Aluno-Matricula-SinalizaçõesEnsinoEspecial"
        Me._rgpdService.HideContent(
            mostrarConteudo,
            PANEE, grpNEE, 15,
            LogConfig.ComDetalhesAutomaticos(logRGPD_Aluno)
            )

        ' This clone changes only the section name and keeps ComDetalhesAutomaticos. The
        ' authorization and observations clones below pass an explicit detail list and use
        ' ComDetalhesJaIncluidosNoLog instead.
        Dim log_RGPD_OutrasSinalizacoes As LogConfig =
            LogConfig.ComDetalhesAutomaticos(logRGPD_Aluno.Clone("Aluno-Matricula-OutrasSinalizações"))
        ' Ocultar "Dados do Aluno-Matricula-OutrasSinalizações"
        Me._rgpdService.HideContent(
            mostrarConteudo,
            PAOutros, grpOutros, 15, log_RGPD_OutrasSinalizacoes)

        Dim logRGPD_Autorizacao As RGPD_Log = logRGPD_Aluno.Clone("Aluno-Matricula-AutorizaçãoSaídaEscola",
                                                                  {"Autorização para sair da escola"}.ToList())
        ' Ocultar "Dados do Aluno-Matricula-AutorizaçãoSaídaEscola"
        Me._rgpdService.HideContent(
            mostrarConteudo,
            PAAutorizacao, grpAutorizacao, 15,
            LogConfig.ComDetalhesJaIncluidosNoLog(logRGPD_Autorizacao)
            )

        Dim logRGPD_Obs As RGPD_Log = logRGPD_Aluno.Clone("Aluno-Matricula-Observacoes",
                                                          {"Observações"}.ToList())

        ' Ocultar "Dados do Aluno-Matricula-Observacoes"
        Me._rgpdService.HideContent(
            mostrarConteudo,
            PAObservacoes, grpObservacoes, 15,
            LogConfig.ComDetalhesJaIncluidosNoLog(logRGPD_Obs)
            )
    End Sub

    ''' <summary>
    ''' Reads at most one guardian row by primary key. When no row matches, an empty DTO is used
    ''' instead, so the caller always gets an object whose PK_EncarregadoEducacao equals the
    ''' requested id.
    ''' </summary>
    Public Function DaDadosEncarregadoEducacao(pkEncEdu As Integer) As DTOEncEducacao
        Dim oEncEducadorDTO = TelsaTraDAL.DAL.DB.Select().From(TelsaTraDAL.DAL.EncarregadoEducacao.Schema).
                              Where(TelsaTraDAL.DAL.EncarregadoEducacao.Columns.Pk_EncarregadoEducacao).IsEqualTo(pkEncEdu).
                              ExecuteSingle(Of DTOEncEducacao)()

        If (oEncEducadorDTO Is Nothing) Then
            oEncEducadorDTO = New DTOEncEducacao
        End If

        oEncEducadorDTO.PK_EncarregadoEducacao = pkEncEdu

        ' Postal code and kinship objects are built from the DTO's Fk_CodigoPostal and Tipo. For a
        ' missing row these are the defaults of a new DTO.
        Dim codigoPostal As New GalmelioDal.DALMISI.T_Codigos_Postai(oEncEducadorDTO.Fk_CodigoPostal)
        Dim _serviçoUtil As New GalmelioServices.GLOBAL_.UtilService
        Dim Parentesco As New GalmelioDal.DALMISI.Parentesco_Misi(oEncEducadorDTO.Tipo)

        ' Each postal field goes through TryGetValue with an empty-string fallback argument.
        ' Parentesco is assigned directly with no such fallback.
        oEncEducadorDTO.CP4 = _serviçoUtil.TryGetValue(Of String)(codigoPostal.Codigo, "")
        oEncEducadorDTO.CP3 = _serviçoUtil.TryGetValue(Of String)(codigoPostal.CP3, "")

        oEncEducadorDTO.Localidade = _serviçoUtil.TryGetValue(Of String)(codigoPostal.Localidade, "")
        oEncEducadorDTO.Parentesco = Parentesco.Parentesco
        Return oEncEducadorDTO
    End Function


    ''' <summary>
    ''' Looks up the postal code from its first part only, with the second part and locality empty.
    ''' A non-empty result must hold at least four entries: entry 0 goes to the id box, 2 to the
    ''' second part and 3 to the locality, and entry 1 is not used. An empty result leaves every
    ''' field unchanged.
    ''' </summary>
    Private Sub PreencheDadosCP4()
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        Dim result As List(Of String) = Me.ServicoUtil.ValidaCodigoPostal(Me.TxtPrimeiraParteCodigoPostal.Text, "", "")

        If result.Count <> 0 Then
            txtIDCodigoPostal.Text = result(0)

            TxtSegundaParteCodigoPostal.Text = result(2)
            TxtLocalidade.Text = result(3)

        Else
            ' nada a fazer
        End If

        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Passes both parts, so only the id and locality are overwritten. The second part the user
    ''' typed is kept.
    ''' </summary>
    Private Sub PreencheDadosCP3()
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        Dim result As List(Of String) = Me.ServicoUtil.ValidaCodigoPostal(Me.TxtPrimeiraParteCodigoPostal.Text, Me.TxtSegundaParteCodigoPostal.Text, "")

        If result.Count <> 0 Then
            txtIDCodigoPostal.Text = result(0)

            TxtLocalidade.Text = result(3)
        End If

        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' IDDistrito is narrowed with CInt, which throws OverflowException above Integer.MaxValue.
    ''' When the DataSet has no tables, the combo keeps its previous items.
    ''' </summary>
    Private Sub PreencheComboConcelho(cmb As Gizmox.WebGUI.Forms.ComboBox, IDDistrito As Long)
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        Dim ds As System.Data.DataSet = ServicoUtil.DaConcelhos(CInt(IDDistrito))


        If ds.Tables.Count > 0 Then
            Gui.FillCombo(cmb, ds,
                          GalmelioDal.DALMISI.Concelhos_Misi.Columns.Concelho,
                          GalmelioDal.DALMISI.Concelhos_Misi.Columns.Pk_ConcelhosMISI)
        End If

        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Same pattern as PreencheComboConcelho, one level down: freguesias for the given concelho,
    ''' with the same CInt narrowing and empty-DataSet behaviour.
    ''' </summary>
    Private Sub PreencheComboFreguesia(cmb As Gizmox.WebGUI.Forms.ComboBox, IDConcelho As Long)
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        Dim ds As System.Data.DataSet = ServicoUtil.DaFreguesias(CInt(IDConcelho))


        If ds.Tables.Count > 0 Then
            Gui.FillCombo(cmb, ds,
                          GalmelioDal.DALMISI.Freguesias_Misi.Columns.Freguesia,
                          GalmelioDal.DALMISI.Freguesias_Misi.Columns.Pk_FreguesiasMISI)
        End If

        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Each combo is bound and then cleared with SelectedItem = Nothing, so nothing is preselected
    ''' before the student data is loaded.
    ''' </summary>
    Private Sub PreencheCombos()
        Dim serv As New GalmelioServices.GLOBAL_.UtilService
        ' Combo Naturalidade
        Dim dtm As DataTable = serv.Get_Nacionalidade.ToDataTable()

        ' Naturalidade and nacionalidade show the same list, but each binds its own Copy, so the
        ' two combos never share one DataTable.
        cmbNaturalidade.SetDataSource(dtm.Copy, "Key", "Value")
        cmbNaturalidade.SelectedItem = Nothing

        ' Combo Nacionalidade
        cmbNacionalidade.SetDataSource(dtm.Copy, "Key", "Value")
        cmbNacionalidade.SelectedItem = Nothing

        ' Combo Distritos
        Dim dtd As DataTable = serv.Get_Distritos.ToDataTable()

        CmbDistrito.SetDataSource(dtd, "Key", "Value")
        CmbDistrito.SelectedItem = Nothing

        ' Combo Formação Académica
        Dim dtfa As DataTable = serv.Get_FormacaoAcademica.ToDataTable()

        CmbFormacaoAcademica.SetDataSource(dtfa, "Key", "Value")
        CmbFormacaoAcademica.SelectedItem = Nothing

        ' Combo Profissão
        Dim dtp As DataTable = serv.Get_Profissao.ToDataTable()

        CmbProfissao.SetDataSource(dtp, "Key", "Value")
        CmbProfissao.SelectedItem = Nothing

        ' Combo Situação Emprego
        Dim dtse As DataTable = serv.Get_SituacaoEmprego.ToDataTable()

        CmbSituacaoEmprego.SetDataSource(dtse, "Key", "Value")
        CmbSituacaoEmprego.SelectedItem = Nothing

        ' dt is reused for several combos: its rows are cleared and rewritten for each one. Every
        ' FillCombo therefore gets dt.Copy, because binding dt itself would let the next
        ' Rows.Clear empty an earlier combo.
        Dim dt As New DataTable(),
            dtNaoSiNo As New DataTable

        dt.Columns.Add("ID", GetType(String))
        dt.Columns.Add("Valor", GetType(String))

        dt.Rows.Add("<S/D>", "<S/D>")
        dt.Rows.Add("A", "A")
        dt.Rows.Add("B", "B")
        dt.Rows.Add("C", "C")
        dt.AcceptChanges()

        'Combo Escalao
        Gui.FillCombo(Me.cmbEscalao, dt.Copy, "Valor", "ID")
        Me.cmbEscalao.SelectedItem = Nothing

        ' Combo escalão de iniciativas
        dt.Rows.Clear()
        dt.Rows.Add("<S/D>", "<S/D>")
        dt.Rows.Add("A", "A")
        dt.Rows.Add("B", "B")
        dt.Rows.Add("C", "C")
        dt.AcceptChanges()

        Gui.FillCombo(Me.cmbEscalaoEIniciativas, dt.Copy, "Valor", "ID")
        Me.cmbEscalaoEIniciativas.SelectedItem = Nothing


        ' Transporte escolar is bound while dtNaoSiNo holds only 1 Sim and 0 Não. The -1 "--" row
        ' is added afterwards, so computador and internet get three choices.
        dtNaoSiNo.Columns.Add("ID", GetType(Integer))
        dtNaoSiNo.Columns.Add("Valor", GetType(String))
        dtNaoSiNo.AcceptChanges()

        dtNaoSiNo.Rows.Add(1, "Sim")
        dtNaoSiNo.Rows.Add(0, "Não")
        dtNaoSiNo.AcceptChanges()

        'Combos Sim/Não/S-D
        Gui.FillCombo(Me.CmbTransporteEscolar, dtNaoSiNo.Copy, "Valor", "ID")
        Me.CmbTransporteEscolar.SelectedItem = Nothing

        'Combos Sim/Não/S-D
        dtNaoSiNo.Rows.Add(-1, "--")
        dtNaoSiNo.AcceptChanges()

        Gui.FillCombo(Me.CmbComputador, dtNaoSiNo.Copy, "Valor", "ID")
        Me.CmbComputador.SelectedItem = Nothing

        Gui.FillCombo(Me.CmbInternet, dtNaoSiNo.Copy, "Valor", "ID")
        Me.CmbInternet.SelectedItem = Nothing


        Dim dtPar As New DataTable

        dtPar = ServicoUtil.DaListaValoresParentesco()

        Gui.FillCombo(Me.CmbParentescoEncarregadoEducacao, dtPar, "Descricao", "ID")
        Me.CmbParentescoEncarregadoEducacao.SelectedItem = Nothing

        Dim dtConMin As New DataTable

        dtConMin = ServicoUtil.DaListaValoresContratoME()

        Gui.FillCombo(Me.CmbContratoMinisterio, dtConMin, "Descricao", "ID")
        Me.CmbContratoMinisterio.SelectedItem = Nothing

        'Combos - Dados do Aluno
        'Regime
        dt.Rows.Clear()
        ' The ID column is String, so regime and despacho keys are the text "0" to "3", not
        ' numbers.
        dt.Rows.Add("0", "Não Aplicável")
        dt.Rows.Add("1", "Integrado")
        dt.Rows.Add("2", "Articulado")
        dt.Rows.Add("3", "Supletivo")
        dt.AcceptChanges()

        Gui.FillCombo(Me.cmbRegimePatrocinio, dt.Copy, "Valor", "ID")
        Me.cmbRegimePatrocinio.SelectedItem = Nothing

        'Despacho
        dt.Rows.Clear()
        dt.Rows.Add("0", "Não tem Plano")
        dt.Rows.Add("1", "Plano de Recuperação")
        dt.Rows.Add("2", "Plano de Desenvolvimento")
        dt.Rows.Add("3", "Plano de Acompanhamento")
        dt.AcceptChanges()

        Gui.FillCombo(Me.cmbDespacho, dt.Copy, "Valor", "ID")
        Me.cmbDespacho.SelectedItem = Nothing

        'EscalaoAbonoFamilia

        dt.Rows.Clear()
        dt.Rows.Add("0", "--")

        ' i is stored through the String columns, giving seven rows in all: "0" shown as "--",
        ' then "1" to "6".
        For i As Integer = 1 To 6
            dt.Rows.Add(i, i)
        Next
        dt.AcceptChanges()

        Gui.FillCombo(Me.cmbEscalaoAbonoFamilia, dt.Copy, "Valor", "ID")
        Me.cmbEscalaoAbonoFamilia.SelectedItem = Nothing

        'reduz turma
        Dim dtv As DataTable = Utils.GetValoresReduzTurma()

        Gui.FillCombo(Me.cmbReduzTurma, dtv.Copy, "Value", "Key")
        Me.cmbReduzTurma.SelectedItem = Nothing

        ' Combo  tipos de documento de identificação
        Dim dtTiposDocIden As New DataTable
        dtTiposDocIden.Columns.Add("Key", GetType(Integer))
        dtTiposDocIden.Columns.Add("Value", GetType(String))

        ' Document type keys run 1 to 5, then jump to 9 for Outro.
        dtTiposDocIden.Rows.Add(1, "Bilhete de Identidade")
        dtTiposDocIden.Rows.Add(2, "Cédula Pessoal")
        dtTiposDocIden.Rows.Add(3, "Passaporte")
        dtTiposDocIden.Rows.Add(4, "Autorização de Residência")
        dtTiposDocIden.Rows.Add(5, "Cartão do Cidadão")
        dtTiposDocIden.Rows.Add(9, "Outro")

        dtTiposDocIden.AcceptChanges()
        Me.cmbTipoIdent.SetDataSource(dtTiposDocIden, "Key", "Value")
        ' This combo is cleared with SelectedIndex = -1 rather than SelectedItem = Nothing.
        Me.cmbTipoIdent.SelectedIndex = -1

    End Sub
#End Region


#Region "Shared"
#Region "Properties"
    ''' <summary>
    ''' Browsable(False) keeps PK_Aluno out of the designer property grid. SetRGPD reads it for the
    ''' student access logs.
    ''' </summary>
    <Browsable(False)>
    Public Property PK_Aluno As Integer
#End Region
#End Region
#Region "Controls"

    ''' <summary>
    ''' WithEvents allows Handles clauses elsewhere in the class to attach to these controls.
    ''' msktxtNasc is declared as a Label despite its name.
    ''' </summary>
    Private WithEvents txtDocIdent As Gizmox.WebGUI.Forms.TextBox
    Private WithEvents cmbTipoIdent As Gizmox.WebGUI.Forms.ComboBox
    Private WithEvents msktxtNasc As Gizmox.WebGUI.Forms.Label
    Private WithEvents rbtSexoFeminino As Gizmox.WebGUI.Forms.RadioButton
    Private WithEvents rbtSexoMasculino As Gizmox.WebGUI.Forms.RadioButton

#End Region

End Class
