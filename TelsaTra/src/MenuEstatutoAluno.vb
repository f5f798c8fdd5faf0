Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.DALDTOs

''' <summary>
''' Student status (absence excess) of the chosen discipline: per student, the corrective measures
''' (JMedidaCorrectiva) and recovery tests (JMedidaRecuperacao). Set idTurma, idProfessor,
''' idDisciplina and idOfertaTurno before PopulateForm.
''' </summary>
Public Class MenuEstatutoAluno
    ''' <summary>
    ''' Raised with the loaded Entidade of the newly selected student, after both grids are
    ''' refilled.
    ''' </summary>
    Public Event AlunoSelecionadoChanged(ByVal Aluno As RecorrenteService.Entidade)

    Private ServicoEstatutoAluno As New RecorrenteService.Services.EstatutoAlunoService
    ''' <summary>
    ''' Enrolment of the selected student; 0 means none, which empties the grids in PreencheListas
    ''' and makes SemAluno refuse new or edited records.
    ''' </summary>
    Private _idMatricula As Integer
    ''' <summary>
    ''' Curriculum matrix found from class and discipline; every list and dialog receives it
    ''' together with the enrolment.
    ''' </summary>
    Private _idMatriz As Integer

    <System.ComponentModel.Browsable(False)> Public Property idTurma As Integer
    <System.ComponentModel.Browsable(False)> Public Property idProfessor As Integer
    <System.ComponentModel.Browsable(False)> Public Property idDisciplina As Integer
    <System.ComponentModel.Browsable(False)> Public Property idOfertaTurno As Integer

    Public Sub PopulateForm()
        ' Reset so the previous student's measures and tests are not shown for a new class or
        ' discipline.
        _idMatricula = 0
        _idMatriz = New RecorrenteService.Services.CursoService().DaIDMatrizCurricularPelaTurmaDisciplina(idTurma, idDisciplina)
        ' These shared ReportingHelper values are what report buttons such as R10 read when
        ' printing.
        ReportingHelper.Reporting_FK_Turma = idTurma
        ReportingHelper.Reporting_FK_Disciplina = idDisciplina
        SeleccaoAluno1.IDTurma = idTurma
        SeleccaoAluno1.IDProfessor = idProfessor
        SeleccaoAluno1.IDDisciplina = idDisciplina
        SeleccaoAluno1.IDOfertaTurno = idOfertaTurno
        ' Cleared first, so the limit list is filled only when the condition below holds.
        SeleccaoAluno1.ListaAlunos_LimiteFaltas = Nothing
        ' Only when absences are totalled per school year and the current user is director of this
        ' class.
        If UserHelper.ConfigTotalFaltasPorAnoLectivo AndAlso New RecorrenteService.Services.TurmaService().VerificaDirectorTumaDaTurma(idTurma, UserHelper.UtilizadorProgramaPKProfessor) Then
            SeleccaoAluno1.ListaAlunos_LimiteFaltas = New RecorrenteService.Services.FaltasService().DaListaAlunosAtingiramLimiteFaltas(UserHelper.IDDaEscola, idTurma, CStr(UserHelper.AnoLectivoInicio1Periodo), CStr(UserHelper.AnoLectivoFim3Periodo))
        End If
        ' Called after every ID property is set, since the selector loads with them.
        SeleccaoAluno1.LoadForm_Mine()
        BarraImpressoes1.PopulateForm(New IAmReportButton() {New R10})
        ' With the enrolment just reset to 0, this only empties both grids.
        PreencheListas()
    End Sub

    Private Sub SeleccaoAluno1_AlunoSelecionadoChanged(ByVal Processo As Integer, ByVal IDMatricula As Integer) Handles SeleccaoAluno1.AlunoSelecionadoChanged
        Dim obj As New RecorrenteService.Entidade
        ' The process number is turned into the student key within the current school, then the
        ' student is loaded.
        Dim idAluno As Integer = obj.DaPKAlunoPeloProcesso(Processo, UserHelper.IDDaEscola)
        obj.LoadAluno(idAluno)
        ReportingHelper.Reporting_FK_Aluno = idAluno
        ReportingHelper.Reporting_FK_Matricula = IDMatricula
        ' Stored before PreencheListas, which reads it; the event is raised last, so handlers see
        ' filled grids.
        _idMatricula = IDMatricula
        PreencheListas()
        RaiseEvent AlunoSelecionadoChanged(obj)
    End Sub

    Private Sub PreencheListas()
        DGMedidas.Rows.Clear()
        DGProvas.Rows.Clear()
        If _idMatricula = 0 Then Exit Sub
        ' Each row's Tag keeps its record key, which the double-click and delete handlers convert
        ' back with CInt.
        For Each m As DTOEstatoAlunoMedidasCorr In ServicoEstatutoAluno.DaListaEstatutoAlunoMedidasCorrectDisciplina(_idMatricula, _idMatriz)
            Dim i As Integer = DGMedidas.Rows.Add(m.Data_Medida, m.Descricao_Modalidade, m.Descricao_Avaliacao, m.RecupFaltas_Justificadas, m.RecupFaltas_Injust)
            DGMedidas.Rows(i).Tag = m.PK_EstatutoAlunoMedidasCorrectivas
        Next
        For Each p As DTOEstatutoAlunoProvaRecup In ServicoEstatutoAluno.DaListaEstatutoAlunoProvasRecupDisciplina(_idMatricula, _idMatriz)
            Dim i As Integer = DGProvas.Rows.Add(p.Data_Medida, p.Descricao_Modalidade, p.Descricao_Avaliacao, p.Faltas_Justificadas, p.Faltas_Injustificadas)
            DGProvas.Rows(i).Tag = p.PK_EstatutoAlunoProvaRecuperacao
        Next
    End Sub

    ''' <summary>
    ''' Warns and returns True when no student is selected; otherwise returns False silently.
    ''' </summary>
    Private Function SemAluno() As Boolean
        If _idMatricula = 0 Then MyMsg.W("Não seleccionou o Aluno.")
        Return _idMatricula = 0
    End Function

    ''' <summary>
    ''' A key of 0 opens an empty record; GravouDados refreshes both grids after each save.
    ''' </summary>
    Private Sub AbreMedida(pk As Integer)
        If SemAluno() Then Exit Sub
        Dim frm As New JMedidaCorrectiva With {.PK_MedidaCorrectiva = pk, .idMatricula = _idMatricula, .idMatrizC = _idMatriz}
        frm.PopulateForm()
        AddHandler frm.GravouDados, AddressOf PreencheListas
        frm.ShowDialog()
    End Sub

    Private Sub AbreProva(pk As Integer)
        If SemAluno() Then Exit Sub
        Dim frm As New JMedidaRecuperacao With {.PK_ProvaRecuperacao = pk, .idMatricula = _idMatricula, .idMatrizC = _idMatriz}
        frm.PopulateForm()
        AddHandler frm.GravouDados, AddressOf PreencheListas
        frm.ShowDialog()
    End Sub

    Private Sub btNovaMedida_Click(sender As Object, e As EventArgs) Handles btNovaMedida.Click
        AbreMedida(0)
    End Sub

    Private Sub btNovaProva_Click(sender As Object, e As EventArgs) Handles btNovaProva.Click
        AbreProva(0)
    End Sub

    Private Sub DGMedidas_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMedidas.CellDoubleClick
        ' Header clicks (row index -1) are ignored.
        If e.RowIndex >= 0 Then AbreMedida(CInt(DGMedidas.Rows(e.RowIndex).Tag))
    End Sub

    Private Sub DGProvas_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGProvas.CellDoubleClick
        If e.RowIndex >= 0 Then AbreProva(CInt(DGProvas.Rows(e.RowIndex).Tag))
    End Sub

    Private Sub btApagaMedida_Click(sender As Object, e As EventArgs) Handles btApagaMedida.Click
        ' With no current row the click does nothing, and no warning is shown.
        If DGMedidas.CurrentRow Is Nothing Then Exit Sub
        MyMsg.YN("Eliminar a Medida Correctiva seleccionada?", AddressOf ApagaMedida)
    End Sub

    Private Sub ApagaMedida()
        ' The key is taken from CurrentRow when the confirmation callback runs.
        ServicoEstatutoAluno.ApagaEstatutoAlunoMedidasCorrectivas(CInt(DGMedidas.CurrentRow.Tag))
        PreencheListas()
    End Sub

    Private Sub btApagaProva_Click(sender As Object, e As EventArgs) Handles btApagaProva.Click
        If DGProvas.CurrentRow Is Nothing Then Exit Sub
        MyMsg.YN("Eliminar a Prova de Recuperação seleccionada?", AddressOf ApagaProva)
    End Sub

    Private Sub ApagaProva()
        ServicoEstatutoAluno.ApagaEstatutoAlunoProvasRecuperacao(CInt(DGProvas.CurrentRow.Tag))
        PreencheListas()
    End Sub
End Class
