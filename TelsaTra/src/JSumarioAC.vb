' Creates or edits one lesson summary for a group of joint classes, then saves it through the
' joint-classes service. The caller sets FK_Professor, FK_Disciplina, fk_GrupoAulasConjuntas and
' idSumario (0 for a new summary), then calls PopulateForm before showing the form. PopulateForm
' resolves the group's first turma and turno offer, the allowed date range and the time-slot list,
' and loads any existing text. BtGravar_Click runs a chain of validations that stops at the first
' failure and ends in GravaSumario, which saves, raises GravouDados or ActualizouDados and may
' open the attachments window. The flags Inicio, FecharJanela, AbrirAnexosAposGravar and
' ErroAoGravar coordinate loading, the date handler and the attachments button with the save.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Core.Extensions.Data
Imports RecorrenteService.Services

Public Class JSumarioAC
    Inherits GalmelioMais.Core.Web.FormBase

    ''' <summary>
    ''' Raised by GravaSumario with the id returned by the save, only when the form started with
    ''' idSumario 0.
    ''' </summary>
    Public Event GravouDados(ByVal IDSumar As Integer)
    ''' <summary>
    ''' Raised by GravaSumario with the summary text when an existing summary was saved.
    ''' </summary>
    Public Event ActualizouDados(ByVal Texto As String)

    Private ServicoTurma As New TurmaService
    ''' <summary>
    ''' Supplies the group's first turma and turno offer in PopulateForm and performs the save in
    ''' GravaSumario.
    ''' </summary>
    Private sAulasConjuntas As New AulasConjuntasServiceNew 'INOV-7892
    Private ServicoCurso As New CursoService
    Private ServicoAnoLectivo As New AnoLectivoService
    Private ServicoProfessor As New ProfessorService
    ''' <summary>
    ''' Filled by PopulateForm from idSumario and used only to seed the controls.
    ''' </summary>
    Private _Detalhe As DetalheSumario


    'Variaveis globais
    Private DataMaxima As DateTime
    ''' <summary>
    ''' The range is set in PopulateForm. For teachers it comes from the teacher's active start and
    ''' end dates; for other users it runs from 1 September of AnoLectivoInteiro to 31 August of the
    ''' next year. It picks the default date, bounds new summaries and is passed to the save.
    ''' </summary>
    Private DataMinima As DateTime

    'variaveis globais
    Private ErroAoGravar As Boolean
    ''' <summary>
    ''' False only while btAnexos_Click drives a save, so GravaSumario leaves the form open.
    ''' </summary>
    Private FecharJanela As Boolean = True
    ''' <summary>
    ''' Set when the duplicate confirmation defers the save during an attachments click, so
    ''' GravaSumario opens the attachments itself.
    ''' </summary>
    Private AbrirAnexosAposGravar As Boolean = False
    ''' <summary>
    ''' True throughout PopulateForm, so DTPData_ValueChanged does not rebuild the time-slot list
    ''' while values are being assigned.
    ''' </summary>
    Private Inicio As Boolean = True
    Private idComponenteFormacao As Integer
    ''' <summary>
    ''' Snapshot of idSumario taken before saving; the save overwrites idSumario, so this decides
    ''' which event is raised.
    ''' </summary>
    Private id_SumarioInicial As Integer = 0
    ''' <summary>
    ''' Resolved in BtGravar_Click from the combo, or from the service in start/end-hour mode, and
    ''' then used by the checks and the save.
    ''' </summary>
    Private id_TempoLectivo As Integer = 0
    ''' <summary>
    ''' Both come from the first class of the joint group and feed every service call in this form.
    ''' </summary>
    Private idTurma As Integer = 0
    Private idOfertaTurno As Integer = 0
    Private ListaModulos As New DataTable


    'INOV-5360
    Private dirtyWarning As New WarningOnDirty

    'Construtor
    Public Sub New()

        ' This call is required by the Web Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Propriedades"
    <System.ComponentModel.Browsable(False)>
    Public Property FK_Professor() As Integer
        Get
            Return _FK_Professor
        End Get
        Set(value As Integer)
            _FK_Professor = value
        End Set
    End Property
    Private _FK_Professor As Integer

    <System.ComponentModel.Browsable(False)>
    Public Property FK_Disciplina() As Integer
        Get
            Return _FK_Disciplina
        End Get
        Set(value As Integer)
            _FK_Disciplina = value
        End Set
    End Property
    Private _FK_Disciplina As Integer

    <System.ComponentModel.Browsable(False)>
    Public Property fk_GrupoAulasConjuntas() As Integer 'INOV-7892
        Get
            Return _fk_GrupoAulasConjuntas
        End Get
        Set(value As Integer)
            _fk_GrupoAulasConjuntas = value
        End Set
    End Property
    Private _fk_GrupoAulasConjuntas As Integer

    ''' <summary>
    ''' 0 means a new summary. Because Integer Nothing equals 0, the "= Nothing" and "&lt;&gt;
    ''' Nothing" tests used in this form mean the same thing.
    ''' </summary>
    <System.ComponentModel.Browsable(False)>
    Public Property idSumario() As Integer
        Get
            Return _idSumario
        End Get
        Set(value As Integer)
            _idSumario = value
        End Set
    End Property
    Private _idSumario As Integer

    <System.ComponentModel.Browsable(False)>
    Public Property NomeDisciplina() As String
        Get
            Return _NomeDisciplina
        End Get
        Set(value As String)
            _NomeDisciplina = value
        End Set
    End Property
    Private _NomeDisciplina As String

#End Region

    ''' <summary>
    ''' Builds the Tempo list from the active school year's time slots. Rows with key 0 or no start
    ''' hour are skipped. For a teacher with schedule-based summaries writing a new summary, it
    ''' keeps only slots whose Tempo number is free for the chosen date. Each entry reads "Tempo »
    ''' HoraInicio - HoraTermo"; for example, tempo 3 from 08:30 to 09:20 shows as "3 » 08:30 -
    ''' 09:20", with the slot key as its value.
    ''' </summary>
    Private Sub PreencheComboTemposLectivos()
        Dim TempT As DataTable = New DataTable

        Dim VerificarPodeSumariarHorario As Boolean = False
        Dim lstTemposDoHorario As List(Of Integer) = New List(Of Integer)

        TempT.Columns.Add("PK_Tempo", GetType(Integer))
        TempT.Columns.Add("Descricao", GetType(String))

        TempT.AcceptChanges()

        If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.ConfigSumariosPeloHorarios And Me.idSumario = 0 Then
            VerificarPodeSumariarHorario = True
            lstTemposDoHorario = ServicoProfessor.DaListaTemposLivresSumarioPeloHorario(DTPData.Value.ToShortDateString, Me.FK_Professor, idOfertaTurno, idTurma, FK_Disciplina)
        End If


        Dim foundRows = ServicoAnoLectivo.DaListaTemposLectivosDataSet(ServicoAnoLectivo.DaPKAnoLectivoActivo(UserHelper.IDDaEscola)).Tables(0).Select("PK_AnoLectivoTempoLectivo <> 0")
        For Each LinhaTempo As DataRow In foundRows
            If LinhaTempo("HoraInicio") Is DBNull.Value = False And LinhaTempo.Try("HoraInicio") <> "" Then
                If VerificarPodeSumariarHorario Then

                    ' The free list holds Tempo numbers, not slot keys, so it is matched against
                    ' the "Tempo" column.
                    If lstTemposDoHorario.Contains(CInt(LinhaTempo("Tempo"))) Then
                        TempT.Rows.Add(LinhaTempo("PK_AnoLectivoTempoLectivo"), LinhaTempo.Try("Tempo") & " » " & LinhaTempo.Try("HoraInicio") & " - " & LinhaTempo.Try("HoraTermo"))
                    End If

                Else

                    TempT.Rows.Add(LinhaTempo("PK_AnoLectivoTempoLectivo"), LinhaTempo.Try("Tempo") & " » " & LinhaTempo.Try("HoraInicio") & " - " & LinhaTempo.Try("HoraTermo"))

                End If
            End If
        Next

        TempT.AcceptChanges()
        Gui.FillCombo(CmbTempo, TempT, "Descricao", "PK_Tempo")
        ' Leaves nothing selected, so the user must choose a slot; BtGravar_Click refuses a save
        ' without one.
        CmbTempo.SelectedItem = Nothing
    End Sub

    ''' <summary>
    ''' Order matters: the group ids must be resolved before the date range and the time slots, and
    ''' the combo must be filled before the saved slot is selected.
    ''' </summary>
    Public Sub PopulateForm()

        Me.Cursor = Cursors.WaitCursor


        'INOV-6306
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        Inicio = True
        lbTemposDados.Text = "" 'INOV-7043

        'INOV-7892
        idTurma = sAulasConjuntas.DaIDPrimeiraTurmaAulasConjuntas(fk_GrupoAulasConjuntas)
        idOfertaTurno = sAulasConjuntas.DaIDPrimeiraOfertaTurnoAulasConjuntas(fk_GrupoAulasConjuntas)

        If UserHelper.TipoUtilizadorProgramaProfessor Then
            DataMinima = ServicoProfessor.DaDataInicioProfessorActivo(FK_Professor, FK_Disciplina, idTurma)
            DataMaxima = ServicoProfessor.DaDataTermoProfessorActivo(FK_Professor, FK_Disciplina, idTurma)


            ' A limit of exactly one day locks the teacher to the default date.
            If UserHelper.ConfigLimiteMaximoDiasSumarios = 1 Then
                DTPData.Enabled = False
            End If
        Else

            ' For year N, the range runs from 1 September of N to 31 August of N+1.
            DataMinima = Utils.CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro)
            DataMaxima = Utils.CDateMinha("31-08-" & (UserHelper.AnoLectivoInteiro + 1).ToString)
        End If

        ' Both comparisons are strict. Today is the default only when it lies inside the range;
        ' otherwise DataMinima is used.
        If (Now > DataMinima) And (Now < DataMaxima) Then
            DTPData.Value = Now
        Else
            DTPData.Value = DataMinima
        End If


        Dim idsOfertaTurnos As List(Of Integer) = New List(Of Integer)

        If idOfertaTurno = 0 Then
            idsOfertaTurnos = ServicoCurso.DaListaIDOfertaTurnoDisciplinaComTurnos(FK_Disciplina, idTurma, FK_Professor)

        Else
            idsOfertaTurnos.Add(idOfertaTurno)
        End If

        idComponenteFormacao = 0

        ' Filled before the detail is applied, so the saved FK_TempoLectivo can match an item in
        ' the combo.
        PreencheComboTemposLectivos()

        _Detalhe = (New DetalhesSumariosLoader).LoadFrom(idSumario)



        TxtNumeroSumario.Text = ""
        TxtSumario.Text = _Detalhe.TextoSumario
        CmbTempo.SelectedValue = _Detalhe.FK_TempoLectivo
        txtHoraInicio.Text = _Detalhe.HoraInicio
        txtHoraFim.Text = _Detalhe.HoraFim

        ' For an existing summary, the saved date and number are shown and the date, slot and
        ' hours are locked. Only the text stays editable, and the recover button is hidden.
        If idSumario <> Nothing Then
            DTPData.Value = _Detalhe.Data.Date
            TxtNumeroSumario.Text = CStr(_Detalhe.NumeroSumario)
            CmbTempo.Enabled = False
            DTPData.Enabled = False
            txtHoraInicio.Enabled = False
            txtHoraFim.Enabled = False
            btRecuperarSumario.Visible = False
        End If

        ' In start/end-hour mode the hours are typed directly and the slot combo is hidden.
        If UserHelper.SumariosPorHoraInicioFim Then
            CmbTempo.Visible = False
            txtHoraInicio.Visible = True
            txtHoraFim.Visible = True
            lbAte.Visible = True
        End If


        'INOV-6306
        Inicio = False 'para depois do dateActual iniciar as colunas de Sumários
        dirtyWarning.SetWarningsToEnableTo(True)

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' ErroAoGravar stays True unless GravaSumario finishes. This includes the case where the save
    ''' waits on the duplicate confirmation, so btAnexos_Click can tell whether an id already
    ''' exists.
    ''' </summary>
    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        ErroAoGravar = True
        AbrirAnexosAposGravar = False
        id_SumarioInicial = idSumario

        ' Passing False only checks the schedule and does not disable any controls.
        If Not ValidadaSumarioHorario(False) Then
            MyMsg.W("Não existe registo no horário para este sumário.")
            DTPData.Focus()
            Exit Sub
        End If

        'Verificar DiaSemana
        If DTPData.Value.DayOfWeek = 0 Then
            MyMsg.W("Data do sumário inválida.")
            DTPData.Focus()
            Exit Sub
        Else
            If Not UserHelper.TipoUtilizadorProgramaAdministrador Then
                If UserHelper.ConfigLimiteMaximoDiasSumarios > 1 Then
                    ' For a non-administrator with a limit N greater than 1, the window is today
                    ' minus (N-1) to today plus (N-1). For example, N = 3 allows two days before
                    ' to two days after today.
                    Dim DataLimiteMinimaSumario As DateTime = DateAdd(DateInterval.Day, 0 - UserHelper.ConfigLimiteMaximoDiasSumarios + 1, DateTime.Now.Date)
                    Dim DataLimiteMaximaSumario As DateTime = DateAdd(DateInterval.Day, UserHelper.ConfigLimiteMaximoDiasSumarios - 1, DateTime.Now.Date)

                    If DTPData.Value.Date < DataLimiteMinimaSumario Then
                        MyMsg.W("A Data do sumário não pode ser menor do que '" & DataLimiteMinimaSumario.ToShortDateString & "'.")
                        DTPData.Focus()
                        Exit Sub
                    End If

                    If DTPData.Value.Date > DataLimiteMaximaSumario Then
                        MyMsg.W("A Data do sumário não pode ser maior do que '" & DataLimiteMaximaSumario.ToShortDateString & "'.")
                        DTPData.Focus()
                        Exit Sub
                    End If

                End If
            End If
        End If


        'Acerto para quando não existe tempoLectivo
        If UserHelper.SumariosPorHoraInicioFim Then
            ' A value of "  :" is treated the same as a blank hour.
            If Trim(txtHoraInicio.Text) = "" Or txtHoraInicio.Text = "  :" Then
                MyMsg.W("Hora de Início do sumário inválida.")
                txtHoraInicio.Focus()
                Exit Sub
            End If

            If Trim(txtHoraFim.Text) = "" Or txtHoraFim.Text = "  :" Then
                MyMsg.W("Hora de Termo do sumário inválida.")
                txtHoraFim.Focus()
                Exit Sub
            End If
        Else
            If CmbTempo.SelectedItem Is Nothing Then
                MyMsg.W("Não indicou o Tempo Lectivo.")
                CmbTempo.Focus()
                Exit Sub
            End If
        End If

        If Trim(TxtSumario.Text) = "" Then
            MyMsg.W("Não escreveu o sumário.")
            TxtSumario.Focus()
            Exit Sub
        Else
            'ValidarQuebrasTexto

            If InStr(TxtSumario.Text, Chr(13) & Chr(10) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & Chr(13) & Chr(10) & Chr(13) & Chr(10), CompareMethod.Text) <> 0 Then
                MyMsg.W("Verifique o texto do sumário.")
                TxtSumario.Focus()
                Exit Sub
            End If
        End If


        If Not UserHelper.SumariosPorHoraInicioFim Then

            ' In slot mode, the hour boxes are overwritten with the selected slot's start and end
            ' hours before saving.
            Dim TempoDados As List(Of String) = ServicoAnoLectivo.DaHoraInicioFimTempoLectivo(CInt(CmbTempo.SelectedValue))
            txtHoraInicio.Text = TempoDados(0)
            txtHoraFim.Text = TempoDados(1)
        End If

        id_TempoLectivo = CInt(CmbTempo.SelectedValue)
        If UserHelper.SumariosPorHoraInicioFim Then

            ' In hour mode the combo is hidden, so the slot key comes from the service instead.
            id_TempoLectivo = ServicoAnoLectivo.DaPKTempoLectivo(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro, 1)
        End If


        ' Fills any hour still blank from the resolved slot, so the save always receives both
        ' hours.
        If txtHoraInicio.Text = "" Or txtHoraInicio.Text = "  :" Or txtHoraFim.Text = "" Or txtHoraFim.Text = "  :" Then
            Dim TempoDados As List(Of String) = ServicoAnoLectivo.DaHoraInicioFimTempoLectivo(id_TempoLectivo)
            txtHoraInicio.Text = TempoDados(0)
            txtHoraFim.Text = TempoDados(1)

        End If
        ' New summaries only. A duplicate check runs first, using the typed hours in hour mode,
        ' and then the date is checked against DataMinima and DataMaxima.
        If Me.idSumario = Nothing Then

            Dim PodeGravar As Boolean = False
            If UserHelper.SumariosPorHoraInicioFim Then
                PodeGravar = ServicoProfessor.VerificaPodeGravarSumario(DTPData.Value, idTurma, FK_Disciplina, idOfertaTurno, id_TempoLectivo, 0, txtHoraInicio.Text, txtHoraFim.Text)
            Else
                PodeGravar = ServicoProfessor.VerificaPodeGravarSumario(DTPData.Value, idTurma, FK_Disciplina, idOfertaTurno, id_TempoLectivo, 0)
            End If


            If Not PodeGravar Then
                'Já existe
                MyMsg.W("Já existe um sumário nestas condições.")
                Exit Sub
            Else
                If DTPData.Value < DataMinima Then
                    MyMsg.W("A data do sumário tem que estar compreendido entre '" & DataMinima & "' e '" & DataMaxima & "'.")
                    Exit Sub
                Else
                    If DTPData.Value.Date > DataMaxima Then
                        MyMsg.W("A data do sumário tem que estar compreendido entre '" & DataMinima & "' e '" & DataMaxima & "'.")
                        Exit Sub
                    End If

                End If

            End If


        End If

        If Me.idSumario = Nothing Then
            ' A non-empty result names the existing summary for this turma, discipline, day and
            ' slot. The user may still continue: the Yes answer calls GravaSumario, and Exit Sub
            ' stops the immediate save.
            Dim JaExisteSumario_Disc_Dia_Tempo As String = ServicoProfessor.VerificaJaExisteSumarioTurma_Disciplina_Dia_Tempo(DTPData.Value, idTurma, FK_Disciplina, idOfertaTurno, id_TempoLectivo)
            If JaExisteSumario_Disc_Dia_Tempo <> "" Then
                ' True only when the click came from btAnexos_Click, which had set FecharJanela to
                ' False.
                AbrirAnexosAposGravar = Not FecharJanela
                MyMsg.YN("Atenção!" & Chr(13) & Chr(10) &
                             "Já existe um sumário a '" & JaExisteSumario_Disc_Dia_Tempo & "' neste dia para esta Turma neste Tempo Lectivo." & Chr(13) & Chr(10) &
                                 Chr(13) & Chr(10) & " - Pretende continuar?", AddressOf GravaSumario)
                Exit Sub
            End If
        End If

        GravaSumario()

    End Sub

    ''' <summary>
    ''' The service returns the saved summary's id, which replaces idSumario. An empty number box is
    ''' sent as 0.
    ''' </summary>
    Private Sub GravaSumario()

        Me.Cursor = Cursors.WaitCursor

        idSumario = sAulasConjuntas.GavaSumarioProfessorAulasConjuntas(
                                                idSumario, UserHelper.AnoLectivoInteiro, 'idAnoLectivo
                                                DataMinima, DataMaxima,
                                                fk_GrupoAulasConjuntas, FK_Professor, DTPData.Value.Date, 'idProfessor, Data
                                                id_TempoLectivo, FK_Disciplina, 0, 'idTempoLectivo, idDisciplina, idMotivo
                                                If(TxtNumeroSumario.Text = "", 0, CInt(TxtNumeroSumario.Text)),
                                                TxtSumario.Text, txtHoraInicio.Text, txtHoraFim.Text,
                                                UserHelper.IDUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma & " (" & UserHelper.TipoTipoUtilizadorPrograma & ")", GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))

        Me.Cursor = Cursors.Default
        ErroAoGravar = False

        ' FecharJanela is False, or AbrirAnexosAposGravar is True, only when the save was started
        ' by the attachments button, so the form stays open to show them.
        If FecharJanela And Not AbrirAnexosAposGravar Then
            Me.Dispose()
            Me.Close()
        End If
        ' The event is chosen by the id held before the save, not the one returned.
        If (Me.id_SumarioInicial = 0) Then
            RaiseEvent GravouDados(idSumario)
        Else
            RaiseEvent ActualizouDados(Me.TxtSumario.Text)
        End If


        ' After each save, every subscriber to both events is detached.
        DisposeHandlers()

        ' Attachments are opened here on the deferred-confirmation path, where btAnexos_Click had
        ' already returned.
        If AbrirAnexosAposGravar Then
            AbrirAnexosAposGravar = False
            Dim nvJanela As JAnexoSumarioAC = New JAnexoSumarioAC
            nvJanela.IdSumario = idSumario
            nvJanela.PopulateForm()
            nvJanela.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form and detaches every event subscriber without saving.
    ''' </summary>
    Private Sub BtFechar_Click(sender As Object, e As EventArgs)

        Me.Dispose()
        Me.Close()
        DisposeHandlers()
    End Sub

    ''' <summary>
    ''' Walks VB's implicit GravouDadosEvent and ActualizouDadosEvent delegate fields and removes
    ''' each subscribed handler one by one.
    ''' </summary>
    Private Sub DisposeHandlers()
        Dim handlersRemoverEvents As [Delegate]()
        If GravouDadosEvent IsNot Nothing Then
            handlersRemoverEvents = GravouDadosEvent.GetInvocationList()
            For Each dh_a As GravouDadosEventHandler In handlersRemoverEvents
                RemoveHandler GravouDados, dh_a
            Next
        End If

        If ActualizouDadosEvent IsNot Nothing Then
            handlersRemoverEvents = ActualizouDadosEvent.GetInvocationList()
            For Each dh_a As ActualizouDadosEventHandler In handlersRemoverEvents
                RemoveHandler ActualizouDados, dh_a
            Next
        End If
    End Sub
    ''' <summary>
    ''' A new summary must be saved before it can have attachments. FecharJanela is False during
    ''' that save so the form stays open. If ErroAoGravar is still True (failed validation or a
    ''' pending confirmation), this handler stops; after a confirmation, GravaSumario opens the
    ''' attachments instead.
    ''' </summary>
    Private Sub btAnexos_Click(sender As Object, e As EventArgs) Handles btAnexos.Click
        If idSumario = Nothing Then
            FecharJanela = False
            Me.BtGravar.PerformClick()
            If ErroAoGravar Then
                FecharJanela = True
                Exit Sub
            End If
        End If

        FecharJanela = True

        Dim nvJanela As JAnexoSumarioAC = New JAnexoSumarioAC
        nvJanela.IdSumario = idSumario
        nvJanela.PopulateForm()
        nvJanela.ShowDialog()

    End Sub

    ''' <summary>
    ''' Free slots depend on the date, so the list is rebuilt on each date change, but only after
    ''' loading and only for new summaries.
    ''' </summary>
    Private Sub DTPData_ValueChanged(sender As Object, e As EventArgs) Handles DTPData.ValueChanged
        If Not Inicio Then 'para depois do dateActual iniciar as colunas de Sumários

            If idSumario = Nothing Then
                PreencheComboTemposLectivos()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True unless the schedule check applies: a teacher with schedule-based summaries, a
    ''' selected slot and a new summary. When BloqueiaDados is True, the result also enables or
    ''' disables editing and saving.
    ''' </summary>
    Private Function ValidadaSumarioHorario(ByVal BloqueiaDados As Boolean) As Boolean

        Dim VerificarPodeSumariarHorario As Boolean = True


        If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.ConfigSumariosPeloHorarios And CmbTempo.SelectedItem IsNot Nothing And Me.idSumario = 0 Then

            VerificarPodeSumariarHorario = ServicoProfessor.VerificaProfessorPodeFazerSumarioPeloHorario(
                                                DTPData.Value.ToShortDateString, CInt(CmbTempo.SelectedValue), Me.FK_Professor,
                                                idOfertaTurno, idTurma, FK_Disciplina)

            If BloqueiaDados Then
                TxtSumario.Enabled = VerificarPodeSumariarHorario
                BtGravar.Enabled = VerificarPodeSumariarHorario
            End If
        End If
        Return VerificarPodeSumariarHorario

    End Function


#Region "INOV-6344"
    ''' <summary>
    ''' Replaces the current text with the text of the teacher's last summary for the same turma,
    ''' turno offer and discipline.
    ''' </summary>
    Private Sub btRecuperarSumario_Click(sender As Object, e As EventArgs) Handles btRecuperarSumario.Click

        Me.Cursor = Cursors.WaitCursor

        TxtSumario.Text = ServicoProfessor.RecuperaTextoUltimoSumario(FK_Professor, idOfertaTurno, idTurma, FK_Disciplina, 0)

        Me.Cursor = Cursors.Default
    End Sub

#End Region

    ''' <summary>
    ''' BtGravar becomes the control that shows the unsaved-changes warning, and the whole form is
    ''' watched for edits.
    ''' </summary>
    Private Sub JSumarioAC_Load(sender As Object, e As EventArgs) Handles Me.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {Me})
    End Sub

End Class
