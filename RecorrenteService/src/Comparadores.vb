' Provides IComparer implementations that order lists of student, teacher, subject, enrolment and
' school-path DTOs. The three name comparers reduce each name with UtilService.StripAccents and
' UCase before comparing, and put an empty raw name ahead of any other. The integer comparers sort
' ascending but treat zero as smaller than every other value, negatives included. The subject
' comparer adds a tie-break on FK_OfertaTurno. No comparer checks its arguments for Nothing, so a
' null element reaching Compare raises a NullReferenceException.
Imports RecorrenteService.DALDTOs

Public Class ComparadorDTOAlunosTurma
    Implements IComparer(Of DTOListaAlunosDirectorTurma)

    ''' <summary>
    ''' Orders by NomeAluno after StripAccents and UCase. A new UtilService is built on each call,
    ''' and each name is normalised again in every branch reached, giving up to six StripAccents
    ''' calls per comparison.
    ''' </summary>
    Public Function Compare(x As DTOListaAlunosDirectorTurma, y As DTOListaAlunosDirectorTurma) As Integer Implements IComparer(Of DTOListaAlunosDirectorTurma).Compare
        Dim eutil As New Services.UtilService

        ' Equality is tested first, so two names that normalise to the same text, including two
        ' empty names, return 0 before the empty-name rules are reached.
        If UCase(eutil.StripAccents(x.NomeAluno)) = UCase(eutil.StripAccents(y.NomeAluno)) Then
            Return 0
        ElseIf x.NomeAluno = "" Then
            Return -1
        ElseIf y.NomeAluno = "" Then
            Return 1
        ElseIf UCase(eutil.StripAccents(x.NomeAluno)) > UCase(eutil.StripAccents(y.NomeAluno)) Then
            Return 1
        ElseIf UCase(eutil.StripAccents(x.NomeAluno)) < UCase(eutil.StripAccents(y.NomeAluno)) Then
            Return -1
        Else
            Return 0
        End If


    End Function
End Class

Public Class ComparadorDTOAlunosTurmaEmail
    Implements IComparer(Of DTOAlunoTurmaParaEmail)

    ''' <summary>
    ''' Applies the same rules as ComparadorDTOAlunosTurma.Compare to
    ''' DTOAlunoTurmaParaEmail.NomeAluno.
    ''' </summary>
    Public Function Compare(x As DTOAlunoTurmaParaEmail, y As DTOAlunoTurmaParaEmail) As Integer Implements IComparer(Of DTOAlunoTurmaParaEmail).Compare
        Dim eutil As New Services.UtilService
        If UCase(eutil.StripAccents(x.NomeAluno)) = UCase(eutil.StripAccents(y.NomeAluno)) Then
            Return 0
        ElseIf x.NomeAluno = "" Then
            Return -1
        ElseIf y.NomeAluno = "" Then
            Return 1
        ElseIf UCase(eutil.StripAccents(x.NomeAluno)) > UCase(eutil.StripAccents(y.NomeAluno)) Then
            Return 1
        ElseIf UCase(eutil.StripAccents(x.NomeAluno)) < UCase(eutil.StripAccents(y.NomeAluno)) Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class

Public Class ComparadorDTOAlunosTurmaOrdem
    Implements IComparer(Of DTOListaAlunosDirectorTurma)

    Public Function Compare(x As DTOListaAlunosDirectorTurma, y As DTOListaAlunosDirectorTurma) As Integer Implements IComparer(Of DTOListaAlunosDirectorTurma).Compare
        ' Ascending by NumOrdem with zero first. For values 5, 0 and -3 the sorted order is 0, -3,
        ' 5: 0 against -3 returns -1 here, and -3 against 5 returns -1 further down.
        If x.NumOrdem = y.NumOrdem Then
            Return 0
        ElseIf x.NumOrdem = 0 Then
            Return -1
        ElseIf y.NumOrdem = 0 Then
            Return 1
        ElseIf x.NumOrdem > y.NumOrdem Then
            Return 1
        ElseIf x.NumOrdem < y.NumOrdem Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class

Public Class ComparadorDTOAlunosTurmaProcesso
    Implements IComparer(Of DTOListaAlunosDirectorTurma)

    Public Function Compare(x As DTOListaAlunosDirectorTurma, y As DTOListaAlunosDirectorTurma) As Integer Implements IComparer(Of DTOListaAlunosDirectorTurma).Compare
        ' Same zero-first ascending rule as NumOrdem, applied to Processo.
        If x.Processo = y.Processo Then
            Return 0
        ElseIf x.Processo = 0 Then
            Return -1
        ElseIf y.Processo = 0 Then
            Return 1
        ElseIf x.Processo > y.Processo Then
            Return 1
        ElseIf x.Processo < y.Processo Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class

Public Class ComparadorDTOMatriculaDeAlunoEmModulo
    Implements IComparer(Of DTOMatriculaDeAlunoEmModulo)

    Public Function Compare(x As DTOMatriculaDeAlunoEmModulo, y As DTOMatriculaDeAlunoEmModulo) As Integer Implements IComparer(Of DTOMatriculaDeAlunoEmModulo).Compare
        ' Same zero-first ascending rule, applied to Ordem.
        If x.Ordem = y.Ordem Then
            Return 0
        ElseIf x.Ordem = 0 Then
            Return -1
        ElseIf y.Ordem = 0 Then
            Return 1
        ElseIf x.Ordem > y.Ordem Then
            Return 1
        ElseIf x.Ordem < y.Ordem Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class

Public Class ComparadorDTOPercursoEscolarAluno
    Implements IComparer(Of DTOPercursoEscolarAluno)

    Public Function Compare(x As DTOPercursoEscolarAluno, y As DTOPercursoEscolarAluno) As Integer Implements IComparer(Of DTOPercursoEscolarAluno).Compare
        ' Same zero-first ascending rule applied to AnoLectivo_Inteiro, so a zero year sorts
        ' before every other year.
        If x.AnoLectivo_Inteiro = y.AnoLectivo_Inteiro Then
            Return 0
        ElseIf x.AnoLectivo_Inteiro = 0 Then
            Return -1
        ElseIf y.AnoLectivo_Inteiro = 0 Then
            Return 1
        ElseIf x.AnoLectivo_Inteiro > y.AnoLectivo_Inteiro Then
            Return 1
        ElseIf x.AnoLectivo_Inteiro < y.AnoLectivo_Inteiro Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class

Public Class ComparadorDTODisciplinasTurmaMenuSumario
    Implements IComparer(Of DTODisciplinasProfessorMenuSumariosWeb)

    Public Function Compare(x As DTODisciplinasProfessorMenuSumariosWeb, y As DTODisciplinasProfessorMenuSumariosWeb) As Integer Implements IComparer(Of DTODisciplinasProfessorMenuSumariosWeb).Compare
        If x.Ordem_Disciplina = y.Ordem_Disciplina Then
            ' On equal Ordem_Disciplina, a zero FK_OfertaTurno goes after a non-zero one, the
            ' reverse of the zero rule below. (Ordem 2, FK 0) against (Ordem 2, FK 7) returns 1,
            ' so FK 7 comes first.
            If x.FK_OfertaTurno = 0 AndAlso y.FK_OfertaTurno <> 0 Then
                Return 1
            ElseIf y.FK_OfertaTurno = 0 AndAlso x.FK_OfertaTurno <> 0 Then
                Return -1
            Else
                Return 0
            End If
        End If
        ' Different Ordem_Disciplina values use the zero-first ascending rule.
        If x.Ordem_Disciplina = 0 Then
            Return -1
        ElseIf y.Ordem_Disciplina = 0 Then
            Return 1
        ElseIf x.Ordem_Disciplina > y.Ordem_Disciplina Then
            Return 1
        ElseIf x.Ordem_Disciplina < y.Ordem_Disciplina Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class

Public Class ComparadorDTOProfessores
    Implements IComparer(Of DTOProfessoresNotificacoes)

    Public Function Compare(x As DTOProfessoresNotificacoes, y As DTOProfessoresNotificacoes) As Integer Implements IComparer(Of DTOProfessoresNotificacoes).Compare
        ' Same name rules as ComparadorDTOAlunosTurma, applied to NomeProfessor.
        Dim eutil As New Services.UtilService

        If UCase(eutil.StripAccents(x.NomeProfessor)) = UCase(eutil.StripAccents(y.NomeProfessor)) Then
            Return 0
        ElseIf x.NomeProfessor = "" Then
            Return -1
        ElseIf y.NomeProfessor = "" Then
            Return 1
        ElseIf UCase(eutil.StripAccents(x.NomeProfessor)) > UCase(eutil.StripAccents(y.NomeProfessor)) Then
            Return 1
        ElseIf UCase(eutil.StripAccents(x.NomeProfessor)) < UCase(eutil.StripAccents(y.NomeProfessor)) Then
            Return -1
        Else
            Return 0
        End If


    End Function
End Class
