' Chains child controls into a cascade. PopulateForm fills the report bar and the discipline
' selector. A chosen discipline fills RegistoSumarios5, and a chosen summary fills
' MarcacaoFaltasPorAluno5. A chosen student is re-raised to the host through
' AlunoSeleccionadoChanged. Each downstream control is filled only when the step before it raises
' its event.
Imports RecorrenteService
Imports Gizmox.WebGUI.Forms


Public Class MenuSumariosAulas : Inherits Gizmox.WebGUI.Forms.UserControl
    Public Event AlunoSeleccionadoChanged(ByVal Aluno As RecorrenteService.Entidade)
    Private Sub SeleccaoDisciplinaAulas_DisciplinaAulasSeleccionadaChanged(ByVal idDisciplina As Integer, Disciplina As String, ByVal IDTurma As Integer, IDOfertaTurno As Integer, IDProfessor As Integer) Handles SeleccaoDisciplinaAulas5.DisciplinaAulasSeleccionadaChanged
        ' The argument order differs from the handler's signature: Disciplina is passed last.
        Me.RegistoSumarios5.PopulateForm(idDisciplina, IDTurma, IDOfertaTurno, IDProfessor, Disciplina)
    End Sub
    Private Sub RegistoSumarios_SumarioSeleccionadoChanged(ByVal idSumario As Integer) Handles RegistoSumarios5.SumarioSeleccionadoChanged
        Me.MarcacaoFaltasPorAluno5.PopulateForm(idSumario)
    End Sub

    Public Sub PopulateForm(turma As String, ByVal idTurma As Integer, ByVal idDisciplina As Integer, ByVal nomeDisciplina As String, ByVal idProfessor As Integer, ByVal FKDisciplina_FKOfertaTurno As String)
        AddBtns()
        Me.SeleccaoDisciplinaAulas5.PopulateForm(turma, idProfessor, idTurma, FKDisciplina_FKOfertaTurno)
    End Sub


    Private Sub MarcacaoFaltasPorAluno5_AlunoSeleccionadoChanged(Aluno As Entidade) Handles MarcacaoFaltasPorAluno5.AlunoSeleccionadoChanged
        ' Re-raises the student chosen in the child so the host of this control receives it
        ' without handling the child directly.
        RaiseEvent AlunoSeleccionadoChanged(Aluno)
    End Sub

    Private Sub AddBtns()
        ' Creates new R03 and R04 instances on every PopulateForm call.
        Me.BarraImpressoes1.PopulateForm(New IAmReportButton() {New R03(), New R04})
    End Sub

End Class
