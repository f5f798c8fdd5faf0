' Lists the current school year's classes in a grid with a tick column and sends the ticked
' classes' students to the SIGE 2.0 database or to the SIGE 3.0 web service, depending on the
' school's settings. PopulateForm must run first, because it copies the school and user settings
' into fields and fills the grid. cmdGo_Click checks the connection and the selection, then asks
' for confirmation. On yes, AbrePopProgresso runs ActualizaDados as an async task, and
' MostraResultadosExportacao shows the resulting error or totals. AnulaTurmas is a separate
' confirmed path that moves all students to no class.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService

Public Partial Class JActualizaTurmasSige
    Inherits GalmelioMais.Core.Web.FormBase

    Dim ServicoSige2 As New RecorrenteService.Services.Sige2Service
    Dim ServicoSige3 As New RecorrenteService.Services.Sige3Service_36
    Dim ServicoTurma As New RecorrenteService.Services.TurmaService
    Dim Inicio As Boolean = True


    ''' <summary>
    ''' These settings are cached by PopulateForm, and ActualizaDados reads them from here rather
    ''' than from UserHelper.
    ''' </summary>
    Dim _EscolaUsaProgramaSige2 As Boolean = False
    Dim _Sige3WebServiceURL As String = ""
    Dim _IDDaEscola As Integer = 0
    Dim _AnoLectivoInteiro As Integer = 0
    Dim _TipoTipoUtilizadorPrograma As String
    Dim _EnderecoIP As String = ""
    Dim _ResultadosExportacao As String = ""
    ''' <summary>
    ''' Loaded in cmdGo_Click for SIGE 3.0 only and passed unchanged to CreateUsers.
    ''' </summary>
    Dim _DTOEquivEsc As DALDTOs.DTOConfigEscalaoSIGE3 = Nothing

    ''' <summary>
    ''' Holds the full exception text from ActualizaDados; an empty or blank value means the run
    ''' succeeded.
    ''' </summary>
    Dim _ErroBarraProgresso As String = ""

#Region "Popular Grid"

    Private Sub PreencheGridEscolas()
        Me.DGTurmas.Clear()
        ' Each class of the current school year becomes one grid row.
        For Each T As DALDTOs.DTOTurmaNew In ServicoTurma.DaListaTurmasDoAnoLectivo(UserHelper.AnoLectivoInteiro)
            Dim Ano As String = ""
            ' Only year ids 14, 15 and 16 get a label, so FK_Ano 15 shows "11º"; any other id
            ' leaves the first column empty.
            Select Case T.FK_Ano
                Case 14 : Ano = "10º"
                Case 15 : Ano = "11º"
                Case 16 : Ano = "12º"
            End Select
            ' Column index 4 is the tick box and starts unticked; cmdGo_Click, ActualizaDados and
            ' chkTodos all read or write it by that index, so the column order must not change.
            DGTurmas.Rows.Add(New Object() {Ano, T.Designacao, T.NomeCurso, "", False})
            ' ActualizaDados recovers the class DTO from this Tag with DirectCast.
            DGTurmas.LastRow.Tag = T
        Next
    End Sub

    Public Sub PopulateForm()
        Me.Cursor = Cursors.WaitCursor
        '
        Inicio = True
        ' The SASE scale option and the equivalence button only apply to SIGE 3.0.
        Me.chkEscaloesSase.Visible = UserHelper.EscolaUsaProgramaSIGE3
        Me.btEquivalencias.Visible = UserHelper.EscolaUsaProgramaSIGE3
        '
        If UserHelper.EscolaUsaProgramaSIGE2 Then Text = "ACTUALIZAR DADOS DOS ALUNOS/TURMAS NO PROGRAMA S.I.G.E (2.0)"
        ' If both flags are set, this title wins because it is assigned last.
        If UserHelper.EscolaUsaProgramaSIGE3 Then Text = "ACTUALIZAR DADOS DOS ALUNOS/TURMAS NO PROGRAMA S.I.G.E (3.0)"

        _EscolaUsaProgramaSige2 = UserHelper.EscolaUsaProgramaSIGE2
        _Sige3WebServiceURL = UserHelper.Sige3EnderecoWebService
        _IDDaEscola = UserHelper.IDDaEscola
        _AnoLectivoInteiro = UserHelper.AnoLectivoInteiro
        '
        _TipoTipoUtilizadorPrograma = UserHelper.TipoTipoUtilizadorPrograma
        ' The caller IP is captured here so the export passes the same value that was read when
        ' the form opened.
        _EnderecoIP = GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)

        PreencheGridEscolas()

        Inicio = False
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Exporta Turmas"

    Private Sub cmdGo_Click(sender As Object, e As EventArgs) Handles cmdGo.Click
        Me.Cursor = Cursors.WaitCursor

        If UserHelper.EscolaUsaProgramaSIGE3 Then
            Dim mySige3 As New RecorrenteService.SIGE3WebServiceConn.Sige3Connection
            Dim c = mySige3.OpenConnection(UserHelper.Sige3EnderecoWebService)

            'Se o URL do WebService estiver vazio nem vale a pena continuar
            If Trim(UserHelper.Sige3EnderecoWebService) = "" Then
                Me.Cursor = Cursors.Default
                MyMsg.W("Não existe URL do WebService do SIGE 3.0")
                Exit Sub
            End If

            'Verifica se consegue ligar ao Webservice
            If Not ServicoSige3.VerificaLigacaoWebServiceSigeOK(c) Then
                Me.Cursor = Cursors.Default
                MyMsg.W("Não foi possivel ligar ao WebService do SIGE 3.0")
                Exit Sub
            Else
                ' A PK_EscalaoSIGENormal of 0 is treated as "not configured", and the user is sent
                ' to the 'E' button (btEquivalencias) before any export.
                _DTOEquivEsc = ServicoSige3.DaEquivalenciaEscaloesSIGE3(_IDDaEscola, _AnoLectivoInteiro)
                If _DTOEquivEsc.PK_EscalaoSIGENormal = 0 Then
                    Me.Cursor = Cursors.Default
                    MyMsg.W("Ainda não configurou os Escalões (botão 'E').")
                    Exit Sub
                End If
            End If
        End If

        ' When both flags are set, both the SIGE 3.0 and SIGE 2.0 checks must pass.
        If UserHelper.EscolaUsaProgramaSIGE2 Then
            'Verifica se consegue ligar a base de dados do SIGE 2.0
            If Not ServicoSige2.VerificaLigacaoSigeOK() Then
                Me.Cursor = Cursors.Default
                MyMsg.W("Não foi possível ligar ao Servidor do SIGE 2.0")
                Exit Sub
            End If
        End If

        '
        '(Re)põe os dados na grelha
        '
        If Me.DGTurmas.Rows.Count <> 0 Then
            Me.DGTurmas.Update()
        End If

        Dim ValidaTurmas As Boolean = False
        For Each R As DataGridViewRow In Me.DGTurmas.Rows
            ' A single ticked row is enough to continue.
            If R.Cells(4).Value Then ValidaTurmas = True 'Pelomenos uma turma foi seleccionada
        Next

        If Not ValidaTurmas Then
            Me.Cursor = Cursors.Default
            MyMsg.W("Não seleccionou nenhuma Turma.")
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        ' AbrePopProgresso runs only if the user answers yes.
        MyMsg.YN("Actualizar dados (Alunos/Turmas), do programa S.I.G.E, para o Ano Lectivo " & UserHelper.AnoLectivoTexto & "?", AddressOf AbrePopProgresso)

    End Sub

    Private Sub AbrePopProgresso()
        ' ActualizaDados does the work, and MostraResultadosExportacao reports the outcome
        ' afterwards.
        Me.StartAsyncTask(AddressOf ActualizaDados, AddressOf MostraResultadosExportacao, 300, "", Nothing)
    End Sub

    Private Sub ActualizaDados()
        ' Cleared so that an error from an earlier run is not shown again.
        _ErroBarraProgresso = ""
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim SelectedList As New List(Of DALDTOs.DTOTurmaNew)
            For Each Row As DataGridViewRow In Me.DGTurmas.Rows
                If Row.Cells(4).Value Then
                    Dim DTO As RecorrenteService.DALDTOs.DTOTurmaNew = DirectCast(Row.Tag, RecorrenteService.DALDTOs.DTOTurmaNew)
                    SelectedList.Add(DTO)
                End If
            Next

            Dim TipoTipoUtilizadorPrograma As String = _TipoTipoUtilizadorPrograma

            Dim EnderecoIP As String = _EnderecoIP

            Dim TotalExportados As Integer = 0

            ' SIGE 2.0 takes precedence; in every other case the SIGE 3.0 web service is called,
            ' whatever the SIGE 3.0 flag says.
            If _EscolaUsaProgramaSige2 Then
                TotalExportados = ServicoSige2.ActualizaDadosAlunosTurmasSige(SelectedList, TipoTipoUtilizadorPrograma, EnderecoIP)
            Else
                ' The SASE scale and student photo options are read straight from the check boxes
                ' at the moment of the run.
                TotalExportados = RecorrenteService.Services.Sige3Service_36.getWs().CreateUsers(_Sige3WebServiceURL,
                                                                                           SelectedList,
                                                                                           chkEscaloesSase.Checked,
                                                                                           _IDDaEscola,
                                                                                           _AnoLectivoInteiro,
                                                                                           _DTOEquivEsc,
                                                                                           TipoTipoUtilizadorPrograma,
                                                                                           EnderecoIP,
                                                                                           ckbFotoAluno.Checked)
            End If


            ' For example, 3 ticked classes and 75 students returned give "Foram actualizadas 3
            ' Turmas num total de 75 Alunos".
            _ResultadosExportacao = "Foram actualizadas " & SelectedList.Count & " Turmas num total de " & TotalExportados & " Alunos"
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The message text is left as it was, so after a failure the text from a previous run
            ' may remain; MostraResultadosExportacao shows the error first.
            _ErroBarraProgresso = ex.ToString
        Finally
            ' In Finally, so the task is marked finished on both the success and the failure
            ' paths.
            Me.SetAsyncTaskAsFinished()
        End Try

    End Sub

    Private Sub MostraResultadosExportacao()
        ' The error takes priority over the result, and nothing is shown when both are blank.
        If Trim(_ErroBarraProgresso) <> "" Then
            MyMsg.ProgressErrors(_ErroBarraProgresso)
        ElseIf Trim(_ResultadosExportacao) <> "" Then
            MyMsg.W(_ResultadosExportacao, "Actualizar Dados S.I.G.E.")
        End If
    End Sub

#End Region

#Region "Anular Turmas"

    Private Sub cmdAnulaTurmas_Click(sender As Object, e As EventArgs) Handles cmdAnulaTurmas.Click
        ' Affects all students of the year, not just the ticked classes, so it asks for
        ' confirmation first.
        MyMsg.YN("Colocar todos os alunos Sem Turma no programa S.I.G.E ?", AddressOf AnulaTurmas)
    End Sub

    Private Sub AnulaTurmas()
        Me.Cursor = Cursors.WaitCursor
        Dim _AtualizacaoTurmas As String = "Dados actualizados"

        Dim TipoTipoUtilizadorPrograma As String = UserHelper.TipoTipoUtilizadorPrograma
        Dim EnderecoIP As String = GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me)

        ' SIGE 2.0 takes precedence; the else branch always calls SIGE 3.0's ColocaAlunosSemTurma,
        ' and the connection checks run only when the SIGE 3.0 flag is set.
        If UserHelper.EscolaUsaProgramaSIGE2 Then
            ServicoSige2.ColocaAlunosSemTurma(UserHelper.AnoLectivoInteiro, TipoTipoUtilizadorPrograma, EnderecoIP)
        Else
            If UserHelper.EscolaUsaProgramaSIGE3 Then
                Dim mySige3 As New RecorrenteService.SIGE3WebServiceConn.Sige3Connection
                Dim c = mySige3.OpenConnection(UserHelper.Sige3EnderecoWebService)

                'Se o URL do WebService estiver vazio nem vale a pena continuar
                If Trim(UserHelper.Sige3EnderecoWebService) = "" Then
                    Me.Cursor = Cursors.Default
                    MyMsg.W("Não existe URL do WebService do SIGE 3.0")
                    Exit Sub
                End If

                'Verifica se consegue ligar ao Webservice
                If Not ServicoSige3.VerificaLigacaoWebServiceSigeOK(c) Then
                    Me.Cursor = Cursors.Default
                    MyMsg.W("Não foi possivel ligar ao WebService do SIGE 3.0")
                    Exit Sub
                End If
            End If

            ' Only a False result from SIGE 3.0 changes the message; the SIGE 2.0 path always
            ' reports "Dados actualizados".
            If Not ServicoSige3.ColocaAlunosSemTurma(UserHelper.Sige3EnderecoWebService, UserHelper.AnoLectivoInteiro, TipoTipoUtilizadorPrograma, EnderecoIP) Then
                _AtualizacaoTurmas = "Fallhou a Actualização"
            End If
        End If


        Me.Cursor = Cursors.Default

        MyMsg.W(_AtualizacaoTurmas, "Anular Turmas S.I.G.E.")
    End Sub

#End Region

    Private Sub btFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub chkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkTodos.CheckedChanged
        If Me.DGTurmas.Rows.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            For Each r As DataGridViewRow In Me.DGTurmas.Rows
                ' Every row's tick box is set to match chkTodos, in both directions.
                r.Cells(4).Value = chkTodos.Checked
            Next
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub btEquivalencias_Click(sender As Object, e As EventArgs) Handles btEquivalencias.Click
        ' The scales configured in this dialog are what cmdGo_Click later checks through
        ' PK_EscalaoSIGENormal.
        Dim j As New JEquivalenciaEscaloesSige3
        j.PopulateForm()
        j.ShowDialog()
    End Sub
End Class
