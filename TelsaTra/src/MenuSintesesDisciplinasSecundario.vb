''' <summary>
''' Shows a subject's name and passes the class, subject and shift ids to a child student selector,
''' which loads that student list. PopulateForm runs only once until _NeedRefresh is set true again.
''' When a student is picked in the selector, the handler shows a wait cursor while the enrolment id
''' goes through PreencheSintese to PreencheNota.
''' </summary>
Public Class MenuSintesesDisciplinasSecundario
    Inherits GalmelioMais.Core.Web.UserControlBase

    ''' <summary>
    ''' Starts true so the first PopulateForm call loads; PopulateForm clears it, so later calls do
    ''' nothing until the property sets it again.
    ''' </summary>
    Dim needRefresh As Boolean = True

    <ComponentModel.Browsable(False)>
    Public WriteOnly Property _NeedRefresh As Boolean
        Set(value As Boolean)
            needRefresh = value
        End Set
    End Property

    Private _idTurma As Int32
    Private _idOfertaTurno As Int32
    Private _idProfessor As Int32
    Private _idDisciplina As Int32
    Private _Disciplina As String

    Public Sub PopulateForm(nomeDisciplina As String, idDisciplina As Int32, idTurma As Int32, idOfertaTurno As Int32, idProf As Int32)

        If needRefresh Then
            _Disciplina = nomeDisciplina
            _idDisciplina = idDisciplina
            _idProfessor = idProf
            _idDisciplina = idDisciplina
            _idTurma = idTurma
            _idOfertaTurno = idOfertaTurno

            SeleccionarAlunoSintesesSecundario1.PopulateForm(_idTurma, _idDisciplina, _idOfertaTurno)

            lblDisciplina.Text = _Disciplina
            needRefresh = False
        End If

    End Sub

    ''' <summary>
    ''' Only the enrolment id is used; the cursor is restored after filling.
    ''' </summary>
    Private Sub SeleccionarAlunoSinteses1_AlunoSintesesSelecionadoChanged(idMatricula As Integer, soLeitura As Boolean, pkTurma As Integer, nomeAluno As String, pkAluno As Integer) Handles SeleccionarAlunoSintesesSecundario1.AlunoSintesesSelecionadoChanged
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        PreencheSintese(idMatricula)
        Me.Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Filling the synthesis consists only of filling the grade for the same enrolment.
    ''' </summary>
    Private Sub PreencheSintese(pkMatricula As Integer)
        PreencheNota(pkMatricula)
    End Sub


    Private Sub PreencheNota(idMatricula As Integer)

    End Sub

End Class
