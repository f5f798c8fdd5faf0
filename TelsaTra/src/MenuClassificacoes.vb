''' <summary>
''' Sets up the grading screen. PopulateForm records the professor and class in the shared
''' ReportingHelper, then passes all the identifiers on to the module selector. On load it gives the
''' print bar the R14 and R40 report buttons.
''' </summary>
Public Class MenuClassificacoes
    Public Sub PopulateForm(ByVal idTurma As Integer, ByVal idProf As Integer, ByVal idOTurno As Integer, ByVal idDisciplina As Integer, ByVal disciplina As String)
        ReportingHelper.Reporting_FK_Professor = idProf
        ReportingHelper.Reporting_FK_Turma = idTurma
        SeleccaoModulo5.PopulateForm(idTurma, idProf, idOTurno, idDisciplina, disciplina)
    End Sub


    Private Sub MenuClassificacoes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        BarraImpressoes1.PopulateForm(New IAmReportButton() {New R14, New R40})
    End Sub

    Public Event AlunoSelecionadoChanged(ByVal Aluno As RecorrenteService.Entidade)
    Public Event EscondeNomeFotoAluno()
End Class
