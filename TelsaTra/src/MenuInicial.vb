' A user control that ties together a class's student picker, the picked student's disciplines,
' absence marking, behaviour records, disciplinary processes and a report button bar. The caller
' sets the id properties and then calls FormLoad_Mine, which computes two flags from ServicoTurma,
' may fetch the students who have reached the absence limit, and loads the student picker and
' report buttons. Picking a student fills the discipline, behaviour and disciplinary children and
' raises AlunoSelecionadoChanged. Picking a discipline loads absence marking. Each step also
' writes ids into the shared ReportingHelper so the report buttons act on the current selection.
Option Strict On
Option Explicit On

Imports System.Linq
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports GalmelioMais.Core.Web
Imports RecorrenteService
Imports RecorrenteService.Services
Imports System.ComponentModel
Imports RecorrenteService.DALDTOs

Public Class MenuInicial
    Inherits UserControlBase

    Private ServicoTurma As New TurmaService
    Private ServicoFaltas As New FaltasService


    Private _Processo As Integer
    Private _AnoLectivo As String    
    Private _id_Disciplina As Integer
    Private _id_Professor As Integer
    Private _id_Turma As Integer
    Private _id_OfertaTurno As Integer
    ''' <summary>
    ''' Set once in FormLoad_Mine and read again in the student handler. Before the load they stay
    ''' False.
    ''' </summary>
    Private DTTurmaEmVisualizacao As Boolean = False
    Private DCTurmaEmVisualizacao As Boolean = False
    ''' <summary>
    ''' Starts empty and is replaced only when the first flag and the yearly-total setting are both
    ''' true. The same instance is handed to both selection children.
    ''' </summary>
    Private ListaAlunosLimiteFaltas As New List(Of DTOAlunoDisciplinasLimiteFaltas)

    <Browsable(False)>
    Public Property Processo As Integer
        Get
            Return _Processo
        End Get
        Set(value As Integer)
            _Processo = value
        End Set
    End Property

    <Browsable(False)>
    Public Property AnoLectivo As String
        Get
            Return _AnoLectivo
        End Get
        Set(value As String)
            _AnoLectivo = value
        End Set
    End Property
    <Browsable(False)>
    Public Property id_Disciplina As Integer
        Get
            Return _id_Disciplina
        End Get
        Set(value As Integer)
            _id_Disciplina = value
        End Set
    End Property
    <Browsable(False)>
    Public Property id_Professor As Integer
        Get
            Return _id_Professor
        End Get
        Set(value As Integer)
            _id_Professor = value
        End Set
    End Property
    <Browsable(False)>
    Public Property id_Turma As Integer
        Get
            Return _id_Turma
        End Get
        Set(value As Integer)
            _id_Turma = value
        End Set
    End Property
    <Browsable(False)>
    Public Property id_OfertaTurno As Integer
        Get
            Return _id_OfertaTurno
        End Get
        Set(value As Integer)
            _id_OfertaTurno = value
        End Set
    End Property

    ''' <summary>
    ''' Needs id_Turma, id_Disciplina, id_Professor and id_OfertaTurno to be set first, because
    ''' every service call and child setup here reads them.
    ''' </summary>
    Public Sub FormLoad_Mine()
        DTTurmaEmVisualizacao = ServicoTurma.VerificaDirectorTumaDaTurma(id_Turma, UserHelper.UtilizadorProgramaPKProfessor)
        DCTurmaEmVisualizacao = ServicoTurma.VerificaDirectorCursoDaTurma(id_Turma, UserHelper.UtilizadorProgramaPKProfessor)

        ' The reporting course id is looked up from the class, so the two reporting keys always
        ' refer to the same class.
        ReportingHelper.Reporting_FK_Turma = id_Turma
        ReportingHelper.Reporting_FK_Curso = New CursoService().DaIDCursoPelaTurma(id_Turma)

        If DTTurmaEmVisualizacao Then

            ' These stay empty unless ConfigTotalFaltasPorAnoLectivo is true. With the setting
            ' off, both are "", the fetch below is skipped and the list stays empty.
            Dim LimiteFaltasInicioAnoLectivo As String = ""
            Dim LimiteFaltasFimAnoLectivo As String = ""

            If UserHelper.ConfigTotalFaltasPorAnoLectivo = True Then
                LimiteFaltasInicioAnoLectivo = CStr(UserHelper.AnoLectivoInicio1Periodo)
                LimiteFaltasFimAnoLectivo = CStr(UserHelper.AnoLectivoFim3Periodo)
            End If

            ' The range runs from the first-period start to the third-period end, passed as
            ' strings.
            If (LimiteFaltasInicioAnoLectivo <> "" And LimiteFaltasFimAnoLectivo <> "") Then
                Me.ListaAlunosLimiteFaltas = Me.ServicoFaltas.DaListaAlunosAtingiramLimiteFaltas(UserHelper.IDDaEscola, Me.id_Turma, LimiteFaltasInicioAnoLectivo, LimiteFaltasFimAnoLectivo)
            End If

        End If

        SeleccaoAluno10.IDDisciplina = id_Disciplina
        SeleccaoAluno10.IDTurma = id_Turma
        SeleccaoAluno10.IDProfessor = id_Professor
        SeleccaoAluno10.IDOfertaTurno = id_OfertaTurno
        SeleccaoAluno10.ListaAlunos_LimiteFaltas = ListaAlunosLimiteFaltas
        SeleccaoAluno10.LoadForm_Mine()



        AddRptBts()
    End Sub

    Private Sub AddRptBts()

        ' Runs the same check as FormLoad_Mine with the same arguments, not the stored flag.
        Dim isDTTurmaEmVisualizacao As Boolean = ServicoTurma.VerificaDirectorTumaDaTurma(id_Turma, UserHelper.UtilizadorProgramaPKProfessor)

        ' There are eight buttons for every user. When the check is true, R17 and R18 are added,
        ' making ten.
        Dim bts As List(Of IAmReportButton) = (New IAmReportButton() {New R01, New R02, New R05, New R06, New R07, New R08, New R09, New R11}).ToList

        If isDTTurmaEmVisualizacao Then
            bts.AddRange({New R17, New R18})
        End If

        BarraImpressoes1.PopulateForm(bts)
    End Sub

    ''' <summary>
    ''' Absence marking covers the first-period start through today for the picked enrolment and
    ''' discipline.
    ''' </summary>
    Private Sub SeleccaoDisciplina_DisciplinaSeleccionadaChanged(ByVal idDisciplina As Integer, ByVal idMatricula As Integer, ByVal idLinhaMatricula As Integer) Handles SeleccaoDisciplina10.DisciplinaSeleccionadaChanged

        MarcacaoFaltas10.idProfessor = Me.id_Professor
        MarcacaoFaltas10.idTurma = Me.id_Turma
        MarcacaoFaltas10.ID_Matricula = idMatricula
        MarcacaoFaltas10.IdDisciplina = idDisciplina
        MarcacaoFaltas10.Data_Inicio = UserHelper.AnoLectivoInicio1Periodo
        MarcacaoFaltas10.Data_Fim = Date.Now.Date
        MarcacaoFaltas10.LoadForm_Mine()

        ' The enrolment line is loaded by id only to read its offering, which then scopes the
        ' absence reports together with the discipline.
        Dim ObjLinhaMatricula As New TelsaTraDAL.DAL.LinhaMatricula(idLinhaMatricula)

        ReportingHelper.Reporting_FK_Disciplina_ParaFaltas = idDisciplina
        ReportingHelper.Reporting_FK_OfertaTurno_ParaFaltas = ObjLinhaMatricula.Fk_OfertaTurno

    End Sub

    Public Event AlunoSelecionadoChanged(Aluno As Entidade)
    Private Sub SeleccaoAluno_AlunoSeleccionadoChanged(ByVal Processo As Integer, ByVal IDMatricula As Integer) Handles SeleccaoAluno10.AlunoSelecionadoChanged
        Dim obj As New Entidade
        ' Turns the process number into the student key by way of the school id. That key drives
        ' the load, the reporting key and the children below.
        Dim idAluno As Integer = obj.DaPKAlunoPeloProcesso(Processo, UserHelper.IDDaEscola)
        obj.LoadAluno(idAluno)

        ReportingHelper.Reporting_FK_Aluno = idAluno
        ReportingHelper.Reporting_FK_Matricula = IDMatricula

        SeleccaoDisciplina10.Processo = Processo
        SeleccaoDisciplina10.AnoLectivo = AnoLectivo
        ' The day limit is today, matching the absence marking end date.
        SeleccaoDisciplina10.Dia_Limite = Date.Now.Date
        SeleccaoDisciplina10.ID_Aluno = idAluno
        SeleccaoDisciplina10.id_Professor = id_Professor
        SeleccaoDisciplina10.ID_Matricula = IDMatricula
        SeleccaoDisciplina10.ID_Turma = id_Turma
        SeleccaoDisciplina10.ListaAlunos_LimiteFaltas = Me.ListaAlunosLimiteFaltas
        SeleccaoDisciplina10.LoadForm_Mine()


        ' Raised after the discipline picker has loaded but before behaviour and disciplinary data
        ' are filled in.
        RaiseEvent AlunoSelecionadoChanged(obj)

        RegistoComportamento10.ID_Matricula = IDMatricula
        RegistoComportamento10.ID_Disciplina = id_Disciplina
        RegistoComportamento10.ID_Professor = id_Professor
        ' Both flags come from FormLoad_Mine. If this fires before that load, they are False.
        RegistoComportamento10.DirectorTurma = DTTurmaEmVisualizacao
        RegistoComportamento10.DirectorCurso = DCTurmaEmVisualizacao
        RegistoComportamento10.LoadForm_Mine()

        ' The disciplinary picker is scoped by student, enrolment and class before PopulateForm
        ' runs.
        SeleccaoProcessoDisciplinar2.FK_Aluno = idAluno
        SeleccaoProcessoDisciplinar2.FKMatricula = IDMatricula
        SeleccaoProcessoDisciplinar2.FKTurma = Me.id_Turma
        SeleccaoProcessoDisciplinar2.PopulateForm()

    End Sub

End Class
