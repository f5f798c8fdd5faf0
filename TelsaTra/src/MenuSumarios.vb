' Sets up a menu that shows a professor's lesson summaries for one class and discipline, and shows
' a duties tab only to class or course directors. PopulateForm stores the ids, looks up director
' status for the current school year and school, and then loads the nested lessons and duties
' controls. A student selection made in the nested lessons control is passed on through this
' control's own AlunoSeleccionadoChanged event.
Imports GalmelioMais.Core
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Web
Imports Gizmox.WebGUI.Forms
Imports TelsaTra.WebSolutions
Imports TelsaTra.WScanDocumentos
Imports TelsaTra.RecorrenCom
Imports System.Net.Mail
Imports RecorrenteService.Services
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports GalmelioRGPD.UI
Public Class MenuSumarios

#Region "Eventos"

    Public Event AlunoSeleccionadoChanged(Aluno As RecorrenteService.Entidade)


#End Region

#Region "Atributos"

    Dim ServicoProfessor As New ProfessorService

    Dim _idTurma As Integer
    Dim _idDisciplina As Integer
    Dim _FKDisciplina_FKOfertaTurno As String
    Dim _idProfessor As Integer


#End Region

#Region "Métodos"

    Public Sub PopulateForm(idProfessor As Integer, idTurma As Integer, idDisciplina As Integer, idDiscidTurno As String)

        ' The class is loaded only for its Designacao, which is passed to the lessons control
        ' below.
        Dim t As New TelsaTraDAL.DAL.Turma(idTurma)

        _idTurma = idTurma
        _idDisciplina = idDisciplina
        _FKDisciplina_FKOfertaTurno = idDiscidTurno
        _idProfessor = idProfessor
        Dim isDirecotTurma = ServicoProfessor.VerificaProfessorDirectorTurma(UserHelper.AnoLectivoInteiro, idProfessor, UserHelper.IDDaEscola)
        Dim isDirecotCurso = ServicoProfessor.VerificaProfessorDirectorCurso(UserHelper.AnoLectivoInteiro, idProfessor, UserHelper.IDDaEscola)
        ' The duties tab is visible only when at least one of the two director checks is true.
        TabCargos.Visible = isDirecotTurma Or isDirecotCurso
        TabCargos.Visible = isDirecotTurma Or isDirecotCurso
        MenuSumarioscargos1.Professor = ""
        ' FK_Professor has to be set before the call to the parameterless PopulateForm below,
        ' because that call receives no ids.
        MenuSumarioscargos1.FK_Professor = idProfessor
        MenuSumariosAulas1.PopulateForm(t.Designacao, _idTurma, _idDisciplina, "", _idProfessor, _FKDisciplina_FKOfertaTurno)
        MenuSumarioscargos1.PopulateForm()
        TabCronograma.Hide()

    End Sub

    Private Sub MenuSumariosAulas1_AlunoSeleccionadoChanged(Aluno As RecorrenteService.Entidade) Handles MenuSumariosAulas1.AlunoSeleccionadoChanged
        ' Passes the same student object on unchanged, so code using this menu never handles the
        ' nested control directly.
        RaiseEvent AlunoSeleccionadoChanged(Aluno)
    End Sub

#End Region

End Class
