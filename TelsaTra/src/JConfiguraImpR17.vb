Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs

''' <summary>
''' Options of R17 (Pauta de Avaliação): discipline of the class, period, enrolment situations to
''' list, only the class or every class, only students with failing grades, with or without
''' absences. ConfiguracoesEscolhidas hands them to the report.
''' </summary>
Public Class JConfiguraImpR17
    ''' <summary>
    ''' turma comes from ckbTurma, and lSit holds the checked enrolment-situation keys.
    ''' </summary>
    Public Event ConfiguracoesEscolhidas(ByVal turma As Boolean, ByVal disciplina As DTODisciplinaParaImpressao, ByVal lSit As List(Of Integer), ByVal idPeriodo As Integer, ByVal comNegativas As Boolean, ByVal comFaltas As Boolean)

    Public Sub PopulateForm()
        cmbDisciplina.Items.Clear()
        ' The disciplines come from the class in ReportingHelper.Reporting_FK_Turma, through its
        ' curricular offer, matrix and discipline, ordered by full name.
        Dim dt As DataTable = DB.Select(MatrizCurricular.Columns.Pk_MatrizCurricular, MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, Disciplina.Columns.Pk_Disciplina, Disciplina.Columns.NomeExtenso) _
            .From(OfertaCurricular.Schema) _
            .InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn) _
            .InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn) _
            .Where(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(ReportingHelper.Reporting_FK_Turma) _
            .OrderAsc(Disciplina.Columns.NomeExtenso) _
            .ExecuteDataSet().Tables(0)
        For Each row As DataRow In dt.Rows
            Dim idDisciplina As Integer = CInt(row(Disciplina.Columns.Pk_Disciplina))
            ' A matrix row with no option group gets group 0.
            Dim idGrupo As Integer = If(IsDBNull(row(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)), 0, CInt(row(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar)))
            Dim nome As String = CStr(row(Disciplina.Columns.NomeExtenso))
            ' The first argument joins the discipline and group keys as text. For example,
            ' discipline 12 in group 3 gives "123", and with no group it gives "120".
            Dim dto As New DTODisciplinaParaImpressao(CStr(idDisciplina) & CStr(idGrupo), idDisciplina, idGrupo, CInt(row(MatrizCurricular.Columns.Pk_MatrizCurricular)), "", nome, "")
            ' The combo item carries the whole DTO, which BtImprimir later changes.
            cmbDisciplina.Items.Add(New MeuItemData(dto, nome))
        Next

        cmbPeriodo.Items.Clear()
        For p As Integer = 1 To 3
            cmbPeriodo.Items.Add(New MeuItemData(p, p & "º Período"))
        Next
        ' An active period of 1 to 3 selects index period - 1, so period 2 selects "2º Período".
        ' Any other value selects the first period.
        cmbPeriodo.SelectedIndex = If(UserHelper.AnoLectivoPeriodoActivo >= 1 AndAlso UserHelper.AnoLectivoPeriodoActivo <= 3, UserHelper.AnoLectivoPeriodoActivo - 1, 0)

        clbSituacoes.Items.Clear()
        For Each s As SituacaoMatricula In (New SituacaoMatriculaCollection).Load.GetList
            ' Every situation starts checked.
            clbSituacoes.Items.Add(New MeuItemData(s.Pk_SituacaoMatricula, s.Abreviatura), True)
        Next
    End Sub

    Private Sub BtImprimir_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click
        ' Only the discipline is checked here, because PopulateForm always selects a period.
        If cmbDisciplina.SelectedItem Is Nothing Then
            MyMsg.W("Tem que selecionar uma disciplina.")
            Exit Sub
        End If
        Dim lSit As New List(Of Integer)
        ' Unchecked situations are left out, and unchecking them all sends an empty list.
        For Each item As MeuItemData In clbSituacoes.CheckedItems
            lSit.Add(CInt(item.Valor))
        Next
        Dim disciplina As DTODisciplinaParaImpressao = CType(cmbDisciplina.SelectedItem, MeuItemData).Valor
        Dim periodo As Integer = CInt(CType(cmbPeriodo.SelectedItem, MeuItemData).Valor)
        ' A discipline of three modules has one module a period: the period's module is the one printed.
        disciplina.Modulo = CStr(periodo)
        Me.Close()
        Me.Dispose()
        ' The event arguments are read after Close and Dispose.
        RaiseEvent ConfiguracoesEscolhidas(ckbTurma.Checked, disciplina, lSit, periodo, ckbNegativas.Checked, ckbFaltas.Checked)
    End Sub
End Class
