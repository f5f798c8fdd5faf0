' Loads the configuration record of the current school into this settings form and writes it back.
' PopulateForm switches the dirty warnings off while FillGroupBoxes copies the record into radio
' buttons, check boxes and text boxes, then switches them back on. The save button runs
' GravaDados. It checks the radio pairs, builds the record for the same school from the controls,
' saves it and reloads the global variables. The CheckedChanged handlers keep paired options
' exclusive and show or hide the controls that depend on them.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Bus
Imports TelsaTra.BusMessages

Public Class DadosConfiguracoes
    Implements IHandle(Of AlteraConfiguracoes)

    ''' <summary>
    ''' The form's Load handler ties this helper to btGravar and the whole form, and PopulateForm
    ''' suspends it while filling.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty

    ''' <summary>
    ''' Popula Os campos do Formulário.
    ''' </summary>
    Public Sub PopulateForm()
        ' Warnings stay off during the fill, so loaded values do not count as user edits. They are
        ' switched back on only after FillGroupBoxes returns.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        txtDiasSumarioMaximo.Validator = Utils.PositiveInteger()

        FillGroupBoxes()
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    ''' <summary>
    ''' Carrega os dados das configurações na caixas de texto
    ''' </summary>
    Sub FillGroupBoxes()
        Cursor = Cursors.WaitCursor
        ' The record is looked up by Fk_Escola equal to the current school. If none exists, IsNew
        ' is true and every control keeps the value it already had.
        Dim dc As New TelsaTraDAL.DAL.Configuracao(TelsaTraDAL.DAL.Configuracao.Columns.Fk_Escola, UserHelper.IDDaEscola)

        If Not dc.IsNew Then
            rbtNumeroPauta_Processo.Checked = dc.NumeroNaPautaProcesso
            rbtNumeroPauta_NumeroNaTurma.Checked = dc.OrdemTurmaPeloNumeroMatricula
            ckbOrdenarPautasAlfabeticamente.Checked = dc.OrdemPautasAlfabetica
            rbtProfessorApagaFaltas_Sim.Checked = dc.ProfessorPodeApagarFaltas
            rbtProfessorApagaFaltas_Nao.Checked = Not dc.ProfessorPodeApagarFaltas
            rbtSumarioObrigatorio_Sim.Checked = dc.SumariosObrigatoriosFaltas
            rbtSumarioObrigatorio_Nao.Checked = Not dc.SumariosObrigatoriosFaltas
            txtDiasSumarioMaximo.Text = dc.NumeroMaximoDiasParaFazerSumario
            rbtProfessorApagaSumarios_Sim.Checked = dc.ProfessorPodeApagarSumario
            rbtIPSumarioSim.Checked = dc.UsarGamaIPs
            rbtSumHorarioSim.Checked = dc.SumariosPeloHorario
            ckbUsoGestRec.Checked = dc.UsaProgramaGestRec
            ckbUsoGestRecP.Checked = dc.UsaProgramaGestRecP
            chkSige2.Checked = dc.UsaProgramaSIGE2
            chkSige3.Checked = dc.UsaProgramaSIGE3
            txtWebServiceSIGE.Text = dc.WebServiceSIGE3
            ' A Nothing value skips the assignment, so the text box keeps whatever text it already
            ' held.
            If dc.Smtp IsNot Nothing Then
                txtServidorSMTP.Text = dc.Smtp
            End If
            If dc.LoginSMTP IsNot Nothing Then
                txtLoginSMTP.Text = dc.LoginSMTP
            End If
            If dc.PasswSMTP IsNot Nothing Then
                txtPasswordSMTP.Text = dc.PasswSMTP
            End If
            If dc.PortaSMTP IsNot Nothing Then
                txtPorta.Text = dc.PortaSMTP
            End If

            ckbSSL.Checked = dc.SMTPEnableSSL
            ckbAvalNegativas.Checked = dc.LancamentoAvaliacoesNegativas

            ckbNotasExames.Checked = dc.DocenteLancaNotasExames

        End If

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Checking GestRec clears GestRecP, and the next handler does the reverse. Unchecking either
    ''' one leaves the other alone, so both may end up off.
    ''' </summary>
    Private Sub ckbUsoGestRec_CheckedChanged(sender As Object, e As EventArgs) Handles ckbUsoGestRec.CheckedChanged
        If ckbUsoGestRec.Checked Then
            ckbUsoGestRecP.Checked = False
        End If
    End Sub

    Private Sub ckbUsoGestRecP_CheckedChanged(sender As Object, e As EventArgs) Handles ckbUsoGestRecP.CheckedChanged
        If ckbUsoGestRecP.Checked Then
            ckbUsoGestRec.Checked = False
        End If
    End Sub

    Private Sub GravaDados()
        ' Validar Campos
        If rbtNumeroPauta_Processo.Checked = False And rbtNumeroPauta_NumeroNaTurma.Checked = False Then
            MyMsg.W("Validação de Campos", "Configurações das Turmas incorrecto.")
            Exit Sub
        End If

        If rbtProfessorApagaFaltas_Nao.Checked = False And rbtProfessorApagaFaltas_Sim.Checked = False Then
            MyMsg.W("Validação de Campos", "Configurações das Faltas (apagar faltas) incorrecto.")
            Exit Sub
        End If

        If rbtSumarioObrigatorio_Sim.Checked = False And rbtSumarioObrigatorio_Nao.Checked = False Then
            MyMsg.W("Validação de Campos", "Configurações das Faltas (sumários) incorrecto.")
            Exit Sub
        End If


        Cursor = Cursors.WaitCursor

        ' A blank or all-space entry becomes "0", so the Integer conversion below gets a number.
        ' For example, "  " is saved as 0.
        If Trim(txtDiasSumarioMaximo.Text) = "" Then
            txtDiasSumarioMaximo.Text = "0"
        End If



        ' The key is the same school key FillGroupBoxes uses. The properties listed here replace
        ' that school's values, and Save then persists them.
        Dim dc As New TelsaTraDAL.DAL.Configuracao(TelsaTraDAL.DAL.Configuracao.Columns.Fk_Escola, UserHelper.IDDaEscola) With {
         .NumeroNaPautaProcesso = rbtNumeroPauta_Processo.Checked,
         .OrdemTurmaPeloNumeroMatricula = rbtNumeroPauta_NumeroNaTurma.Checked,
         .OrdemPautasAlfabetica = ckbOrdenarPautasAlfabeticamente.Checked,
         .ProfessorPodeApagarFaltas = rbtProfessorApagaFaltas_Sim.Checked,
         .SumariosObrigatoriosFaltas = rbtSumarioObrigatorio_Sim.Checked,
         .NumeroMaximoDiasParaFazerSumario = CType(txtDiasSumarioMaximo.Text, Integer),
         .ProfessorPodeApagarSumario = rbtProfessorApagaSumarios_Sim.Checked,
         .UsaProgramaGestRec = ckbUsoGestRec.Checked,
         .UsaProgramaGestRecP = ckbUsoGestRecP.Checked,
         .Smtp = txtServidorSMTP.Text,
         .LoginSMTP = txtLoginSMTP.Text,
         .PasswSMTP = txtPasswordSMTP.Text,
         .SMTPEnableSSL = ckbSSL.Checked,
         .PortaSMTP = txtPorta.Text,
         .UsarGamaIPs = rbtIPSumarioSim.Checked,
         .SumariosPeloHorario = rbtSumHorarioSim.Checked,
         .UsaProgramaSIGE2 = chkSige2.Checked,
         .UsaProgramaSIGE3 = chkSige3.Checked,
         .WebServiceSIGE3 = txtWebServiceSIGE.Text,
         .LancamentoAvaliacoesNegativas = ckbAvalNegativas.Checked,
         .DocenteLancaNotasExames = ckbNotasExames.Checked
        }
        dc.Save()


        ' This runs after Save, so the reloaded global variables see the values just written.
        Vars.Variaveis.CarregaVariaveisGlobais()

        Cursor = Cursors.Default

    End Sub

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        GravaDados()
    End Sub


    Public ReadOnly Property Identity As String Implements IHandle(Of AlteraConfiguracoes).Identity
        Get
        End Get
    End Property

    Public Sub React(message As AlteraConfiguracoes) Implements IHandle(Of AlteraConfiguracoes).React
    End Sub

    ''' <summary>
    ''' Switching between Sim and Não raises CheckedChanged on both buttons. Each handler acts only
    ''' for its own checked state, so btGamaIPs ends up matching the selected option.
    ''' </summary>
    Private Sub rbtIPSumarioSim_CheckedChanged(sender As Object, e As EventArgs) Handles rbtIPSumarioSim.CheckedChanged
        If rbtIPSumarioSim.Checked Then
            btGamaIPs.Visible = True
        End If
    End Sub

    Private Sub rbtIPSumarioNao_CheckedChanged(sender As Object, e As EventArgs) Handles rbtIPSumarioNao.CheckedChanged
        If rbtIPSumarioNao.Checked Then
            btGamaIPs.Visible = False
        End If
    End Sub

    Private Sub btGamaIPs_Click(sender As Object, e As EventArgs) Handles btGamaIPs.Click
        ' The IP range form is filled before it is shown as a modal dialog, so this form waits
        ' until it closes.
        Dim f As New JGamaIPs
        f.PopulateForm()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checking SIGE2 clears SIGE3, whose handler then sets SIGE2 to True again, which it already
    ''' is. Unchecking SIGE2 directly leaves SIGE3 untouched, so both can be off.
    ''' </summary>
    Private Sub chkSige2_CheckedChanged(sender As Object, e As EventArgs) Handles chkSige2.CheckedChanged
        If chkSige2.Checked Then
            chkSige3.Checked = False
        End If
    End Sub

    Private Sub chkSige3_CheckedChanged(sender As Object, e As EventArgs) Handles chkSige3.CheckedChanged
        ' SIGE2 is forced to the opposite of SIGE3. For example, unchecking SIGE3 checks SIGE2,
        ' and the web service address box is visible only while SIGE3 is checked.
        chkSige2.Checked = Not chkSige3.Checked
        txtWebServiceSIGE.Visible = chkSige3.Checked
    End Sub

    Private Sub DadosConfiguracoes_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This is registered on Load, before any edit, so changes anywhere in the form can flag
        ' btGravar.
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty({Me})
    End Sub
End Class
