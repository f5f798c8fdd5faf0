' Event handlers for a data-entry form. Picking a value in CmbParentescoEncarregadoEducacao clears
' the identity, address, contact and schooling controls, then refills them from the record that
' ServicoAluno.LerIdentificacao returns for PK_Aluno. Other handlers show or hide controls from a
' check box or combo value, warn about invalid dates when a box loses focus, and open the
' JCodigosPostais and JData dialogs, whose events write the chosen values back into the form. Load
' registers dirty-tracking against BtGravar, and Disposed releases _rgpdService.
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services

Imports GalmelioDestaques
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core

Imports GalmelioServices

Imports System.Web
Imports ICSharpCode.SharpZipLib.Zip
Imports GalmelioDal
Imports MembershipRolesProfiles
Imports GalmelioMais.Core.Extensions
Imports Agenda
Imports GalmelioMais.Auxilio

Partial Public Class JEncarregadoEduNew
    Inherits GalmelioMais.Core.Web.FormBase

    Private Sub CmbParentescoEncarregadoEducacao_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbParentescoEncarregadoEducacao.SelectedValueChanged
        ' Leaves the form untouched while nothing is selected or while Inicio is True, so
        ' selections made while Inicio is set do not wipe or overwrite the fields.
        If CmbParentescoEncarregadoEducacao.SelectedItem Is Nothing Or Inicio = True Then Exit Sub
        ' LstCampos is declared but nothing below reads or fills it.
        Dim LstCampos As New List(Of String)
        ' Every target control is blanked first. Values left from a previous choice are gone, and
        ' a value with no matching Case below leaves the whole group empty.
        cmbNacionalidade.SelectedItem = Nothing
        cmbNaturalidade.SelectedItem = Nothing
        CmbDistrito.SelectedItem = Nothing
        CmbConcelho.SelectedItem = Nothing
        CmbFreguesia.SelectedItem = Nothing
        CmbFormacaoAcademica.SelectedItem = Nothing
        CmbProfissao.SelectedItem = Nothing
        CmbSituacaoEmprego.SelectedItem = Nothing
        TxtNomeEncarregadoEducacao.Text = ""
        TxtNIF.Text = ""
        TxtResidencia.Text = ""
        TxtPrimeiraParteCodigoPostal.Text = ""
        TxtSegundaParteCodigoPostal.Text = ""
        TxtLocalidade.Text = ""
        TxtTelefone.Text = ""
        TxtTelemovel.Text = ""
        TxtEmail.Text = ""
        TxtEmailInstitucional.Text = ""
        txtIDCodigoPostal.Text = ""
        msktxtNasc.Text = ""
        cmbTipoIdent.SelectedIndex = -1
        txtDocIdent.Text = ""
        rbtSexoMasculino.Checked = False
        rbtSexoFeminino.Checked = False
        ' The record is read again on every change. Each Case below copies from a different group
        ' of its fields.
        Dim IdentEncarregado = ServicoAluno.LerIdentificacao(Me.PK_Aluno)

        ' Case 1 copies the Pai-suffixed fields, Case 2 the Mae-suffixed fields, and Case 9 the
        ' record's unsuffixed fields. Any other value keeps the cleared state.
        Select Case CInt(CmbParentescoEncarregadoEducacao.SelectedValue())
            Case 1
                TxtNomeEncarregadoEducacao.Text = IdentEncarregado.Pai
                TxtTelemovel.Text = IdentEncarregado.Telemovel_Pai
                TxtEmail.Text = IdentEncarregado.Email_Pai
                TxtEmailInstitucional.Text = IdentEncarregado.EmailInstitucionalPai
                TxtNIF.Text = CStr(IdentEncarregado.NFiscalPAI)
                cmbNacionalidade.SelectedValue = IdentEncarregado.Id_Nacionalidade_Pai
                cmbNaturalidade.SelectedValue = IdentEncarregado.Id_Naturalidade_Pai


                ' The full code drives three nested combos by prefix. For example, a code "110608"
                ' gives CmbConcelho "1106" and CmbDistrito "11". They are assigned from shortest
                ' prefix to full code.
                Dim CodigoFre As String = ServicoUtil.DaCodFreguesia(CLng(IdentEncarregado.Id_Freguesia_Residencia))
                Dim Conc As String = Mid(CodigoFre, 1, 4)
                Dim Dis As String = Mid(CodigoFre, 1, 2)
                CmbDistrito.SelectedValue = Dis
                CmbConcelho.SelectedValue = Conc
                CmbFreguesia.SelectedValue = CodigoFre


                CmbFormacaoAcademica.SelectedValue = IdentEncarregado.Codigo_Nivel_Pai
                CmbProfissao.SelectedValue = IdentEncarregado.Codigo_Socio_Pai
                CmbSituacaoEmprego.SelectedValue = IdentEncarregado.Id_SituacaoEmp_Pai
                TxtResidencia.Text = IdentEncarregado.Residencia
                ' The postal-code ID is kept in txtIDCodigoPostal. The same ID, or "" when the
                ' database value is null, is looked up for its display parts.
                txtIDCodigoPostal.Text = VerificaCampoNuloVemDaBaseDados(IdentEncarregado.Id_Codigo_Postal, "")
                ' The lookup result is split on "#". Part 0 fills the first code box, part 1 the
                ' second, and part 2 the locality. At least three parts are needed, or Codigos(1)
                ' or Codigos(2) throws.
                Dim Codigos() As String = Split(ServicoUtil.DaDadosCodigoPostal(VerificaCampoNuloVemDaBaseDados(IdentEncarregado.Id_Codigo_Postal, "")), "#")
                TxtPrimeiraParteCodigoPostal.Text = Codigos(0)
                TxtSegundaParteCodigoPostal.Text = Codigos(1)
                TxtLocalidade.Text = Codigos(2)

                msktxtNasc.Text = Dates.To_ddmmyyyy_ZeroPadded(IdentEncarregado.DataNascimento_Pai)
                cmbTipoIdent.SelectedValue = IdentEncarregado.IdTipoDocPai
                txtDocIdent.Text = IdentEncarregado.DocIdent_Pai
                ' The comparison is exact. Any value other than "M" or "F" leaves both radio
                ' buttons unchecked, as they were cleared above.
                rbtSexoMasculino.Checked = (IdentEncarregado.SexoPai = "M")
                rbtSexoFeminino.Checked = (IdentEncarregado.SexoPai = "F")

            Case 2
                TxtNomeEncarregadoEducacao.Text = IdentEncarregado.Mae
                TxtTelemovel.Text = IdentEncarregado.Telemovel_Mae
                TxtEmail.Text = IdentEncarregado.Email_Mae
                TxtEmailInstitucional.Text = IdentEncarregado.EmailInstitucionalMae
                TxtNIF.Text = CStr(IdentEncarregado.NFiscalMAE)

                cmbNacionalidade.SelectedValue = IdentEncarregado.Id_Nacionalidade_Mae
                cmbNaturalidade.SelectedValue = IdentEncarregado.Id_Naturalidade_Mae

                ' This repeats the prefix split used in Case 1, with the same order of assignment.
                Dim CodigoFre As String = ServicoUtil.DaCodFreguesia(CLng(IdentEncarregado.Id_Freguesia_Residencia))
                Dim Conc As String = Mid(CodigoFre, 1, 4)
                Dim Dis As String = Mid(CodigoFre, 1, 2)
                CmbDistrito.SelectedValue = Dis
                CmbConcelho.SelectedValue = Conc
                CmbFreguesia.SelectedValue = CodigoFre

                CmbFormacaoAcademica.SelectedValue = IdentEncarregado.Codigo_Nivel_Mae
                CmbProfissao.SelectedValue = IdentEncarregado.Codigo_Socio_Mae
                CmbSituacaoEmprego.SelectedValue = IdentEncarregado.Id_SituacaoEmp_Mae

                TxtResidencia.Text = IdentEncarregado.Residencia
                txtIDCodigoPostal.Text = VerificaCampoNuloVemDaBaseDados(IdentEncarregado.Id_Codigo_Postal, "")
                Dim Codigos() As String = Split(ServicoUtil.DaDadosCodigoPostal(VerificaCampoNuloVemDaBaseDados(IdentEncarregado.Id_Codigo_Postal, "")), "#")
                TxtPrimeiraParteCodigoPostal.Text = Codigos(0)
                TxtSegundaParteCodigoPostal.Text = Codigos(1)
                TxtLocalidade.Text = Codigos(2)

                ' Same conversion as in Case 1. Only the source fields differ.
                msktxtNasc.Text = Dates.To_ddmmyyyy_ZeroPadded(IdentEncarregado.DataNascimento_Mae)
                cmbTipoIdent.SelectedValue = IdentEncarregado.IdTipoDocMae
                txtDocIdent.Text = IdentEncarregado.DocIdent_Mae
                rbtSexoMasculino.Checked = (IdentEncarregado.SexoMae = "M")
                rbtSexoFeminino.Checked = (IdentEncarregado.SexoMae = "F")


            Case 9
                TxtNomeEncarregadoEducacao.Text = IdentEncarregado.Nome
                TxtResidencia.Text = IdentEncarregado.Residencia

                txtIDCodigoPostal.Text = VerificaCampoNuloVemDaBaseDados(IdentEncarregado.Id_Codigo_Postal, "")
                Dim Codigos() As String = Split(ServicoUtil.DaDadosCodigoPostal(VerificaCampoNuloVemDaBaseDados(IdentEncarregado.Id_Codigo_Postal, "")), "#")
                TxtPrimeiraParteCodigoPostal.Text = Codigos(0)
                TxtSegundaParteCodigoPostal.Text = Codigos(1)
                TxtLocalidade.Text = Codigos(2)

                TxtTelefone.Text = IdentEncarregado.TELEFONE1
                TxtTelemovel.Text = IdentEncarregado.Telemovel
                TxtEmail.Text = IdentEncarregado.Email
                TxtEmailInstitucional.Text = IdentEncarregado.EmailInstitucional
                ' Case 9 puts fixed codes into these three combos instead of copying them from the
                ' record.
                CmbProfissao.SelectedValue = 9998
                CmbSituacaoEmprego.SelectedValue = 8
                CmbFormacaoAcademica.SelectedValue = 13
                TxtNIF.Text = IdentEncarregado.NFiscal

                ' These two combos are set only when the record holds a value. Otherwise they stay
                ' at Nothing from the clearing above.
                If IdentEncarregado.Id_NacionalidadeHasValue Then cmbNacionalidade.SelectedValue = IdentEncarregado.Id_Nacionalidade
                If IdentEncarregado.Id_NaturalidadePaisHasValue Then cmbNaturalidade.SelectedValue = IdentEncarregado.Id_NaturalidadePais

                Dim CodigoFre As String = "0"
                Dim Conc As String = "0"
                Dim Dis As String = "0"

                ' A null parish ID becomes "0" before the lookup, so the prefixes are taken from
                ' whatever code that lookup returns.
                CodigoFre = ServicoUtil.DaCodFreguesia(VerificaCampoNuloVemDaBaseDados(IdentEncarregado.Id_Freguesia_Residencia, "0"))
                Conc = Mid(CodigoFre, 1, 4)
                Dis = Mid(CodigoFre, 1, 2)

                ' Any exception from these assignments is swallowed. If one throws, the later
                ' combos in the block are not set, and filling continues with the date and
                ' document fields.
                Try
                    CmbDistrito.SelectedValue = Dis
                    CmbConcelho.SelectedValue = Conc
                    CmbFreguesia.SelectedValue = CodigoFre
                Catch ex As Exception
                End Try

                ' Unlike Cases 1 and 2, the date comes from Nascimento and the document type from
                ' Id_TipoDocIdent.
                msktxtNasc.Text = Dates.To_ddmmyyyy_ZeroPadded(IdentEncarregado.Nascimento)
                cmbTipoIdent.SelectedValue = IdentEncarregado.Id_TipoDocIdent
                txtDocIdent.Text = IdentEncarregado.OutroDocIdent
                rbtSexoMasculino.Checked = (IdentEncarregado.Sexo = "M")
                rbtSexoFeminino.Checked = (IdentEncarregado.Sexo = "F")
        End Select
    End Sub

    ''' <summary>
    ''' The four start and validity controls are always shown or hidden together, following the
    ''' check state.
    ''' </summary>
    Private Sub optEncaminhadoEscola_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEncaminhadoEscola.CheckedChanged
        If optEncaminhadoEscola.Checked Then
            lbInicio.Visible = True
            txtDataInicio.Visible = True
            lbValidade.Visible = True
            txtDataValidade.Visible = True
        Else
            lbInicio.Visible = False
            txtDataInicio.Visible = False
            lbValidade.Visible = False
            txtDataValidade.Visible = False
        End If
    End Sub

    Private Sub txtDataInicio_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataInicio.LostFocus
        ' Runs each time the box loses focus. A failed check only shows a warning; the text stays
        ' and focus is not held.
        If ValidaDatasCaixas("Data Início Encaminhamento", txtDataInicio, False) = False Then
            MyMsg.W("Data de Início Encaminhamento inválida.")
        End If
    End Sub

    Private Sub txtDataValidade_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataValidade.LostFocus
        ' Same check as the start date, applied to the validity box with its own label and
        ' message.
        If ValidaDatasCaixas("Data Validade Encaminhamento", txtDataValidade, False) = False Then
            MyMsg.W("Data de Validade do Encaminhamento inválida.")
        End If
    End Sub

    Private Sub CmbContratoMinisterio_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbContratoMinisterio.SelectedValueChanged
        ' Nothing changes while no item is selected. This keeps a cleared combo from hiding the
        ' panels.
        If CmbContratoMinisterio.SelectedItem Is Nothing Then Exit Sub
        ' All three panels are hidden first, so at most one is visible afterwards.
        pnlContratoMinEduc_Patrocinio.Visible = False
        pnl_Capitacao.Visible = False
        pnlContratoMinEduc_Cooperacao.Visible = False

        Select Case CInt(CmbContratoMinisterio.SelectedValue)
            ' Case 3 is listed with no action. Like any unlisted value, it leaves all three panels
            ' hidden.
            Case 3
            Case 2
                pnlContratoMinEduc_Patrocinio.Visible = True
            Case 4
                pnl_Capitacao.Visible = True
            Case 5
                pnlContratoMinEduc_Cooperacao.Visible = True
        End Select
    End Sub

    Private Sub TxtLocalidade_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLocalidade.DoubleClick
        ' A new dialog is built on each double-click, seeded with the current code parts and
        ' locality so it can start from them.
        Dim DlgCodigosPostais As New JCodigosPostais With
            {
                .ValorCP4 = TxtPrimeiraParteCodigoPostal.Text,
                .ValorCP3 = TxtSegundaParteCodigoPostal.Text,
                .ValorLocalidade = TxtLocalidade.Text
            }
        DlgCodigosPostais.PopulateForm()
        ' The handler is attached before ShowDialog, so a choice made in the dialog reaches
        ' InsereCodigoPostal.
        AddHandler DlgCodigosPostais.EscolheuCodigoPostal, AddressOf InsereCodigoPostal
        DlgCodigosPostais.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills the three visible postal-code boxes and the ID box together, so the visible code parts
    ''' and the stored ID stay matched.
    ''' </summary>
    Private Sub InsereCodigoPostal(ByVal ID As Integer, ByVal CP4 As Integer, ByVal CP3 As String, ByVal Localidade As String)
        ' The Integer and ID values are converted to text implicitly when assigned to Text.
        TxtPrimeiraParteCodigoPostal.Text = CP4
        TxtSegundaParteCodigoPostal.Text = CP3
        TxtLocalidade.Text = Localidade
        txtIDCodigoPostal.Text = ID
    End Sub

    Private Sub JEncarregadoEduNew_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' _rgpdService is released only if it was created.
        If _rgpdService IsNot Nothing Then _rgpdService.Dispose()
    End Sub

    Private Sub JEncarregadoEduNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Registers BtGravar as the control the dirty warning uses, and the form itself as the
        ' root whose controls are watched for edits.
        Me.dirtyWarning.SetWarningControl(Me.BtGravar)
        Me.dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub

    Private Sub CBTAlunoNEE_CheckedChanged(sender As Object, e As EventArgs) Handles CBTAlunoNEE.CheckedChanged
        ' Checking CBTAlunoNEE selects value 0 in cmbReduzTurma, and unchecking selects value 2.
        ' Both directions overwrite any manual choice in that combo.
        If CBTAlunoNEE.Checked Then
            cmbReduzTurma.SelectedValue = 0
        Else
            cmbReduzTurma.SelectedValue = 2
        End If
    End Sub

    Private Sub msktxtNasc_Click(sender As Object, e As EventArgs) Handles msktxtNasc.Click


        ' Clicking the birth-date box opens a JData dialog seeded with the box's current text. Its
        ' NovaData event sends the picked date back.
        Dim Datainst As New JData
        Datainst.PopulateForm("Data de Nascimento", msktxtNasc.Text, True)
        AddHandler Datainst.NovaData, AddressOf NovaDataNascimento
        Datainst.ShowDialog()
    End Sub

    Private Sub NovaDataNascimento(Data As String)
        ' The dialog's string is written unchanged, in whatever format JData produces.
        msktxtNasc.Text = Data
    End Sub


End Class
