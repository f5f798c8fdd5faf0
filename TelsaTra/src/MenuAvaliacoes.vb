' Hosts a tabbed set of evaluation screens for one class, discipline, teacher and shift offering,
' and relays student events from the child menus to its container. PopulateForm stores the ids,
' fills the grades menu at once, and shows the class-director tab only for that class's director.
' Other tabs load from the stored ids when selected, so PopulateForm must run first or they
' receive zero ids.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web

Public Class MenuAvaliacoes
    Inherits UserControlBase

    ''' <summary>
    ''' Raised for a student chosen in the grades or path menu, so the host handles one event
    ''' whichever tab made the choice.
    ''' </summary>
    Public Event AlunoSelecionadoChanged(ByVal Aluno As RecorrenteService.Entidade)
    Public Event EscondeNomeFotoAluno()

    ''' <summary>
    ''' Read by the tab-change handler, so a tab reloads with these ids on every selection.
    ''' </summary>
    Private _idTurma As Integer
    Private _idOfertaTurno As Integer
    Private _idProfessor As Integer
    Private _idDisciplina As Integer

    Private _Disciplina As String
    Private _Turma As String
    Private _AnoLectivo As Integer
    Private _Processo As Integer

    Dim ServicoTurma As New RecorrenteService.Services.TurmaService

    ''' <summary>
    ''' Stores the ids for the other tabs, which load when opened, and loads the grades tab and the
    ''' selected tab now.
    ''' </summary>
    Public Sub PopulateForm(ByVal idTurma As Integer, ByVal idOfertaTurno As Integer, ByVal idProfessor As Integer, ByVal idDisciplina As Integer)

        _idTurma = idTurma
        _idOfertaTurno = idOfertaTurno
        _idProfessor = idProfessor
        _idDisciplina = idDisciplina

        MenuClassificacoes1.PopulateForm(_idTurma, _idProfessor, _idOfertaTurno, _idDisciplina, _Disciplina)

        ' The director tab is shown or hidden on every call, so moving to a class the teacher does
        ' not direct hides it again.
        Dim blnDT As Boolean = New RecorrenteService.Services.TurmaService().VerificaDirectorTumaDaTurma(_idTurma, _idProfessor)
        If blnDT Then

            TabClassificacoesDT.Show()
        Else
            TabClassificacoesDT.Hide()
        End If

        ' The grades menu was filled above, so running the handler for that tab would load it
        ' twice. Any other selected tab loads now with the new ids, and nothing more loads when no
        ' tab is selected.
        If TabAvaliacoes.SelectedItem IsNot Nothing AndAlso TabAvaliacoes.SelectedItem.Name <> TabClassificacoes.Name Then
            TabAvaliacoes_SelectedIndexChanged(TabAvaliacoes, EventArgs.Empty)
        End If
    End Sub

    Private Sub MenuClassificacoes1_AlunoSelecionadoChanged(ByVal Aluno As RecorrenteService.Entidade) Handles MenuClassificacoes1.AlunoSelecionadoChanged
        RaiseEvent AlunoSelecionadoChanged(Aluno)
    End Sub

    Private Sub MenuClassificacoes1_EscondeNomeFotoAluno() Handles MenuClassificacoes1.EscondeNomeFotoAluno
        RaiseEvent EscondeNomeFotoAluno()
    End Sub

    Private Sub MenuSintesesDisciplinas1_AlunoSelecionadoChanged(ByVal Aluno As RecorrenteService.Entidade)
        RaiseEvent AlunoSelecionadoChanged(Aluno)
    End Sub

    Private Sub MenuSintesesGlobais1_AlunoSelecionadoChanged(ByVal Aluno As RecorrenteService.Entidade)
        RaiseEvent AlunoSelecionadoChanged(Aluno)
    End Sub

    Private Sub AreaDocente_MenuPercurso1_EscondeNomeFotoAluno() Handles AreaDocente_MenuPercurso1.EscondeNomeFotoAluno
        RaiseEvent EscondeNomeFotoAluno()
    End Sub

    ''' <summary>
    ''' The path menu's differently named event is relayed as the same public event the grades menu
    ''' uses.
    ''' </summary>
    Private Sub AreaDocente_MenuPercurso1_MudouAlunoSeleccionado(ByVal Aluno As RecorrenteService.Entidade) Handles AreaDocente_MenuPercurso1.MudouAlunoSeleccionado
        RaiseEvent AlunoSelecionadoChanged(Aluno)
    End Sub

    Private Sub TabAvaliacoes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabAvaliacoes.SelectedIndexChanged
        ' Tabs not listed here load nothing on selection.
        Select Case TabAvaliacoes.SelectedItem.Name
            Case TabAgenda.Name
                MenuAgenda1.PopulateForm(_idProfessor, _idTurma, _idDisciplina)

            Case TabClassificacoes.Name
                MenuClassificacoes1.PopulateForm(_idTurma, _idProfessor, _idOfertaTurno, _idDisciplina, _Disciplina)

            Case TabClassificacoesDT.Name
                MenuAvaliacaoDT1.Populate(_idTurma)

            Case TabPercurso.Name
                ' The path menu's student selector gets all four ids before the menu's
                ' PopulateForm is called.
                AreaDocente_MenuPercurso1.SeleccaoAluno1.IDDisciplina = _idDisciplina
                AreaDocente_MenuPercurso1.SeleccaoAluno1.IDOfertaTurno = _idOfertaTurno
                AreaDocente_MenuPercurso1.SeleccaoAluno1.IDTurma = _idTurma
                AreaDocente_MenuPercurso1.SeleccaoAluno1.IDProfessor = _idProfessor
                AreaDocente_MenuPercurso1.PopulateForm()

        End Select

    End Sub

End Class
