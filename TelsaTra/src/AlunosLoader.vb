Imports RecorrenteService.Services

Public Class AlunosLoader

    Dim ServicoProfessor As New RecorrenteService.Services.ProfessorService
    Dim ServicoTurma As New RecorrenteService.Services.TurmaService
    ''' <summary>
    ''' The teacher's own students come first.
    ''' </summary>
    Public Function LoadFrom(ByVal IDProfessor As Integer, IDTurma As Integer, IDDisciplina As Integer, IDOfertaTurno As Integer, DirectorTurmaDaTurma As Boolean) As List(Of Aluno)
        ' Result in display order; each Aluno copies one service row's number, name, age,
        ' situation, process and key fields.
        Dim lst As New List(Of Aluno)

        ' Keys of students already added from the teacher's list, so the director pass does not
        ' add a student twice.
        Dim ListaIDAlunos As New List(Of Integer)

        ' The query is scoped to the active academic year and period taken from UserHelper.
        Dim list = ServicoProfessor.DaListaAlunosProfessor(IDProfessor, IDTurma, IDDisciplina, IDOfertaTurno, UserHelper.AnoLectivoPeriodoActivo, Nothing)
        For Each rg In list
            ListaIDAlunos.Add(rg.FK_Aluno)
            lst.Add(New Aluno With {.Numero = rg.NumOrdem, .Nome = rg.NomeAluno, .Idade = rg.Idade, .Situacao = rg.Situacao, .Processo = rg.Processo, .FK_Aluno = rg.FK_Aluno, .FK_LinhaMatricula = rg.IDLinhaMatricula, .FK_Matricula = rg.IDMatricula})
        Next

        ' If the caller is the class director and IDOfertaTurno is non-zero, students from the
        ' director list are appended after them.
        If DirectorTurmaDaTurma And IDOfertaTurno <> 0 Then
            Dim Srv = New CursoService
            Dim NumeroDisciplinasTurma As Integer = 0
            list.Clear() 'Limpar Lista
            ' IDs from this second list are not recorded in ListaIDAlunos, so only rows matching
            ' the teacher's students are skipped; a repeat within this list itself would be added
            ' again.
            list = ServicoProfessor.DaListaAlunosProfessorParaDirectorTurma(IDTurma, IDDisciplina, NumeroDisciplinasTurma)
            For Each rg In list
                'Aluno ainda não considerado
                If Not ListaIDAlunos.Contains(rg.FK_Aluno) Then
                    lst.Add(New Aluno With {.Numero = rg.NumOrdem, .Nome = rg.NomeAluno, .Idade = rg.Idade, .Situacao = rg.Situacao, .Processo = rg.Processo, .FK_Aluno = rg.FK_Aluno, .FK_LinhaMatricula = rg.IDLinhaMatricula, .FK_Matricula = rg.IDMatricula})
                End If
            Next
        End If

        ' Empty when neither query returns rows.
        Return lst
    End Function
End Class
