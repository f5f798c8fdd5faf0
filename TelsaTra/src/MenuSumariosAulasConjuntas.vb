Imports Gizmox.WebGUI.Forms

''' <summary>
''' Summaries and absences of a joint-lesson group. Inicial gives the group as a negative class id
''' (idGrupoAulaConjunta = -key of the group).
''' </summary>
Public Class MenuSumariosAulasConjuntas
    Public Event AlunoSeleccionadoChanged(ByVal Aluno As RecorrenteService.Entidade)

    <System.ComponentModel.Browsable(False)> Public Property idProfessor As Integer
    <System.ComponentModel.Browsable(False)> Public Property idGrupoAulaConjunta As Integer

    Public Sub PopulateForm()
        Dim professor As Integer = idProfessor
        ' When no teacher is set, the teacher last stored in ReportingHelper is used.
        If professor = 0 Then professor = ReportingHelper.Reporting_FK_Professor
        ' The negative id becomes the group key, e.g. -7 gives 7; a positive value passes
        ' unchanged.
        SeleccaoDisciplinaAulas1.PopulateFormAulasConjuntas(Math.Abs(idGrupoAulaConjunta), professor)
    End Sub

    ''' <summary>
    ''' The selector's IDTurma here carries the joint-lesson group key, which is why it goes to
    ''' FK_GrupoAulasConjuntas.
    ''' </summary>
    Private Sub SeleccaoDisciplinaAulas1_DisciplinaAulasSeleccionadaChanged(ByVal idDisciplina As Integer, Disciplina As String, ByVal IDTurma As Integer, IDOfertaTurno As Integer, IDProfessor As Integer) Handles SeleccaoDisciplinaAulas1.DisciplinaAulasSeleccionadaChanged
        RegistoSumariosAC1.idDisciplina = idDisciplina
        RegistoSumariosAC1.NomeDisciplina = Disciplina
        RegistoSumariosAC1.FK_GrupoAulasConjuntas = IDTurma
        RegistoSumariosAC1.FK_Professor = IDProfessor
        ' The label is filled before the summaries are loaded.
        RegistoSumariosAC1.PopulateLabel()
        RegistoSumariosAC1.PopulateForm()
    End Sub

    Private Sub RegistoSumariosAC1_SumarioSeleccionadoChanged(idSumario As Integer) Handles RegistoSumariosAC1.SumarioSeleccionadoChanged
        ' Completes the chain: discipline choice loads summaries, and a summary choice loads its
        ' absences.
        MarcacaoFaltasPorAlunoAC1.idSumario = idSumario
        MarcacaoFaltasPorAlunoAC1.PopulateForm()
    End Sub

    Private Sub MarcacaoFaltasPorAlunoAC1_AlunoSeleccionadoChanged(ByVal Aluno As RecorrenteService.Entidade) Handles MarcacaoFaltasPorAlunoAC1.AlunoSeleccionadoChanged
        ' Re-raised unchanged so the containing screen learns of the student choice.
        RaiseEvent AlunoSeleccionadoChanged(Aluno)
    End Sub
End Class
