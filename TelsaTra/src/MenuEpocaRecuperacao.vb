' Lists the recovery periods of the current school year in a combo box and feeds the chosen one to
' three tab sub-controls: enrolment, calendar and evaluation. PopulateForm calls PreencheEpoca
' first, which sets the shared Epoca field. Then, for teacher users, it hides buttons and tabs
' based on two service checks. The tab-change and combo handlers both read Epoca and reload only
' the visible sub-control. Closing the configuration dialog runs PopulateForm again.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class MenuEpocaRecuperacao
    Inherits UserControlBase
    Dim ServicoEpocaRecuperacao As New ProvasRecuperacaoService
    ''' <summary>
    ''' The period handed to the sub-controls. PreencheEpoca sets it only to a period flagged
    ''' active, so it stays Nothing when none is active, even though the combo then shows the first
    ''' period.
    ''' </summary>
    Dim Epoca As DTOEpocaRecuperacao
    Dim epocasVM As ConfiguracaoEpocaVM

    ''' <summary>
    ''' Shows all three tabs first, so each re-run after the configuration dialog starts from full
    ''' visibility before tabs are hidden again.
    ''' </summary>
    Public Overloads Sub PopulateForm()
        tabCalendario.Show()
        tabInscricao.Show()
        tabAvaliacao.Show()
        PreencheEpoca()

        If Epoca Is Nothing Then
            If UserHelper.TipoUtilizadorProgramaProfessor Then
                btSalas.Visible = False
                btConfigEpoca.Visible = False
                tabCalendario.Hide()
            End If
            MyMsg.W("Não criou uma época para este ano.")
            Exit Sub
        End If

        ' For a teacher without the VerificaDT check, the enrolment tab is hidden and evaluation
        ' is selected and loaded at once. Evaluation is hidden for a teacher who is not an exam
        ' teacher. Enrolment is still populated at the end in every case.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            Dim eDocenteDeExames = New EpocasRecuperacaoService().VerificaSeEDocenteDeExames(UserHelper.UtilizadorProgramaPKProfessor)

            btSalas.Visible = False
            btConfigEpoca.Visible = False
            tabCalendario.Hide()

            Dim hasDT = New EpocasRecuperacaoService().VerificaDT(UserHelper.UtilizadorProgramaPKProfessor, UserHelper.AnoLectivoInteiro)
            If Not hasDT Then
                tabInscricao.Hide()
                TabEpocaRecuperacao.SelectedTab = tabAvaliacao
                MenuEpocaRecuperacaoAvaliacao1.PopulateForm(Epoca)
            End If

            If Not eDocenteDeExames Then
                tabAvaliacao.Hide()
            End If

        End If

        MenuEpocaRecuperacaoInscricao1.PopulateForm(Epoca)
    End Sub
    Private Sub PreencheEpoca()
        ' Detached so that setting DataSource and SelectedValue below doesn't reload tabs. It is
        ' reattached only when the list has entries.
        RemoveHandler cmbEpoca.SelectedValueChanged, AddressOf cmbEpoca_SelectedValueChanged

        epocasVM = New ConfiguracaoEpocaVM(UserHelper.AnoLectivoInteiro)

        If epocasVM.DaListaEpocas.Any Then

            ' Key keeps the bare name for the lookup in cmbEpoca_SelectedValueChanged, and Value
            ' is the display text. For example, a blocked, active period "X" shows "X (Bloqueada)
            ' (Ativa)" but has key "X".
            Dim dtEpocas = New DataTable()
            dtEpocas.Columns.Add("Key", GetType(String))
            dtEpocas.Columns.Add("Value", GetType(String))
            dtEpocas.AcceptChanges()

            For Each item In epocasVM.DaListaEpocas()

                Dim valor = item.NomeEpoca

                If item.EpocaBloqueada Then
                    valor += " (Bloqueada)"
                End If

                If item.EpocaActiva Then
                    valor += " (Ativa)"
                End If

                dtEpocas.Rows.Add(item.NomeEpoca, valor)
            Next

            cmbEpoca.DataSource = dtEpocas
            cmbEpoca.DisplayMember = "Value"
            cmbEpoca.ValueMember = "Key"
            Epoca = epocasVM.DaListaEpocas().Find(Function(x) x.EpocaActiva)

            If Epoca IsNot Nothing Then
                cmbEpoca.SelectedValue = Epoca.NomeEpoca
            Else
                cmbEpoca.SelectedValue = epocasVM.DaListaEpocas().First.NomeEpoca
            End If

            AddHandler cmbEpoca.SelectedValueChanged, AddressOf cmbEpoca_SelectedValueChanged

        End If

    End Sub
    Private Sub btConfigEpoca_Click(sender As Object, e As EventArgs) Handles btConfigEpoca.Click
        Dim JanelaConfigEpocas As New JConfiguracaoEpocas
        JanelaConfigEpocas.PopulateForm()
        ' A new window is created on each click, so the handler is attached once per dialog
        ' instance.
        AddHandler JanelaConfigEpocas.FormClosed, AddressOf CallPopulateForm
        JanelaConfigEpocas.ShowDialog()

    End Sub

    Private Sub CallPopulateForm(sender As Object, e As FormClosedEventArgs)
        PopulateForm()
    End Sub

    Private Sub TabEpocaRecuperacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabEpocaRecuperacao.SelectedIndexChanged

        If Epoca Is Nothing Then
            Exit Sub
        End If

        ' Indexes 0, 1 and 2 map to the enrolment, calendar and evaluation sub-controls.
        Select Case TabEpocaRecuperacao.SelectedIndex
            Case 0
                MenuEpocaRecuperacaoInscricao1.PopulateForm(Epoca)
                Exit Select

            Case 1
                MenuEpocaRecuperacaoCalendario1.PopulateForm(Epoca)
                Exit Select

            Case 2
                MenuEpocaRecuperacaoAvaliacao1.PopulateForm(Epoca)
                Exit Select
        End Select

    End Sub

    Private Sub btSalas_Click(sender As Object, e As EventArgs) Handles btSalas.Click
        Dim JanelaConfigSalas As New JConfiguracaoSalas
        JanelaConfigSalas.PopulateForm()
        JanelaConfigSalas.ShowDialog()
    End Sub

    Private Sub cmbEpoca_SelectedValueChanged(sender As Object, e As EventArgs)
        ' Matches by name, so if names are duplicated the first match wins. A selection with no
        ' match leaves Epoca Nothing and skips the reload.
        Epoca = epocasVM.DaListaEpocas().Find(Function(x) x.NomeEpoca = CStr(cmbEpoca.SelectedValue))
        If Epoca Is Nothing Then
            Exit Sub
        End If

        Select Case TabEpocaRecuperacao.SelectedIndex
            Case 0
                MenuEpocaRecuperacaoInscricao1.PopulateForm(Epoca)
                Exit Select

            Case 1
                MenuEpocaRecuperacaoCalendario1.PopulateForm(Epoca)
                Exit Select

            Case 2
                MenuEpocaRecuperacaoAvaliacao1.PopulateForm(Epoca)
                Exit Select
        End Select
    End Sub

End Class
