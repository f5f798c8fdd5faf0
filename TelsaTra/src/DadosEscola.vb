' Loads, edits and saves the current user's school record, which is held in EscolaDados.
' PopulateForm must run before anything else. It reads the record, fills the lookup combos while
' Inicio is True so the cascade handlers stay idle, binds the controls and stores the loaded NIF
' and print name. ValidaEscola keeps IDEscolaMISI and EscolaPrivada in step with the typed school
' code, and GravaDados relies on both. Saving runs from btGravar_Click, through optional
' confirmation prompts, to GravaDados. GravaDados writes the fields that are not data-bound, may
' create a private school entry, and then reloads the global variables.
Imports Agenda
Imports GalmelioServices
Imports RecorrenteService
Imports TelsaTraDAL
Imports GalmelioMais.Core.Extensions
Imports Gizmox.WebGUI.Forms

Public Class DadosEscola

#Region "Variáveis"

    Private ServicoUtil As New RecorrenteService.Services.UtilService
    Private ServicoEscola As New RecorrenteService.Services.EscolaService
    ''' <summary>
    ''' Watches the form's controls and flags btGravar when something changes; PopulateForm switches
    ''' it off while loading, so values set by the program do not count as edits.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' The record being edited; bound controls write into it on every property change, and it is
    ''' Nothing until PopulateForm assigns it.
    ''' </summary>
    Private EscolaDados As DAL.Escola
    ''' <summary>
    ''' Key of the matched school entry; 0 means no match, which makes GravaDados create a new
    ''' private entry.
    ''' </summary>
    Private IDEscolaMISI As Integer = 0
    ''' <summary>
    ''' True when IDEscolaMISI points into the private school table rather than the public one.
    ''' </summary>
    Private EscolaPrivada As Boolean = False
    ''' <summary>
    ''' NIF as loaded; stays 0 when the loaded field was empty, and 0 disables the licensing warning
    ''' in btGravar_Click.
    ''' </summary>
    Private NIFIncial As Integer = 0
    ''' <summary>
    ''' Print name as loaded; an empty value disables the licensing warning in VerificaGravacao.
    ''' </summary>
    Private NomeImpressaoInicial As String = ""
    ''' <summary>
    ''' Starts True so selection events raised before or during PopulateForm are ignored;
    ''' PopulateForm sets it to False once the combos are filled.
    ''' </summary>
    Private Inicio As Boolean = True

#End Region

#Region "Eventos"

#Region "Eventos Do Form"

    Private Sub DadosEscola_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Ties the dirty tracking to the save button and then hooks every control on this form.
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)

    End Sub

#End Region

#Region "Eventos dos Combos"

    Private Sub cmbDistrito_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cmbDistrito.SelectedValueChanged
        If cmbDistrito.SkipSelectedValueChanged(Of Integer)() Then Exit Sub
        ' The Inicio test stops the district selection made by PreencheCombos from reloading the
        ' county list, because PreencheCombos loads that list itself.
        If cmbDistrito.SelectedItem Is Nothing Or Inicio Then
            Exit Sub
        End If
        ' Reloads only the county list; the parish combo keeps its previous items until a county
        ' is chosen.
        PreencheComboConcelho(cmbConcelho, cmbDistrito.SelectedValue)
    End Sub

    Private Sub cmbConcelho_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cmbConcelho.SelectedValueChanged
        If cmbConcelho.SkipSelectedValueChanged(Of Integer)() Then Exit Sub
        If cmbConcelho.SelectedItem Is Nothing Or Inicio Then
            Exit Sub
        End If
        ' Reloads the parish list for the chosen county.
        PreencheComboFreguesia(cmbFreguesia, cmbConcelho.SelectedValue)
    End Sub

#End Region

#Region "Eventos dos Códigos Postais"

    Private Sub txt1ParteCodigoPostalEscola_EnterKeyDown(objSender As Object, objArgs As KeyEventArgs) Handles txt1ParteCodigoPostalEscola.EnterKeyDown
        Dim objListaDevolvido As New List(Of String)

        ' Clears the dependent fields first, so a code with no match leaves them blank instead of
        ' stale.
        txt2ParteCodigoPostalEscola.Text = "" : txtLocalidadeEscola.Text = ""
        objListaDevolvido = ServicoUtil.ValidaCodigoPostal(txt1ParteCodigoPostalEscola.Text, "", "")
        If objListaDevolvido.Count <> 0 Then
            ' Items 2 and 3 of the returned list hold the second part of the postal code and the
            ' locality; GravaDados reads item 0 as the key.
            txt2ParteCodigoPostalEscola.Text = objListaDevolvido.Item(2)
            txtLocalidadeEscola.Text = objListaDevolvido.Item(3)
        End If
    End Sub
    Private Sub txt2ParteCodigoPostalEscola_EnterKeyDown(objSender As Object, objArgs As KeyEventArgs) Handles txt2ParteCodigoPostalEscola.EnterKeyDown
        Dim objListaDevolvido As New List(Of String)

        txtLocalidadeEscola.Text = ""
        ' With both parts typed, only the locality is refilled from item 3.
        objListaDevolvido = ServicoUtil.ValidaCodigoPostal(txt1ParteCodigoPostalEscola.Text, txt2ParteCodigoPostalEscola.Text, "")
        If objListaDevolvido.Count <> 0 Then
            txtLocalidadeEscola.Text = objListaDevolvido.Item(3)
        End If
    End Sub

#End Region

#Region "Gravar"

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click

        ' Checks run in order and stop at the first failure, focusing the offending field.
        If Trim(txt1ParteCodigoMISI.Text) = "" Then
            MyMsg.W("Código de Escola inválido.")
            txt1ParteCodigoMISI.Focus() : Exit Sub
        End If
        If Trim(txtNIF.Text) = "" Then
            MyMsg.W("O Número de Contribuinte é inválido.")
            txtNIF.Focus() : Exit Sub
        End If
        If Utils.ValidaNIF(txtNIF.Text) = False Then
            MyMsg.W("O Número de Contribuinte é inválido.")
            txtNIF.Focus() : Exit Sub
        End If
        ' CInt is reached only after ValidaNIF accepted the text. The prompt appears only when a
        ' NIF existed at load and now differs; if the record loaded without a NIF, NIFIncial is 0
        ' and any new NIF saves directly.
        If NIFIncial <> 0 And Not (NIFIncial = CInt(txtNIF.Text)) Then
            ' VerificaGravacao is passed to the yes/no prompt as its callback and this method
            ' returns, so the save continues only through that callback.
            MyMsg.YN("Atenção!" & ControlChars.NewLine & "Ao mudar o NIF da Escola irá perder o licenciamento da aplicação." & ControlChars.NewLine & ControlChars.NewLine & " - Pretende continuar?", AddressOf VerificaGravacao)
            Exit Sub

        End If
        GravaDados()

    End Sub

    ''' <summary>
    ''' Reached only as the callback of the NIF prompt. It chains a second prompt when the print
    ''' name differs from the loaded one, and otherwise saves at once.
    ''' </summary>
    Private Sub VerificaGravacao()
        If NomeImpressaoInicial <> "" And NomeImpressaoInicial <> txtNomeEscolaImpressoes.Text Then
            MyMsg.YN("Atenção!" & ControlChars.NewLine & "Ao mudar o Nome da Escola para Impressões irá perder o licenciamento da aplicação." & ControlChars.NewLine & ControlChars.NewLine & " - Pretende continuar?", AddressOf GravaDados)
        Else
            GravaDados()
        End If
    End Sub

    Private Sub GravaDados()

        Cursor = Cursors.WaitCursor
        ' No matching entry was found, so a private one is created from the typed code and name,
        ' with "--" as its Dre. Its generated key becomes IDEscolaMISI.
        If IDEscolaMISI = 0 Then
            Dim objEscolaPrivadaMISI As New DAL.EscolasPrivadoMISI(0)
            objEscolaPrivadaMISI.Codigo = txt1ParteCodigoMISI.Text
            objEscolaPrivadaMISI.Designacao = txt2ParteCodigoMISI.Text
            objEscolaPrivadaMISI.Dre = "--"
            objEscolaPrivadaMISI.Save()
            IDEscolaMISI = objEscolaPrivadaMISI.Pk_EscolasPrivadoMISI
            EscolaPrivada = True
        Else
            ' For an existing private entry the designation is editable, so it is reloaded by code
            ' and updated if present; public entries are never written here.
            If EscolaPrivada Then
                Dim objEscolaPrivadaMISI As New DAL.EscolasPrivadoMISI(DAL.EscolasPrivadoMISI.Columns.Codigo, txt1ParteCodigoMISI.Text)
                If Not objEscolaPrivadaMISI.IsNew Then
                    objEscolaPrivadaMISI.Designacao = txt2ParteCodigoMISI.Text
                    objEscolaPrivadaMISI.Save()
                End If
            End If
        End If
        EscolaDados.Fk_EscolaMISI = IDEscolaMISI
        EscolaDados.EscolaPrivada = EscolaPrivada
        EscolaDados.CodigoEscola = txt1ParteCodigoMISI.Text

        ' The mask's empty text is "  -  -", which counts as blank; text that is not a date also
        ' leaves the record without a date.
        If Trim(mkbDataPortaria.Text) = "" Or mkbDataPortaria.Text = "  -  -" Then
            EscolaDados.DataPortariaHasValue = False
        Else
            If IsDate(mkbDataPortaria.Text) = False Then
                EscolaDados.DataPortariaHasValue = False
            Else
                EscolaDados.DataPortaria = Utils.CDateMinha(mkbDataPortaria.Text)
            End If
        End If

        Dim objListaDevolvido As New List(Of String)
        ' The key is resolved from all three postal fields; when there is no match, the record's
        ' postal reference is cleared instead of keeping an old one.
        objListaDevolvido = ServicoUtil.ValidaCodigoPostal(txt1ParteCodigoPostalEscola.Text, txt2ParteCodigoPostalEscola.Text, txtLocalidadeEscola.Text)
        If objListaDevolvido.Count <> 0 Then
            EscolaDados.Fk_CodigoPostal = CInt(objListaDevolvido.Item(0))
        Else
            EscolaDados.Fk_CodigoPostalHasValue = False
        End If

        ' When neither radio of a pair is checked, the record keeps its previous sex code.
        If rbtOrgaoGestaoFeminino.Checked Then EscolaDados.SexoOrgaoGestao = "F"
        If rbtOrgaoGestaoMasculino.Checked Then EscolaDados.SexoOrgaoGestao = "M"
        If rbtServicoAdministrativoFeminino.Checked Then EscolaDados.SexoServicosAdm = "F"
        If rbtServicoAdministrativoMasculino.Checked Then EscolaDados.SexoServicosAdm = "M"
        ' The NIB arrives through the masked-box binding, so the dashes are stripped before
        ' saving.
        EscolaDados.Nib = Replace(EscolaDados.Nib, "-", "")

        If Trim(mkbDataInicioActividade.Text) = "" Or mkbDataInicioActividade.Text = "  -  -" Then
            EscolaDados.InicioActividadeHasValue = False
        Else
            If IsDate(mkbDataInicioActividade.Text) = False Then
                EscolaDados.InicioActividadeHasValue = False
            Else
                EscolaDados.InicioActividade = Utils.CDateMinha(mkbDataInicioActividade.Text)
            End If
        End If

        ' False when the county option is checked instead.
        EscolaDados.ImprimeFreguesiaNosMapas = rbtImprimeFreguesia.Checked

        ' Each location key is written only when a selection exists; an empty combo leaves the
        ' stored value unchanged.
        If cmbDistrito.SelectedValue IsNot Nothing Then
            EscolaDados.Fk_Distrito = cmbDistrito.SelectedValue
        End If

        If cmbConcelho.SelectedValue IsNot Nothing Then
            EscolaDados.Fk_Concelho = cmbConcelho.SelectedValue
        End If

        If cmbFreguesia.SelectedValue IsNot Nothing Then
            EscolaDados.Fk_Freguesia = cmbFreguesia.SelectedValue
        End If

        EscolaDados.Save()

        ' Reloads the global variables after the save.
        Vars.Variaveis.CarregaVariaveisGlobais()

        Cursor = Cursors.Default
        MyMsg.W("Dados alterados com sucesso.")

    End Sub

    Private Sub cmbEquipaApoioEscolas_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbEquipaApoioEscolas.SelectedValueChanged
        ' Inicio keeps the bound value set during loading from overwriting the region.
        If cmbEquipaApoioEscolas.SelectedItem Is Nothing Or Inicio Then Exit Sub

        Dim intIDRePeloCAE As Integer
        ' Looks up the region that belongs to the chosen support team; 0 means none, and the
        ' current region is then left alone.
        intIDRePeloCAE = ServicoEscola.DaIDREPeloCae(cmbEquipaApoioEscolas.SelectedValue)
        If intIDRePeloCAE <> 0 Then
            cmbDireccaoRegionalEducacao.SelectedValue = intIDRePeloCAE
            ' The record is set directly as well as through the combo, so it holds the region even
            ' if the combo's binding does not push the change.
            EscolaDados.Fk_Dre = intIDRePeloCAE
        End If
    End Sub


#Region "Encontrar Escola MISI"

    Private Sub txt1ParteCodigoMISI_EnterKeyDown(objSender As Object, objArgs As KeyEventArgs) Handles txt1ParteCodigoMISI.EnterKeyDown
        ' Enter clears the name before the lookup, so a code with no match leaves it blank for
        ' typing; LostFocus keeps any typed name.
        Me.txt2ParteCodigoMISI.Text = ""
        ValidaEscola()
    End Sub

    Private Sub txt1ParteCodigoMISI_LostFocus(sender As Object, e As EventArgs) Handles txt1ParteCodigoMISI.LostFocus
        ValidaEscola()
    End Sub

    ''' <summary>
    ''' Public entries are searched first, then private ones. A public match makes the name
    ''' read-only, a private match leaves it editable, and no match sets IDEscolaMISI to 0. Blank
    ''' text leaves the state untouched. CInt relies on the PositiveInteger validator that
    ''' PopulateForm sets.
    ''' </summary>
    Private Sub ValidaEscola()
        If Trim(Me.txt1ParteCodigoMISI.Text) <> "" Then
            Dim Encontrou As Boolean = False
            If ServicoEscola.DaIDEscolaMISI(CInt(Me.txt1ParteCodigoMISI.Text)) <> 0 Then
                Encontrou = True
                Me.txt2ParteCodigoMISI.Text = ServicoEscola.DaNomeEscolaMISI(CInt(Me.txt1ParteCodigoMISI.Text))
                Me.IDEscolaMISI = ServicoEscola.DaIDEscolaMISI(CInt(Me.txt1ParteCodigoMISI.Text))
                Me.EscolaPrivada = False
                Me.txt2ParteCodigoMISI.ReadOnly = True
            End If
            If Encontrou = False AndAlso ServicoEscola.DaIDEscolaPrivadaMISI(Me.txt1ParteCodigoMISI.Text) <> 0 Then
                Encontrou = True
                Me.txt2ParteCodigoMISI.Text = ServicoEscola.DaNomeEscolaPrivadaMISI(Me.txt1ParteCodigoMISI.Text)
                Me.IDEscolaMISI = ServicoEscola.DaIDEscolaPrivadaMISI(Me.txt1ParteCodigoMISI.Text)
                Me.EscolaPrivada = True
                Me.txt2ParteCodigoMISI.ReadOnly = False
            End If
            If Not Encontrou Then
                Me.IDEscolaMISI = 0
                Me.txt2ParteCodigoMISI.ReadOnly = False
            End If

        End If

    End Sub

#End Region

#End Region

#End Region

#Region "Procedimentos"

    Sub PreencheComboConcelho(ByVal cmb As ComboBox, ByVal IDDistrito As Integer)

        'muda cursor para modo de espera
        Cursor = Cursors.WaitCursor

        ' Clears the selection before rebinding; an empty result binds nothing and leaves the old
        ' items in place.
        cmb.SelectedIndex = -1

        Dim dic = New GalmelioServices.GLOBAL_.UtilService().Get_Concelhos(IDDistrito)
        ' The dictionary becomes a table with Key and Value columns, used as value and display
        ' members.
        Dim dtConcelhos As DataTable = dic.ToDataTable()

        If dtConcelhos.Rows.Count > 0 Then cmb.SetDataSource(dtConcelhos, "Key", "Value")

        Cursor = Cursors.Default

    End Sub

    Sub PreencheComboFreguesia(ByVal cmb As ComboBox, ByVal IDConcelho As Integer)

        'muda cursor para modo de espera
        Cursor = Cursors.WaitCursor

        ' Same pattern as PreencheComboConcelho, for parishes.
        cmb.SelectedIndex = -1

        Dim dic = New GalmelioServices.GLOBAL_.UtilService().Get_Freguesias(IDConcelho)
        Dim dtFreguesias As DataTable = dic.ToDataTable()

        If dtFreguesias.Rows.Count > 0 Then cmb.SetDataSource(dtFreguesias, "Key", "Value")

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs after the combos are filled, so the SelectedValue bindings find their items.
    ''' OnPropertyChanged writes each edit into EscolaDados immediately, which GravaDados then
    ''' saves.
    ''' </summary>
    Private Sub PreencheBindings()

        txtNumeroCliente.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.CodCliente, True, DataSourceUpdateMode.OnPropertyChanged)
        txtDescricaoPortaria.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.PortariaEscola, True, DataSourceUpdateMode.OnPropertyChanged)
        txtObsPortaria.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.ObsPortaria, True, DataSourceUpdateMode.OnPropertyChanged)
        cmbEquipaApoioEscolas.DataBindings.Add("SelectedValue", EscolaDados, DAL.Escola.Columns.Fk_Cae, True, DataSourceUpdateMode.OnPropertyChanged)
        cmbDireccaoRegionalEducacao.DataBindings.Add("SelectedValue", EscolaDados, DAL.Escola.Columns.Fk_Dre, True, DataSourceUpdateMode.OnPropertyChanged)
        txtNomeEscolaImpressoes.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.NomeImpressao, True, DataSourceUpdateMode.OnPropertyChanged)
        txtMoradaEscola.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Morada, True, DataSourceUpdateMode.OnPropertyChanged)
        txtTelefone.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Telefone, True, DataSourceUpdateMode.OnPropertyChanged)
        txtTelemovel.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Telemovel, True, DataSourceUpdateMode.OnPropertyChanged)
        txtFax.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Fax, True, DataSourceUpdateMode.OnPropertyChanged)
        txtEmail.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Email, True, DataSourceUpdateMode.OnPropertyChanged)
        cmbTipoOrgaoGestao.DataBindings.Add("SelectedValue", EscolaDados, DAL.Escola.Columns.Fk_OrgaoGestao, True, DataSourceUpdateMode.OnPropertyChanged)
        txtNomeOrgaoGestao.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.NomeOrgaoGestao, True, DataSourceUpdateMode.OnPropertyChanged)
        cmbTipoServicoAdministrativo.DataBindings.Add("SelectedValue", EscolaDados, DAL.Escola.Columns.Fk_ServicosAdm, True, DataSourceUpdateMode.OnPropertyChanged)
        txtNomeServicoAdministrativo.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.NomeServicosAdm, True, DataSourceUpdateMode.OnPropertyChanged)
        txtNIF.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Nif, True, DataSourceUpdateMode.OnPropertyChanged)
        mkbNIB.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Nib, True, DataSourceUpdateMode.OnPropertyChanged)
        txtAlvara.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.NumAlvara, True, DataSourceUpdateMode.OnPropertyChanged)
        txtNISS.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.Niss, True, DataSourceUpdateMode.OnPropertyChanged)
        txtCGA.DataBindings.Add("text", EscolaDados, DAL.Escola.Columns.NumCGA, True, DataSourceUpdateMode.OnPropertyChanged)

    End Sub

    ''' <summary>
    ''' Fills each lookup and clears its selection. District and county are restored from the record
    ''' and their dependent lists loaded explicitly, because Inicio keeps the change handlers idle
    ''' here.
    ''' </summary>
    Private Sub PreencheCombos()

        Dim _dsTemp As DataSet

        _dsTemp = ServicoUtil.PreencheDSComboBoxes(DAL.Tables.Dre, DAL.Dre.Columns.Pk_Dre, DAL.Dre.Columns.Descricao, "", DAL.Dre.Columns.Descricao)
        Gui.FillCombo(cmbDireccaoRegionalEducacao, _dsTemp, DAL.Dre.Columns.Descricao, DAL.Dre.Columns.Pk_Dre)
        cmbDireccaoRegionalEducacao.SelectedItem = Nothing

        _dsTemp = ServicoUtil.PreencheDSComboBoxes(DAL.Tables.Cae, DAL.Cae.Columns.Pk_Cae, DAL.Cae.Columns.Descricao, "", DAL.Cae.Columns.Descricao)
        Gui.FillCombo(cmbEquipaApoioEscolas, _dsTemp, DAL.Cae.Columns.Descricao, DAL.Cae.Columns.Pk_Cae)
        cmbEquipaApoioEscolas.SelectedItem = Nothing

        Dim dic = New GalmelioServices.GLOBAL_.UtilService().Get_Distritos()
        Dim dtDistritos As DataTable = dic.ToDataTable()

        cmbDistrito.SetDataSource(dtDistritos, "Key", "Value")
        cmbDistrito.SelectedItem = Nothing

        ' 0 means no district is stored, so the county list stays empty.
        If EscolaDados.Fk_Distrito <> 0 Then
            cmbDistrito.SelectedValue = EscolaDados.Fk_Distrito
            Call PreencheComboConcelho(cmbConcelho, EscolaDados.Fk_Distrito)
        End If

        If EscolaDados.Fk_Concelho <> 0 Then
            cmbConcelho.SelectedValue = EscolaDados.Fk_Concelho
            Call PreencheComboFreguesia(cmbFreguesia, EscolaDados.Fk_Concelho)
        End If

        _dsTemp = ServicoUtil.PreencheDSComboBoxes(DAL.Tables.OrgaoGestao, DAL.OrgaoGestao.Columns.Pk_OrgaoGestao, DAL.OrgaoGestao.Columns.Descricao, "", DAL.OrgaoGestao.Columns.Descricao)
        Gui.FillCombo(cmbTipoOrgaoGestao, _dsTemp, DAL.OrgaoGestao.Columns.Descricao, DAL.OrgaoGestao.Columns.Pk_OrgaoGestao)
        cmbTipoOrgaoGestao.SelectedItem = Nothing

        _dsTemp = ServicoUtil.PreencheDSComboBoxes(DAL.Tables.Sae, DAL.Sae.Columns.Pk_Sae, DAL.Sae.Columns.Descricao, "", DAL.Sae.Columns.Descricao)
        Gui.FillCombo(cmbTipoServicoAdministrativo, _dsTemp, DAL.Sae.Columns.Descricao, DAL.Sae.Columns.Pk_Sae)
        cmbTipoServicoAdministrativo.SelectedItem = Nothing

    End Sub

    Public Sub PopulateForm()

        Inicio = True

        ' Warnings are off while controls are filled by code and are re-enabled as the last step.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        EscolaDados = New DAL.Escola
        txt1ParteCodigoMISI.Validator = Utils.PositiveInteger
        txtNIF.Validator = Utils.PositiveInteger

        ' Replaces the empty instance created above with the stored record of the user's school.
        EscolaDados = ServicoEscola.LerEscola(UserHelper.IDDaEscola)

        Call PreencheCombos()

        Inicio = False

        ' The private flag decides which table supplies the code and name. A record without the
        ' flag is read as public, and a key of 0 leaves both boxes empty.
        If EscolaDados.Fk_EscolaMISIHasValue Then
            Me.IDEscolaMISI = EscolaDados.Fk_EscolaMISI
            If EscolaDados.EscolaPrivadaHasValue Then
                If EscolaDados.EscolaPrivada Then
                    If EscolaDados.Fk_EscolaMISI <> 0 Then
                        Me.txt1ParteCodigoMISI.Text = ServicoEscola.DaCodigoEscolaPrivadaMISI(EscolaDados.Fk_EscolaMISI)
                        Me.txt2ParteCodigoMISI.Text = ServicoEscola.DaNomeEscolaPrivadaMISI(Me.txt1ParteCodigoMISI.Text)
                    End If
                    Me.txt2ParteCodigoMISI.ReadOnly = False
                    Me.EscolaPrivada = True
                Else
                    If EscolaDados.Fk_EscolaMISI <> 0 Then
                        Me.txt1ParteCodigoMISI.Text = ServicoEscola.DaCodigoEscolaMISI(EscolaDados.Fk_EscolaMISI)
                        Me.txt2ParteCodigoMISI.Text = ServicoEscola.DaNomeEscolaMISI(Me.txt1ParteCodigoMISI.Text)
                    End If
                    Me.EscolaPrivada = False
                End If
            Else
                If EscolaDados.Fk_EscolaMISI <> 0 Then
                    Me.txt1ParteCodigoMISI.Text = ServicoEscola.DaCodigoEscolaMISI(EscolaDados.Fk_EscolaMISI)
                    Me.txt2ParteCodigoMISI.Text = ServicoEscola.DaNomeEscolaMISI(Me.txt1ParteCodigoMISI.Text)
                End If
            End If
        End If

        If EscolaDados.DataPortariaHasValue Then mkbDataPortaria.Text = EscolaDados.DataPortaria

        ' The service returns one "#"-separated string; its first three parts are the two code
        ' halves and the locality, so "a#b#c" fills the boxes with a, b and c.
        Dim arrDadosCodigoPostal As String() = Split(ServicoUtil.DaDadosCodigoPostal(CInt(Utils.VerificaCampoNuloVemDaBaseDados(EscolaDados.Fk_CodigoPostal, ""))), "#")
        txt1ParteCodigoPostalEscola.Text = arrDadosCodigoPostal(0)
        txt2ParteCodigoPostalEscola.Text = arrDadosCodigoPostal(1)
        txtLocalidadeEscola.Text = arrDadosCodigoPostal(2)

        ' Set again after PreencheCombos; the parish list was loaded there when the county was
        ' nonzero.
        cmbConcelho.SelectedValue = EscolaDados.Fk_Concelho
        cmbFreguesia.SelectedValue = EscolaDados.Fk_Freguesia


        ' Any value other than "M", including an empty one, checks the female option.
        If EscolaDados.SexoOrgaoGestao = "M" Then
            rbtOrgaoGestaoMasculino.Checked = True
        Else
            rbtOrgaoGestaoFeminino.Checked = True
        End If

        If EscolaDados.SexoServicosAdm = "M" Then
            rbtServicoAdministrativoMasculino.Checked = True
        Else
            rbtServicoAdministrativoFeminino.Checked = True
        End If

        If EscolaDados.InicioActividadeHasValue Then mkbDataInicioActividade.Text = EscolaDados.InicioActividade

        ' With no stored value, both radios stay as they were designed.
        If EscolaDados.ImprimeFreguesiaNosMapasHasValue Then
            If EscolaDados.ImprimeFreguesiaNosMapas Then
                rbtImprimeFreguesia.Checked = True
            Else
                rbtImprimeConcelho.Checked = True
            End If
        End If

        PreencheBindings()

        ' Read after the bindings, so txtNIF already shows the loaded NIF.
        If Trim(txtNIF.Text) <> "" Then
            NIFIncial = CInt(txtNIF.Text)
        End If

        NomeImpressaoInicial = txtNomeEscolaImpressoes.Text

        ' In show-only mode the whole form and the save button are disabled.
        If UserHelper.AplicacaoMostraSoDadosEscola Then
            Me.Enabled = False
            btGravar.Enabled = False
        End If

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub


#End Region

End Class
