' Loads one enrolment's guardian and supplementary data into this form, validates the input and
' saves it back through the enrolment service. PK_Matricula must be set before PreencheDadosAluno
' runs, because both loading and saving use it as the enrolment key. Loading may first create a
' guardian for the enrolment and then reload it. Saving makes four service calls in a fixed order
' and then closes the form. The Inicio flag is shared with the district and concelho handlers:
' when it is True, the combo cascade stays off.
Imports Gizmox.WebGUI.Forms
Imports GalmelioDestaques.JanelasAuxiliares
Imports RecorrenteService
Imports TelsaTraDAL.DAL
Imports GalmelioServices.Vistas.Seletores
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Auxilio

Partial Public Class JEncarregadoEduNew
    Inherits GalmelioMais.Core.Web.FormBase

    ''' <summary>
    ''' Enrolment key used by every load and save in this class. The setter stores any integer
    ''' without checking it.
    ''' </summary>
    Public Property PK_Matricula() As Integer
        Get
            Return _PK_Matricula
        End Get
        Set(ByVal value As Integer)
            _PK_Matricula = value
        End Set
    End Property


    ''' <summary>
    ''' Rebuilds the form from the stored enrolment. Nullable fields are tested with their HasValue
    ''' flags first. When a value is missing, combos are cleared or given a default, while
    ''' checkboxes and text boxes are left as they are.
    ''' </summary>
    Private Sub PreencheDadosAluno()
        Dim _Matricula As New Matricula(PK_Matricula)

        ' se não tem EE, (por exemplo, quando a matrícula é efetuada via EP),
        ' deve ser criado um EE para que este seja associado à matricula
        If (Not _Matricula.EncarregadoEducacaoHasValue) Then
            ' TentaCriarEE writes to the database, not to the Matricula already in memory. The
            ' record is therefore read again so the new guardian key becomes visible. If no
            ' guardian was created, EncarregadoEducacaoHasValue stays False and the guardian block
            ' below is skipped.
            Dim Servico As New Services.MatriculaService
            Servico.TentaCriarEE(PK_Matricula, UserHelper.AnoLectivoInteiro)
            _Matricula = New Matricula(PK_Matricula)
        End If

        txtObservacoes.Text = _Matricula.Observacoes

        ' The three authorisation checkboxes take the stored value directly, so False unticks
        ' them. The saída livre, almoço, último tempo and trabalhador estudante boxes further down
        ' are only ever set to True, so a stored False leaves their current state unchanged.
        If (_Matricula.AutorizaSairAcompanhadoHasValue) Then
            ckbAcompanhado.Checked = _Matricula.AutorizaSairAcompanhado
        End If

        If (_Matricula.AutorizaSairFurosHasValue) Then
            ckbFuros.Checked = _Matricula.AutorizaSairFuros
        End If

        If (_Matricula.AutorizaSairIntervalosHasValue) Then
            ckbIntervalos.Checked = _Matricula.AutorizaSairIntervalos
        End If

        If (_Matricula.AutorizaSairLivreHasValue) Then
            If (_Matricula.AutorizaSairLivre = True) Then
                CBSaidaLivre.Checked = True
            End If
        End If

        If (_Matricula.AutorizaSairAlmocoHasValue) Then
            If (_Matricula.AutorizaSairAlmoco = True) Then
                CBSaidaAlmoco.Checked = True
            End If
        End If

        If (_Matricula.AutorizaSairTempoHasValue) Then
            If (_Matricula.AutorizaSairTempo = True) Then
                CBSaidaUltimoTempo.Checked = True
            End If
        End If

        If (_Matricula.TrabalhadorEstudanteHasValue) Then
            If (_Matricula.TrabalhadorEstudante) Then
                CBTrabalhadorEstudante.Checked = True
            End If
        End If

        If (_Matricula.AlunoComNEEHasValue) Then
            CBTAlunoNEE.Checked = _Matricula.AlunoComNEE
        End If

        ' The stored value is upper-cased before matching. For example, "b" selects "B", while "D"
        ' or "x" selects "<S/D>". A DBNull value clears the selection.
        If ((_Matricula.EscalaoAse IsNot DBNull.Value)) Then
            Select Case UCase(_Matricula.EscalaoAse)
                Case "A", "B", "C"
                    cmbEscalao.SelectedValue = UCase(_Matricula.EscalaoAse)
                Case Else
                    cmbEscalao.SelectedValue = "<S/D>"
            End Select
        Else
            cmbEscalao.SelectedItem = Nothing
        End If

        If ((_Matricula.EscalaoEIniciativas IsNot DBNull.Value)) Then
            Select Case UCase(_Matricula.EscalaoEIniciativas)
                Case "A", "B", "C"

                    cmbEscalaoEIniciativas.SelectedValue = UCase(_Matricula.EscalaoEIniciativas)
                Case Else
                    cmbEscalaoEIniciativas.SelectedValue = "<S/D>"
            End Select
        Else
            cmbEscalaoEIniciativas.SelectedItem = Nothing
        End If

        ' With no stored value the selection is cleared. The save then writes 0 for that empty
        ' selection.
        If (_Matricula.EscalaoAbonoFamiliaHasValue) Then
            cmbEscalaoAbonoFamilia.SelectedValue = _Matricula.EscalaoAbonoFamilia
        Else
            cmbEscalaoAbonoFamilia.SelectedItem = Nothing
        End If

        If (_Matricula.UsaTransporteHasValue) Then

            CmbTransporteEscolar.SelectedValue = _Matricula.UsaTransporte

        Else
            CmbTransporteEscolar.SelectedItem = Nothing

        End If

        ' A missing zone is shown as "0". On save, any non-numeric zone text also turns into 0.
        If (_Matricula.ZonaHasValue) Then
            TxtZonaTransporteEscolar.Text = CStr(_Matricula.Zona)
        Else
            TxtZonaTransporteEscolar.Text = "0"

        End If

        ' A contract key of 0 is treated the same as a missing one, and both fall back to the
        ' value 6. This means the combo normally has a selection, which is required at save time.
        If (_Matricula.Fk_ContratoMEHasValue AndAlso _Matricula.Fk_ContratoME <> 0) Then
            CmbContratoMinisterio.SelectedValue = _Matricula.Fk_ContratoME
        Else
            CmbContratoMinisterio.SelectedValue = 6
        End If

        If (_Matricula.IDRegime_PatrocinioHasValue) Then
            cmbRegimePatrocinio.SelectedValue = _Matricula.IDRegime_Patrocinio
        Else
            cmbRegimePatrocinio.SelectedItem = Nothing
        End If

        If (_Matricula.EscolaEnsinoRegular_Patrocinio IsNot DBNull.Value) Then
            txtEscolaEnsRegular.Text = _Matricula.EscolaEnsinoRegular_Patrocinio
        End If

        If (_Matricula.Grau_Patrocinio IsNot DBNull.Value) Then
            txtGrau.Text = _Matricula.Grau_Patrocinio
        End If

        If (_Matricula.Capitacao_DesenvolvimentoHasValue) Then
            txtCapitacaoAgregadoFamiliar.Text = CStr(_Matricula.Capitacao_Desenvolvimento)
        End If

        ' The flag is stored as the literal text "true" or "false", the same text the save writes.
        ' Any other value leaves both options unchanged.
        If (_Matricula.Encaminhamento_Cooperacao IsNot DBNull.Value) Then
            Select Case _Matricula.Encaminhamento_Cooperacao
                Case "true"
                    optEncaminhadoEscola.Checked = True
                Case "false"
                    optEncaminhadoEncEdu.Checked = True
            End Select
        End If

        If (_Matricula.Inicio_CooperacaoHasValue) Then
            txtDataInicio.Text = CStr(_Matricula.Inicio_Cooperacao)
        End If

        If (_Matricula.Validade_CooperacaoHasValue) Then
            txtDataValidade.Text = CStr(_Matricula.Validade_Cooperacao)
        End If

        ' When nothing is stored, -1 is shown. The save writes -1 when no item is selected.
        If (_Matricula.TemComputadorHasValue) Then
            CmbComputador.SelectedValue = _Matricula.TemComputador
        Else
            CmbComputador.SelectedValue = -1
        End If


        If (_Matricula.TemInternetHasValue) Then
            CmbInternet.SelectedValue = _Matricula.TemInternet
        Else
            CmbInternet.SelectedValue = -1
        End If

        ' When nothing is stored, 0 is shown. This matches the 0 the save uses when nothing is
        ' selected.
        If (_Matricula.Despacho50_2005HasValue) Then
            cmbDespacho.SelectedValue = _Matricula.Despacho50_2005
        Else
            cmbDespacho.SelectedValue = 0
        End If

        ' These two values are assigned without a HasValue check.
        Me.txtCkbMISI.Checked = _Matricula.ExportarAlunoMISI

        Me.cmbReduzTurma.SelectedValue = _Matricula.ReduzTurma

        If (_Matricula.DataTrabalhadorEstudanteHasValue) Then
            txtDataTabEstudante.Text = _Matricula.DataTrabalhadorEstudante.To_ddmmyyyy_ZeroPadded()
        End If

        ' dados do encarregado
        If (_Matricula.EncarregadoEducacaoHasValue = True) Then
            ' DadosEE is read by position. Index 0 is the relationship, 1 the name, 2 to 6 the
            ' address and postal code parts, 7 and 8 the phones, 10 the email and 11 the NIF.
            ' Indexes 12 to 19 are combo keys, 20 is the birth date, 21 and 22 the identity
            ' document, 23 the sex and 24 the institutional email. Index 9 is not read. A
            ' non-empty list must have at least 25 entries. An empty list skips the whole block.
            Dim DadosEE As List(Of String) = ServicoMatricula.DaDadosEncarregadoEducacao(_Matricula.EncarregadoEducacao)
            If (DadosEE.Count <> 0) Then

                If ((DadosEE(0) IsNot DBNull.Value)) Then
                    CmbParentescoEncarregadoEducacao.SelectedValue = CInt(DadosEE(0))
                End If
                TxtNomeEncarregadoEducacao.Text = DadosEE(1)
                TxtNIF.Text = DadosEE(11)
                TxtResidencia.Text = DadosEE(2)
                txtIDCodigoPostal.Text = DadosEE(3)
                TxtPrimeiraParteCodigoPostal.Text = DadosEE(4)
                TxtSegundaParteCodigoPostal.Text = DadosEE(5)
                TxtLocalidade.Text = DadosEE(6)
                TxtTelefone.Text = DadosEE(7)
                TxtTelemovel.Text = DadosEE(8)
                TxtEmail.Text = DadosEE(10)
                TxtEmailInstitucional.Text = DadosEE(24)

                ' Each key is applied only when its text is numeric. Non-numeric text leaves the
                ' combo's current selection in place.
                If ((DadosEE(12) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(12)) Then
                    cmbNacionalidade.SelectedValue = CInt(DadosEE(12))
                End If
                If ((DadosEE(13) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(13)) Then
                    cmbNaturalidade.SelectedValue = CInt(DadosEE(13))
                End If
                ' Inicio is set to False so that selecting the district reloads the concelho list,
                ' and selecting the concelho reloads the freguesia list. For this reason district,
                ' concelho and freguesia must be assigned in that order. Otherwise a later reload
                ' would replace a list after its value had already been chosen.
                Inicio = False
                If ((DadosEE(14) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(14)) Then
                    CmbDistrito.SelectedValue = CInt(DadosEE(14))
                End If
                If ((DadosEE(15) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(15)) Then
                    CmbConcelho.SelectedValue = CInt(DadosEE(15))
                End If
                If ((DadosEE(16) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(16)) Then
                    CmbFreguesia.SelectedValue = CInt(DadosEE(16))
                End If
                If ((DadosEE(17) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(17)) Then
                    CmbFormacaoAcademica.SelectedValue = CInt(DadosEE(17))
                End If
                If ((DadosEE(18) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(18)) Then
                    CmbProfissao.SelectedValue = CInt(DadosEE(18))
                End If
                If ((DadosEE(19) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(19)) Then
                    CmbSituacaoEmprego.SelectedValue = CInt(DadosEE(19))
                End If
                If ((DadosEE(20) IsNot DBNull.Value)) Then
                    msktxtNasc.Text = DadosEE(20)
                End If
                If ((DadosEE(21) IsNot DBNull.Value)) AndAlso IsNumeric(DadosEE(21)) Then
                    cmbTipoIdent.SelectedValue = CInt(DadosEE(21))
                End If
                If ((DadosEE(22) IsNot DBNull.Value)) Then
                    txtDocIdent.Text = DadosEE(22)
                End If
                ' Only "F" and "M" set a radio button. Any other value leaves both buttons as they
                ' are.
                If ((DadosEE(23) IsNot DBNull.Value)) Then
                    Select Case DadosEE(23)
                        Case "F"
                            rbtSexoFeminino.Checked = True
                        Case "M"
                            rbtSexoMasculino.Checked = True
                    End Select
                End If

            End If
        End If
        SetRGPD(_Matricula.EncarregadoEducacao) ' respeitar rgpd
    End Sub


    ''' <summary>
    ''' Collects every missing-field message into one text, separated by line breaks, and shows them
    ''' all together. Nothing is saved while any message remains. After that, guardian data,
    ''' observations, supplementary data and statistical data are saved in that order, and the form
    ''' closes.
    ''' </summary>
    Private Sub BtGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtGravar.Click
        Dim Msg As String = ""

        ' validação de campos
        If (CmbParentescoEncarregadoEducacao.SelectedItem Is Nothing) Then
            Msg = "Não indicou o Tipo de Encarregado de Educação"
        End If

        If ((Trim(TxtNomeEncarregadoEducacao.Text) = "")) Then
            Msg += vbCrLf + "Não indicou o Nome do Encarregado de Educação"
        End If

        If (cmbNacionalidade.SelectedItem Is Nothing) Then
            Msg += vbCrLf + "Não indicou a Nacionalidade do Encarregado de Educação"
        End If

        If (cmbNaturalidade.SelectedItem Is Nothing) Then
            Msg += vbCrLf + "Não indicou a Naturalidade do Encarregado de Educação"
        End If

        If (CmbDistrito.SelectedItem Is Nothing) Then
            Msg += vbCrLf + "Não indicou o Distrito de Residência do Encarregado de Educação"
        End If

        If (CmbConcelho.SelectedItem Is Nothing) Then
            Msg += vbCrLf + "Não indicou o Concelho de Residência do Encarregado de Educação"
        End If

        If (CmbFreguesia.SelectedItem Is Nothing) Then
            Msg += vbCrLf + "Não indicou a Freguesia de Residência do Encarregado de Educação"
        End If


        ' CInt of an empty selection gives 0. So when no relationship is chosen, the three checks
        ' below still run. Only type 9 skips them.
        Dim TipoEncarregadoEducacaoSelecionado As Integer = CInt(CmbParentescoEncarregadoEducacao.SelectedValue)

        If (TipoEncarregadoEducacaoSelecionado <> 9) Then

            If (CmbFormacaoAcademica.SelectedItem Is Nothing) Then
                Msg += vbCrLf + "Não indicou a Formação Académica do Encarregado de Educação"
            End If

            If (CmbProfissao.SelectedItem Is Nothing) Then
                Msg += vbCrLf + "Não indicou a Profissão do Encarregado de Educação"
            End If

            If (CmbSituacaoEmprego.SelectedItem Is Nothing) Then
                Msg += vbCrLf + "Não indicou a Situação no Emprego do Encarregado de Educação"
            End If

        End If

        If (CmbContratoMinisterio.SelectedItem Is Nothing) Then
            Msg += vbCrLf + "Não indicou se o Aluno é abrangido por algum contrato com o ME"
        End If

        ' The date is required only when the working-student box is ticked.
        If (CBTrabalhadorEstudante.Checked = True) Then
            If Not IsDate(txtDataTabEstudante.Text) Then
                Msg += vbCrLf + "Data de trabalhador estudante inválida"
            End If
        End If

        If (Trim(Msg) <> "") Then
            MyMsg.W(Msg)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' DADOS DO ENCARREGADO DE EDUCAÇÃO
        Dim CodFormacaoAcademicaSelecionada As Integer = 0
        Dim CodProfissaoSelecionada As Integer = 0
        Dim CodSituacaoProfSelecionada As Integer = 0

        ' If type 9 was chosen and these combos are left empty, CInt of Nothing gives 0, and 0 is
        ' sent as each code.
        CodFormacaoAcademicaSelecionada = CInt(CmbFormacaoAcademica.SelectedValue)
        CodProfissaoSelecionada = CInt(CmbProfissao.SelectedValue)
        CodSituacaoProfSelecionada = CInt(CmbSituacaoEmprego.SelectedValue)

        ' A blank, non-numeric or oversized NIF is saved as 0.
        Dim NIFEncEdu As Integer = 0
        ' The range check keeps CInt from overflowing. A nine-digit NIF such as 123456789 fits in
        ' an Integer and is kept.
        If IsNumeric(TxtNIF.Text) AndAlso Math.Abs(CDbl(TxtNIF.Text)) <= Integer.MaxValue Then
            NIFEncEdu = CInt(TxtNIF.Text)
        End If

        ' If neither button is checked, Sexo stays empty and the empty string is saved.
        Dim Sexo As String = ""
        If (rbtSexoFeminino.Checked = True) Then Sexo = "F"
        If (rbtSexoMasculino.Checked = True) Then Sexo = "M"

        Dim CodTipoIdent As Integer = If(cmbTipoIdent.SelectedValue Is Nothing, 0, CInt(cmbTipoIdent.SelectedValue))
        ' An empty postal code id and an empty NIF are both sent as 0. The birth date text is
        ' converted by Utils.CDateMinha. The eighth argument is always an empty string.
        ServicoMatricula.GravaDadosMatriculaEncEdu(PK_Matricula,
                                                   CInt(CmbParentescoEncarregadoEducacao.SelectedValue), TxtNomeEncarregadoEducacao.Text, TxtResidencia.Text, If(Trim(txtIDCodigoPostal.Text) = "", 0, CInt(txtIDCodigoPostal.Text)), TxtTelefone.Text, TxtTelemovel.Text, "", TxtEmail.Text,
                                                   If(Trim(TxtNIF.Text) = "", 0, NIFEncEdu), CInt(cmbNacionalidade.SelectedValue), CInt(cmbNaturalidade.SelectedValue), CInt(CmbDistrito.SelectedValue), CInt(CmbConcelho.SelectedValue), CInt(CmbFreguesia.SelectedValue),
                                                   CodFormacaoAcademicaSelecionada, CodProfissaoSelecionada, CodSituacaoProfSelecionada, Sexo,
                                                   Utils.CDateMinha(msktxtNasc.Text), CodTipoIdent, txtDocIdent.Text, TxtEmailInstitucional.Text)

        ServicoMatricula.GravaDadosMatriculaObservacoes(PK_Matricula, txtObservacoes.Text)

        ' Each flag is 1 when its box is ticked and -1 otherwise, never 0.
        Dim Saida_Livre As Integer = -1 ' cbSaidaLivre
        Dim Saida_Almoco As Integer = -1 ' cbSaidaTempoAlmoco
        Dim Saida_Ult_Tempo As Integer = -1 ' cbSaidaUltimoTempo

        Dim AutorizacaoSaidaAcompanhado As Integer = -1
        Dim AutorizacaoSaidaFuros As Integer = -1
        Dim AutorizacaoSaidaIntervalos As Integer = -1


        If (ckbAcompanhado.Checked = True) Then
            AutorizacaoSaidaAcompanhado = 1
        End If

        If (ckbFuros.Checked = True) Then
            AutorizacaoSaidaFuros = 1
        End If

        If (ckbIntervalos.Checked = True) Then
            AutorizacaoSaidaIntervalos = 1
        End If

        If (CBSaidaLivre.Checked = True) Then
            Saida_Livre = 1
        End If

        If (CBSaidaAlmoco.Checked = True) Then
            Saida_Almoco = 1
        End If

        If (CBSaidaUltimoTempo.Checked = True) Then
            Saida_Ult_Tempo = 1
        End If

        Dim Transporte As Integer = -1

        ' Transporte is -1 when nothing is selected, which matches the cleared selection the load
        ' uses for a missing value.
        If (CmbTransporteEscolar.SelectedItem Is Nothing) Then
            Transporte = -1
        Else
            Transporte = CInt(CmbTransporteEscolar.SelectedValue)
        End If

        ' These defaults are what gets saved for any control left empty or holding invalid text.
        Dim EscalCamSoc As String = ""
        Dim EscalFruto As String = ""
        Dim CodPatrocinio As Integer = 0
        Dim EscolaEnsRegular As String = ""
        Dim Grau As String = "0"
        Dim CapitacaoDesenvolvimento As Double = 0.0
        Dim EncaminhadoPeloEncEducacao As String = ""
        Dim InicioCooperacao As String = ""
        Dim ValidadeCooperacao As String = ""
        Dim EscalonAboFamilia As Integer = 0

        If Not cmbEscalao.SelectedItem Is Nothing Then
            EscalCamSoc = CStr(cmbEscalao.SelectedValue)
        End If

        If Not cmbEscalaoEIniciativas.SelectedItem Is Nothing Then
            EscalFruto = CStr(cmbEscalaoEIniciativas.SelectedValue)
        End If

        If Not cmbEscalaoAbonoFamilia.SelectedItem Is Nothing Then
            EscalonAboFamilia = CInt(cmbEscalaoAbonoFamilia.SelectedValue)
        End If

        If Not cmbRegimePatrocinio.SelectedItem Is Nothing Then
            CodPatrocinio = CInt(cmbRegimePatrocinio.SelectedValue)
        End If

        EscolaEnsRegular = txtEscolaEnsRegular.Text

        ' Grau stays "0" unless the text is numeric. For example, "3" is saved as 3 and "abc" as
        ' 0.
        If Trim(txtGrau.Text) <> "" AndAlso IsNumeric(txtGrau.Text) Then
            Grau = txtGrau.Text
        End If

        ' Blank or non-numeric text leaves the value at 0.0.
        If Trim(txtCapitacaoAgregadoFamiliar.Text) <> "" Then
            If IsNumeric(txtCapitacaoAgregadoFamiliar.Text) Then
                CapitacaoDesenvolvimento = CDbl(txtCapitacaoAgregadoFamiliar.Text)
            End If
        End If

        ' Writes the same "true" or "false" text the load expects. If neither option is checked,
        ' an empty string is saved.
        If optEncaminhadoEscola.Checked = True Then EncaminhadoPeloEncEducacao = "true"
        If optEncaminhadoEncEdu.Checked = True Then EncaminhadoPeloEncEducacao = "false"

        ' A date that does not parse is saved as an empty string instead of the typed text.
        If IsDate(txtDataInicio.Text) Then InicioCooperacao = txtDataInicio.Text
        If IsDate(txtDataValidade.Text) Then ValidadeCooperacao = txtDataValidade.Text

        ' A non-numeric zone is sent as 0. The contract and class-reduction combos are converted
        ' with CInt directly.
        ServicoMatricula.GravaDadosMatriculaSuplementar(PK_Matricula, Saida_Livre, Saida_Almoco, Saida_Ult_Tempo, CBTrabalhadorEstudante.Checked, CBTAlunoNEE.Checked,
                                                        EscalCamSoc, EscalFruto, Transporte, If(IsNumeric(TxtZonaTransporteEscolar.Text), CInt(TxtZonaTransporteEscolar.Text), 0),
                                                        CInt(CmbContratoMinisterio.SelectedValue), CodPatrocinio, EscolaEnsRegular, CInt(Grau), CapitacaoDesenvolvimento, EncaminhadoPeloEncEducacao, InicioCooperacao, ValidadeCooperacao, EscalonAboFamilia,
                                                        txtCkbMISI.Checked, CInt(Me.cmbReduzTurma.SelectedValue), AutorizacaoSaidaAcompanhado, AutorizacaoSaidaFuros, AutorizacaoSaidaIntervalos)


        ' An empty computer or internet selection becomes -1. An empty despacho selection stays 0.
        Dim TemComputador As Integer = 0
        Dim TemInternet As Integer = 0
        Dim EspecificarInternetETC As Integer = 0

        If CmbComputador.SelectedItem Is Nothing Then
            TemComputador = -1
        Else
            TemComputador = CInt(CmbComputador.SelectedValue)
        End If

        If CmbInternet.SelectedItem Is Nothing Then
            TemInternet = -1
        Else
            TemInternet = CInt(CmbInternet.SelectedValue)
        End If

        If Not cmbDespacho.SelectedItem Is Nothing Then
            EspecificarInternetETC = CInt(cmbDespacho.SelectedValue)
        End If

        ' The arguments 0.0, False, False and 0 are always sent as these fixed values. The
        ' working-student date text is sent as typed, and it is validated only when that box is
        ' ticked.
        ServicoMatricula.GravaDadosMatriculaEstatistico(PK_Matricula, TemComputador, TemInternet, 0.0, False, False, 0, EspecificarInternetETC, txtDataTabEstudante.Text)

        Me.Cursor = Cursors.Default
        Dispose()
        Close()
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dispose()
        Close()
    End Sub

    ''' <summary>
    ''' PopulateForm runs before the dialog opens. When the dialog raises Encontrou with a
    ''' profession id, the handler selects that id in CmbProfissao.
    ''' </summary>
    Private Sub btProcurarProfissao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btProcurarProfissao.Click
        Dim nPage As New JSeleccionarProfissao
        AddHandler nPage.Encontrou, AddressOf EncontrouProfissaoNaJanela
        nPage.PopulateForm()
        nPage.ShowDialog()
    End Sub

    Private Sub EncontrouProfissaoNaJanela(ByVal IDProfissao As Integer)
        CmbProfissao.SelectedValue = IDProfissao
    End Sub


    ''' <summary>
    ''' Reloads the freguesia list for the chosen concelho. Nothing happens while Inicio is True or
    ''' when no concelho is selected.
    ''' </summary>
    Private Sub CmbConcelho_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbConcelho.SelectedValueChanged
        If ((CmbConcelho.SelectedItem Is Nothing) Or (Inicio = True)) Then Exit Sub
        PreencheComboFreguesia(CmbFreguesia, CLng(CmbConcelho.SelectedValue))
    End Sub

    ''' <summary>
    ''' Reloads the concelho list for the chosen district, under the same Inicio and empty-selection
    ''' conditions as the concelho handler.
    ''' </summary>
    Private Sub CmbDistrito_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbDistrito.SelectedValueChanged
        If ((CmbDistrito.SelectedItem Is Nothing) Or (Inicio = True)) Then Exit Sub
        PreencheComboConcelho(CmbConcelho, CLng(CmbDistrito.SelectedValue))
    End Sub

    ''' <summary>
    ''' When the field loses focus, its text is passed through Utils.VerificaCamposTextoNormal with
    ''' True, and the result replaces what was typed.
    ''' </summary>
    Private Sub TxtZonaTransporteEscolar_LostFocus(sender As Object, e As EventArgs) Handles TxtZonaTransporteEscolar.LostFocus
        TxtZonaTransporteEscolar.Text = Utils.VerificaCamposTextoNormal(TxtZonaTransporteEscolar.Text, True)
    End Sub

    ''' <summary>
    ''' PreencheDadosCP4 runs on every text change and again when the field loses focus, so the
    ''' lookup can repeat for the same value.
    ''' </summary>
    Private Sub TxtPrimeiraParteCodigoPostal_LostFocus(sender As Object, e As EventArgs) Handles TxtPrimeiraParteCodigoPostal.LostFocus
        Call PreencheDadosCP4()
    End Sub

    Private Sub TxtPrimeiraParteCodigoPostal_TextChanged(sender As Object, e As EventArgs) Handles TxtPrimeiraParteCodigoPostal.TextChanged
        PreencheDadosCP4()
    End Sub

    ''' <summary>
    ''' The second postal code part follows the same pattern: PreencheDadosCP3 runs on each change
    ''' and again when focus leaves.
    ''' </summary>
    Private Sub TxtSegundaParteCodigoPostal_LostFocus(sender As Object, e As EventArgs) Handles TxtSegundaParteCodigoPostal.LostFocus
        Call PreencheDadosCP3()
    End Sub

    Private Sub TxtSegundaParteCodigoPostal_TextChanged(sender As Object, e As EventArgs) Handles TxtSegundaParteCodigoPostal.TextChanged
        Call PreencheDadosCP3()
    End Sub
End Class
