' A Web GUI user control that hosts an agenda calendar child control for one teacher, class and
' subject, and fills it with school months, the day's timetable slots, saved agenda entries and
' lesson periods. PopulateForm has to run first: it replaces any previous child, wires the child's
' date-change, booking, edit and delete events to handlers here, then fills it. The booking, edit
' and delete handlers check permissions through the services. Saving and deleting may wait on a
' yes/no prompt whose callback does the work, and both then reload the day's activities. Months,
' dates and activities are loaded with the child's InPopulateMode set true and then reset to
' false.
Imports GalmelioDestaques
Imports GalmelioMais.Core
Imports GalmelioMais.Recaptcha.WebGui
Imports RGPD_UI
Imports RecorrenteService.Services
Imports GalmelioServices.GLOBAL_
Imports RecorrenteService.DALDTOs
Imports RecorrenteService

Public Class MenuAgenda
    Inherits GalmelioMais.Core.Web.UserControlBase

    ''' <summary>
    ''' The current child control. It is Nothing until PopulateForm runs, and every other method
    ''' here uses it.
    ''' </summary>
    Dim sh As Agenda.MenuAgenda
    ''' <summary>
    ''' Holds the date most recently loaded by PreencheActividades.
    ''' </summary>
    Dim dia As Date

    Public Property IDProfessor As Int32
    Public Property IDTurma As Int32
    Public Property IDDisciplina As Int32

    ''' <summary>
    ''' Shared service for agenda queries, saves, deletes and permission checks.
    ''' </summary>
    Dim sp As ProfessorService = New ProfessorService

    ''' <summary>
    ''' Proceeds when at least one id is non-zero, so a call with only a class id still builds the
    ''' calendar.
    ''' </summary>
    Public Sub PopulateForm(idProf As Int32, idTur As Int32, idDisc As Int32)
        'não posso prosseguir se não tiver um caminho!
        If idProf = 0 And idTur = 0 And idDisc = 0 Then Exit Sub

        ' Removing the old child first keeps repeated calls from stacking calendars. On the first
        ' call sh is still Nothing.
        Me.Controls.Remove(sh)

        IDProfessor = idProf
        IDTurma = idTur
        IDDisciplina = idDisc

        sh = New Agenda.MenuAgenda()
        sh.Dock = Gizmox.WebGUI.Forms.DockStyle.Fill

        AddHandler sh.AlterouData, AddressOf PreencheActividades
        AddHandler sh.FazerNovaMarcacao, AddressOf MarcaAgenda
        AddHandler sh.FazerNovaMarcacaoDeHorarios, AddressOf MarcaDeHorario
        AddHandler sh.EditaMarcacao, AddressOf EditarMarcacao
        AddHandler sh.EliminarEvento, AddressOf ApagaAtividade

        ' Must come after the id assignments, because ContextToModule reads those properties to
        ' build the header.
        sh.ModuleContext = ContextToModule()

        PreencheMeses()
        SetDates(Now)

        PreencheActividades(Now)

        UpdateTempos(Now)

        Me.Controls.Add(sh)
    End Sub


    Private Sub PreencheMeses()
        sh.InPopulateMode = True

        Dim us As New GalmelioServices.GLOBAL_.UtilService
        Dim dt As DataTable = us.DaTabelaMesesLectivos()

        sh.PreencheMeses(dt)
        sh.InPopulateMode = False

    End Sub

    Private Sub SetDates(d As DateTime)
        sh.InPopulateMode = True
        sh.SetDates(d)
        sh.InPopulateMode = False
    End Sub

    ''' <summary>
    ''' Also handles the child's AlterouData event, so picking another date reloads the month
    ''' markings, that day's class timetable and its saved entries.
    ''' </summary>
    Private Sub PreencheActividades(dia As Date)
        Me.dia = dia

        Dim mds As DataTable = sp.DalistaDiasMesAgendaProfessor(dia.Year, dia.Month, IDTurma)

        Dim hors As List(Of RecorrenteService.Services.HorariosService.Horario) = RecorrenteService.Services.HorariosService.DaHorarioDia(IDTurma, dia, UserHelper.AnoLectivoInteiro)
        Dim listHoras As List(Of Agenda.Models.Horario) = (From x In hors Select New Agenda.Models.Horario(x.Dia, x.HoraInicio, x.HoraTermo, x.NumeroTurno, x.FK_Professor, x.FK_Turma, x.FK_Disciplina, x.Disciplina, x.Sala, x.Professor, x.DisciplinaExtenso, x.Ano, x.Turma)).ToList()

        Dim al As AgendaLoader = New AgendaLoader
        Dim dtoagendas As List(Of DTOAgenda) = al.LoadFrom(dia, IDTurma)

        ' Each entry gets IDTurma as its class instead of a value from the loaded record.
        Dim l As List(Of Agenda.Models.Agenda) = (From x In dtoagendas Select New Agenda.Models.Agenda(x.PK_ProfessorAgenda, IDTurma, x.FK_Professor, x.FK_Disciplina, x.Descricao, x.Data, x.HoraInicio, x.HoraTermo, x.Disciplina, x.CreatedOn)).ToList()

        sh.InPopulateMode = True
        sh.PreencheMarcacoesMes(mds)
        sh.PreencheActividade(listHoras, l)
        sh.InPopulateMode = False

    End Sub

    Public Sub SetBtnVisibility(value As Boolean)
        sh.SetBtnVisibility(value)
        UpdateTempos(Now)
    End Sub


    ''' <summary>
    ''' Deleting needs the same permission as editing. EliminaEvento is passed as the callback of
    ''' the yes/no prompt.
    ''' </summary>
    Private Sub ApagaAtividade(a As Agenda.Models.Agenda)
        If VerificaSePodeEditar(a) = False Then
            Exit Sub
        End If
        MyMsg(Of Agenda.Models.Agenda).YN("Eliminar registo?", AddressOf EliminaEvento, a)
    End Sub

    Private Sub EliminaEvento(a As Agenda.Models.Agenda)
        sp.ApagaMarcacaoAgendaProfessor(a.Pk_ProfessorAgenda)
        PreencheActividades(a.Data)
    End Sub

    ''' <summary>
    ''' Only new entries (key 0) are checked for an existing booking. On a clash, saving is handed
    ''' to the prompt's Grava callback. Existing entries are saved directly.
    ''' </summary>
    Private Sub MarcaAgenda(a As Agenda.Models.Agenda)
        If a.Pk_ProfessorAgenda = 0 Then
            If sp.VerificaPodeGravarAgendaProfessor(a.Pk_ProfessorAgenda, a.Fk_Turma, a.Data, a.HoraInicio, True) = False Then
                MyMsg(Of Agenda.Models.Agenda).YN("Já existe uma marcação para este dia. Deseja continuar?", AddressOf Grava, a)
                Exit Sub
            End If
        End If
        Grava(a)
    End Sub

    Private Sub MarcaDeHorario(a As Agenda.Models.Horario)

        If VerificarEAvisarSeDocenteTemDisciplina(a.FK_Turma, a.FK_Disciplina) = False Then
            Exit Sub
        End If

        ' Builds a new entry (key 0) from the timetable slot, owned by IDProfessor, with a
        ' description such as "Teste de <subject name>, <slot teacher>".
        Dim x As New Agenda.Models.Agenda(0, a.FK_Turma, IDProfessor, a.FK_Disciplina, "Teste de " & a.DisciplinaExtenso & ", " & a.Professor, a.Dia, a.HoraInicio, a.HoraTermo, a.Disciplina, Now)

        If sp.VerificaPodeGravarAgendaProfessor(0, a.FK_Turma, a.Dia, a.HoraInicio, True) = False Then
            MyMsg(Of Agenda.Models.Agenda).YN("Já existe uma marcação para este dia. Deseja continuar?", AddressOf Grava, x)
            Exit Sub
        End If

        Grava(x)
        PreencheActividades(a.Dia)
    End Sub

    Private Sub Grava(a As Agenda.Models.Agenda)
        ' The description fills two fields of the record, and the creation time is set to Now. The
        ' reload afterwards shows the saved entry.
        sp.GravaMarcacaoAgendaProfessor(New DTOAgendaProfessor(a.Pk_ProfessorAgenda, a.Descricao, a.Fk_Disciplina, a.Fk_Professor, a.Descricao, a.Fk_Turma, a.Data, a.HoraInicio, a.HoraTermo, Now))
        PreencheActividades(a.Data)
    End Sub

    Private Sub EditarMarcacao(a As Agenda.Models.Agenda)
        If VerificaSePodeEditar(a) = False Then
            Exit Sub
        End If
        sh.EventoCalendario(a)
    End Sub

    ''' <summary>
    ''' Permission needs both checks. For example, an administrator passes the subject check but is
    ''' still refused an entry whose owner is another teacher.
    ''' </summary>
    Private Function VerificaSePodeEditar(registo As Agenda.Models.Agenda) As Boolean
        If VerificarEAvisarSeDocenteTemDisciplina(registo.Fk_Turma, registo.Fk_Disciplina) = False Then
            Return False
        End If
        If IDProfessor <> registo.Fk_Professor Then
            MyMsg(Of Object).W("Não pode alterar o registo selecionado, pois pertence a outro docente.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Checks run in order: administrator, then class director, then teaching this subject in this
    ''' class. Only a failure of the last one shows a warning.
    ''' </summary>
    Private Function VerificarEAvisarSeDocenteTemDisciplina(pkTurma As Int32, pkDisciplina As Int32) As Boolean
        Dim servTurma As New TurmaService
        If UserHelper.TipoUtilizadorProgramaAdministrador Then
            Return True
        End If
        If servTurma.VerificaDirectorTumaDaTurma(pkTurma, IDProfessor) Then
            Return True
        End If
        Dim b As Boolean = sp.VerificaProfTemDisciplina(IDProfessor, pkTurma, pkDisciplina)
        If b = False Then
            MyMsg(Of Object).W("Não pode editar/marcar eventos de aulas que não leciona.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds a map from each period's start time to its end time, skipping periods with a blank
    ''' start or end. A period 08:30–09:20 becomes key "08:30" with value "09:20". A repeated start
    ''' time keeps the later end time.
    ''' </summary>
    Private Sub UpdateTempos(dia As Date)

        Dim ht As Dictionary(Of String, String) = New Dictionary(Of String, String)

        Dim alectivoserv As New AnoLectivoService

        Dim tempos As List(Of DTOTemposLectivos) = alectivoserv.DaListaTemposLectivosByAnoLectivo(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro)
        For Each tempo In tempos.Where(Function(x) x.HoraInicio.Trim() <> "" AndAlso x.HoraTermo.Trim() <> "")
            ht(tempo.HoraInicio) = tempo.HoraTermo
        Next

        sh.SetTempos(ht)

    End Sub


    ''' <summary>
    ''' Packs the user's role, school year and the current teacher, class and subject into the
    ''' context handed to the child control.
    ''' </summary>
    Private Function ContextToModule() As Agenda.ModuleContext

        Dim moddisciplina As New TelsaTra.Agenda.UserSession

        moddisciplina.Administrator = UserHelper.TipoUtilizadorProgramaAdministrador()
        moddisciplina.AnoLetivo = UserHelper.AnoLectivoInteiro
        moddisciplina.Name = UserHelper.NomeTipoUtilizadorPrograma()
        ' The IP is left empty.
        moddisciplina.IP = ""

        Dim header As New TelsaTra.Agenda.Header

        header.IDDisciplina = Me.IDDisciplina
        header.IDProfessor = Me.IDProfessor
        ' Teacher and subject names are looked up from the ids set in PopulateForm.
        header.NomeProfessor = RecorrenteService.Services.UtilService.DaNomeProfessor(Me.IDProfessor)
        header.IDTurma = Me.IDTurma
        header.NomeDisciplina = RecorrenteService.Services.UtilService.DaNomeDisciplina(Me.IDDisciplina)

        Dim ctx As New Agenda.ModuleContext

        ctx.UserSession = moddisciplina
        ctx.Header = header

        Return ctx

    End Function

End Class
