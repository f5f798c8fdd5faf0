' Edits one lesson summary for a given class, subject, shift offer and teacher, creating it when
' the summary id is zero and updating it otherwise. PopulateForm must run first: it stores the
' keys, fixes the allowed date window, fills the period combo and loads the saved detail.
' BtGravar_Click validates the input and hands over to GravaSumario, which saves, renumbers the
' summaries and raises GravouDados or ActualizouDados. The attachments button reuses the same save
' path with FecharJanela cleared, so a new summary gets an id before the attachment dialog opens.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Web.Extensions.UI

Imports RecorrenteService.Services
Imports System.Linq.Enumerable

Public Class JSumario
    Inherits GalmelioMais.Core.Web.FormBase

    Dim ServicoCurso As New CursoService
    Dim ServicoAnoLectivo As New AnoLectivoService
    Dim ServicoProfessor As New ProfessorService

    Private _Detalhe As DetalheSumario

    ''' <summary>
    ''' Date window set by PopulateForm and reused by the save-time range check and by the
    ''' renumbering call in GravaSumario.
    ''' </summary>
    Dim DataMaxima As DateTime
    Dim DataMinima As DateTime
    ''' <summary>
    ''' Set True at the start of every save attempt and cleared only at the end of GravaSumario, so
    ''' btAnexos_Click can tell whether the save it triggered actually finished.
    ''' </summary>
    Dim ErroAoGravar As Boolean
    Dim FecharJanela As Boolean = True
    ''' <summary>
    ''' Stays True while PopulateForm sets controls, so DTPData_ValueChanged does not refill the
    ''' combo part-way through loading.
    ''' </summary>
    Dim Inicio As Boolean = True

    Dim idComponenteFormacao As Integer
    ''' <summary>
    ''' Snapshot of _idSumario taken before saving, because GravaSumario overwrites _idSumario with
    ''' the id the service returns.
    ''' </summary>
    Dim id_SumarioInicial As Integer = 0
    Dim id_TempoLectivo As Integer = 0
    Dim ListaModulos As New DataTable
    Dim AbrirAnexosAposGravar As Boolean = False

    Dim dirtyWarning As New WarningOnDirty

    Event GravouDados(ByVal IDSumar As Integer)
    Event ActualizouDados(ByVal Texto As String)

    Dim _FK_Professor As Integer
    Dim _FK_OfertaTurno As Integer
    Dim _FK_Disciplina As Integer
    Dim _FK_Turma As Integer
    Dim _idSumario As Integer
    Dim _NomeDisciplina As String

    ''' <summary>
    ''' An idSumario of zero opens an empty form for a new summary; any other value loads that
    ''' summary and locks its date, period and hours.
    ''' </summary>
    Public Sub PopulateForm(ByVal nomeDisciplina As String, ByVal idSumario As Integer, ByVal idTurma As Integer, ByVal idDisciplina As Integer, ByVal idOfertaTurno As Integer, ByVal idProfessor As Integer)
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _NomeDisciplina = nomeDisciplina
        _idSumario = idSumario
        _FK_Turma = idTurma
        _FK_Disciplina = idDisciplina
        _FK_OfertaTurno = idOfertaTurno
        _FK_Professor = idProfessor

        Cursor = Cursors.WaitCursor

        Inicio = True

        'Definição das datas Minimas e Máximas
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            ' Teachers get the window of their active assignment to this subject and class; when
            ' the day limit is exactly 1 the date picker is also locked to its starting value.
            DataMinima = ServicoProfessor.DaDataInicioProfessorActivo(_FK_Professor, _FK_Disciplina, _FK_Turma)
            DataMaxima = ServicoProfessor.DaDataTermoProfessorActivo(_FK_Professor, _FK_Disciplina, _FK_Turma)
            If UserHelper.ConfigLimiteMaximoDiasSumarios = 1 Then DTPData.Enabled = False
        Else
            ' For academic year Y the window runs from 1 September of Y to 31 August of Y+1; the +
            ' binds tighter than &, so the 1 is added to the year number and not to the text.
            DataMinima = Utils.CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro)
            DataMaxima = Utils.CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1)
        End If

        'Definição da Data Inicial
        If System.DateTime.Now > DataMinima And System.DateTime.Now < DataMaxima Then
            DTPData.Value = System.DateTime.Now
        Else
            DTPData.Value = DataMinima
        End If

        'lista de ofertas turno
        Dim ListaOfertaTurno As New List(Of Integer)

        'Se não tem sumário então ,obtem a lista de ofertas/turnos da disciplina
        If _FK_OfertaTurno = 0 Then
            ListaOfertaTurno = ServicoCurso.DaListaIDOfertaTurnoDisciplinaComTurnos(_FK_Disciplina, _FK_Turma, _FK_Professor)
        Else 'Se não é sumarios de todas as ofertas
            ListaOfertaTurno.Add(_FK_OfertaTurno)
        End If

        idComponenteFormacao = 0

        'Preenchimento da Combo
        PreencheComboTemposLectivos()

        Me._Detalhe = New DetalhesSumariosLoader().LoadFrom(idSumario)

        TxtNumeroSumario.Text = ""
        TxtSumario.Text = _Detalhe.TextoSumario

        CmbTempo.SelectedValue = _Detalhe.FK_TempoLectivo
        txtHoraInicio.Text = _Detalhe.HoraInicio
        txtHoraFim.Text = _Detalhe.HoraFim
        LblDisciplina.Text = nomeDisciplina

        'Se estamos na alteração
        If idSumario <> 0 Then
            ' Editing restores the stored date and number and locks the fields that identify the
            ' summary, together with the button that copies text from an earlier summary.
            DTPData.Value = _Detalhe.Data.Date
            TxtNumeroSumario.Text = _Detalhe.NumeroSumario
            CmbTempo.Enabled = False
            DTPData.Enabled = False
            txtHoraInicio.Enabled = False
            txtHoraFim.Enabled = False
            btRecuperarSumario.Visible = False
        End If

        ' In start and end time mode the period combo is hidden and the typed hours take its
        ' place; BtGravar_Click checks the same setting to decide which fields to validate.
        If UserHelper.SumariosPorHoraInicioFim Then
            CmbTempo.Visible = False
            txtHoraInicio.Visible = True
            txtHoraFim.Visible = True
            lbAte.Visible = True
        End If

        Inicio = False

        Cursor = Cursors.Default
        ' Warnings are switched off at the start of PopulateForm and back on here, so every
        ' programmatic fill above happens while they are off.
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    ''' <summary>
    ''' Rebuilds the period combo for the date currently in DTPData, showing each period as its
    ''' number and hours, e.g. period 3 from 08:30 to 09:20 becomes "3 » 08:30 - 09:20".
    ''' </summary>
    Private Sub PreencheComboTemposLectivos()
        Dim DT_Tempos As New DataTable
        Dim bValidaPeloHorario As Boolean = False
        Dim IDTempoLivre As New List(Of Integer)

        'Adiciona Campo PK
        DT_Tempos.Columns.Add("PK_Tempo", GetType(Integer))
        'Adiciona Campo Nome do Tempo
        DT_Tempos.Columns.Add("Descricao", GetType(String))

        DT_Tempos.AcceptChanges()

        'Apenas se estiver a fazer Sumário
        If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.ConfigSumariosPeloHorarios And _idSumario = 0 Then
            bValidaPeloHorario = True
            IDTempoLivre = ServicoProfessor.DaListaTemposLivresSumarioPeloHorario(DTPData.Value.ToShortDateString, _FK_Professor, _FK_OfertaTurno, _FK_Turma, _FK_Disciplina)
        End If

        Dim PKAnoLectivo As Integer = ServicoAnoLectivo.DaPKAnoLectivoActivo(UserHelper.IDDaEscola)
        Dim DtT As DataTable = ServicoAnoLectivo.DaListaTemposLectivosDataSet(PKAnoLectivo).Tables(0)
        ' Nulls are cleared first so the empty-string comparison on HoraInicio below also catches
        ' missing values.
        DataTables.UnNullify(DtT)
        For Each Row As DataRow In DtT.Select("PK_AnoLectivoTempoLectivo <> 0")
            'Se o tempo não tem hora marcada então, não o adiciona à combo
            If DataRows.Try(Row, "HoraInicio") = "" Then
                Continue For
            End If

            If bValidaPeloHorario Then
                ' The free list is matched against the Tempo column, while the combo value stored
                ' is PK_AnoLectivoTempoLectivo.
                If IDTempoLivre.Contains(Row("Tempo")) Then
                    DT_Tempos.Rows.Add(Row("PK_AnoLectivoTempoLectivo"), DataRows.Try(Row, "Tempo") & " » " & DataRows.Try(Row, "HoraInicio") & " - " & DataRows.Try(Row, "HoraTermo"))
                End If
            Else
                'Adiciona linha à datatable
                DT_Tempos.Rows.Add(Row("PK_AnoLectivoTempoLectivo"), DataRows.Try(Row, "Tempo") & " » " & DataRows.Try(Row, "HoraInicio") & " - " & DataRows.Try(Row, "HoraTermo"))
            End If
        Next
        DT_Tempos.AcceptChanges()

        'Preenche a Combo
        Gui.FillCombo(Me.CmbTempo, DT_Tempos, "Descricao", "PK_Tempo")
        ' No period is preselected, so the save validation forces the user to choose one.
        CmbTempo.SelectedItem = Nothing
    End Sub

    Private Sub BtGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtGravar.Click
        ErroAoGravar = True
        AbrirAnexosAposGravar = False

        ' GravaSumario uses this snapshot to pick GravouDados for a creation or ActualizouDados
        ' for an edit.
        id_SumarioInicial = _idSumario

        ' Called with False so the check only reports the result and leaves the text box and save
        ' button enabled.
        If ValidadaSumarioHorario(False) = False Then
            MyMsg.W("Não existe registo no horário para este sumário.")
            Exit Sub
        End If

        'validar a data do sumario
        If DTPData.Value.DayOfWeek = DayOfWeek.Sunday Then
            MyMsg.W("Data do sumário inválida.")
            Exit Sub
        End If

        ' Non-administrators with a limit above 1 get a window of today plus or minus limit minus
        ' 1 days; with a limit of 3 that is two days back to two days ahead.
        If Not UserHelper.TipoUtilizadorProgramaAdministrador Then
            If UserHelper.ConfigLimiteMaximoDiasSumarios > 1 Then
                Dim DataMinima As DateTime = DateAdd(DateInterval.Day, 0 - UserHelper.ConfigLimiteMaximoDiasSumarios + 1, DateTime.Now.Date)
                Dim DataMaxima As DateTime = DateAdd(DateInterval.Day, UserHelper.ConfigLimiteMaximoDiasSumarios - 1, DateTime.Now.Date)

                If DTPData.Value.Date < DataMinima Then
                    MyMsg.W("A Data do sumário não pode ser menor do que '" & DataMinima.ToShortDateString & "'.")
                    DTPData.Focus()
                    Exit Sub
                ElseIf DTPData.Value.Date > DataMaxima Then
                    MyMsg.W("A Data do sumário não pode ser maior do que '" & DataMaxima.ToShortDateString & "'.")
                    DTPData.Focus()
                    Exit Sub
                End If
            End If
        End If

        'valida o campo do tempo lectivo
        If UserHelper.SumariosPorHoraInicioFim Then
            ' "  :" is treated as empty in the same way as blank text.
            If Trim(txtHoraInicio.Text) = "" Or txtHoraInicio.Text = "  :" Then
                MyMsg.W("Hora de Início do sumário inválida.")
                Exit Sub
            End If

            If Trim(txtHoraFim.Text) = "" Or txtHoraFim.Text = "  :" Then
                MyMsg.W("Hora de Termo do sumário inválida.")
                Exit Sub
            End If
        Else
            If CmbTempo.SelectedItem Is Nothing Then
                MyMsg.W("Não indicou o Tempo Lectivo.")
                Exit Sub
            End If
        End If

        'Sumário
        If Trim(TxtSumario.Text) = "" Then
            MyMsg.W("Não escreveu o sumário.")
            TxtSumario.Focus()
            Exit Sub
        End If

        ' Six consecutive line breaks, meaning five empty lines in a row, reject the text; shorter
        ' gaps pass.
        If InStr(TxtSumario.Text, vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine, CompareMethod.Text) Then
            MyMsg.W("Verifique o texto do sumário.")
            TxtSumario.Focus()
            Exit Sub
        End If

        If Not UserHelper.SumariosPorHoraInicioFim Then
            'Busca Hora Início e Fim
            Dim Horas As List(Of String) = ServicoAnoLectivo.DaHoraInicioFimTempoLectivo(CmbTempo.SelectedValue)
            ' In period mode the stored hours always come from the selected period, overwriting
            ' whatever the hidden time boxes held.
            txtHoraInicio.Text = Horas(0)
            txtHoraFim.Text = Horas(1)
        End If

        'tempos lectivos
        id_TempoLectivo = CmbTempo.SelectedValue
        If UserHelper.SumariosPorHoraInicioFim Then
            ' With the combo hidden, the period key comes from DaPKTempoLectivo for the current
            ' school and year.
            id_TempoLectivo = ServicoAnoLectivo.DaPKTempoLectivo(UserHelper.IDDaEscola, UserHelper.AnoLectivoInteiro, 1)
        End If

        ' Fallback so the hours sent to the service are never empty: they are taken from whichever
        ' period id_TempoLectivo now holds.
        If txtHoraInicio.Text = "" Or txtHoraInicio.Text = "  :" Or txtHoraFim.Text = "" Or txtHoraFim.Text = "  :" Then
            Dim Horas As List(Of String) = ServicoAnoLectivo.DaHoraInicioFimTempoLectivo(id_TempoLectivo)
            txtHoraInicio.Text = Horas(0)
            txtHoraFim.Text = Horas(1)
        End If

        If _idSumario = 0 Then
            Dim bPodeGravar As Boolean = False

            If UserHelper.SumariosPorHoraInicioFim Then
                ' The start and end times are passed as well only in time mode, where the period
                ' alone does not identify the slot.
                bPodeGravar = ServicoProfessor.VerificaPodeGravarSumario(DTPData.Value, _FK_Turma, _FK_Disciplina, _FK_OfertaTurno, id_TempoLectivo, 0, txtHoraInicio.Text, txtHoraFim.Text)
            Else
                bPodeGravar = ServicoProfessor.VerificaPodeGravarSumario(DTPData.Value, _FK_Turma, _FK_Disciplina, _FK_OfertaTurno, id_TempoLectivo, 0)
            End If

            If bPodeGravar = False Then
                MyMsg.W("Já existe um sumário nestas condições.")
                Exit Sub
            End If
        End If

        ' These are the fields set in PopulateForm; the locals declared above are scoped to their
        ' If block and no longer exist here.
        If DTPData.Value < DataMinima Then
            MyMsg.W("A data do sumário tem que estar compreendido entre '" & DataMinima & "' e '" & DataMaxima & "'.")
            Exit Sub
        ElseIf DTPData.Value.Date > DataMaxima Then
            MyMsg.W("A data do sumário tem que estar compreendido entre '" & DataMinima & "' e '" & DataMaxima & "'.")
            Exit Sub
        End If

        'validação de sumário repetido
        If _idSumario = 0 Then
            'validar se já tem um sumário neste tempo lectivo, dia e turma
            Dim JaTemSumarioNestasCondicoes As String
            ' A non-empty result is text shown to the user about the existing summary; the save
            ' then waits for the yes/no answer.
            JaTemSumarioNestasCondicoes = ServicoProfessor.VerificaJaExisteSumarioTurma_Disciplina_Dia_Tempo(DTPData.Value, _FK_Turma, _FK_Disciplina, _FK_OfertaTurno, id_TempoLectivo)

            If JaTemSumarioNestasCondicoes <> "" Then
                ' GravaSumario runs as the prompt's callback, and by then btAnexos_Click may have
                ' reset FecharJanela to True, so the wish to open attachments is stored here.
                AbrirAnexosAposGravar = Not FecharJanela
                MyMsg.YN("Atenção!" & vbNewLine & "Já existe um sumário a '" & JaTemSumarioNestasCondicoes & "' neste dia para esta Turma neste Tempo Lectivo." & vbNewLine & vbNewLine & " - Pretende continuar?", AddressOf GravaSumario)
            Else
                GravaSumario()
            End If
        Else
            GravaSumario()
        End If

    End Sub

    Private Sub GravaSumario()
        Cursor = Cursors.WaitCursor

        ' The service returns the summary id, new or unchanged, which is kept for the events and
        ' the attachment dialog; a blank number is sent as 0.
        _idSumario = ServicoProfessor.GavaSumarioProfessor(_idSumario, _FK_Professor, DTPData.Value.Date, id_TempoLectivo, _FK_Turma, _FK_OfertaTurno, _FK_Disciplina, If(TxtNumeroSumario.Text = "", 0, CInt(TxtNumeroSumario.Text)), TxtSumario.Text, txtHoraInicio.Text, txtHoraFim.Text, "", UserHelper.IDUtilizadorPrograma, UserHelper.NomeTipoUtilizadorPrograma & " (" & UserHelper.TipoTipoUtilizadorPrograma & ")", General.GetCallerIP(Me))

        'grava numeração do sumário automático
        ServicoProfessor.GravaNumeracaoSumarios(DataMinima, DataMaxima, _FK_Professor, {_FK_OfertaTurno}.ToList, _FK_Disciplina, _FK_Turma)

        Cursor = Cursors.Default

        'Coloca variável que para fechar a janela a False
        ErroAoGravar = False

        ' FecharJanela is False, or AbrirAnexosAposGravar True after the duplicate prompt, when the
        ' save comes from btAnexos, so the form stays open for the attachment dialog.
        If FecharJanela And Not AbrirAnexosAposGravar Then
            Dispose()
            Close()
        End If

        ' Creations report the new id; edits report the updated text.
        If id_SumarioInicial = 0 Then
            RaiseEvent GravouDados(_idSumario)
        Else
            RaiseEvent ActualizouDados(TxtSumario.Text)
        End If

        ' Reached only through the duplicate prompt during an attachment request; the flag is
        ' cleared first so a later plain save does not reopen the dialog.
        If AbrirAnexosAposGravar Then
            AbrirAnexosAposGravar = False
            Dim janAnexo As New JAnexoSumario() With {.IdSumario = _idSumario}
            janAnexo.PopulateForm()
            janAnexo.ShowDialog()
        End If
    End Sub

    Private Sub BtFechar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dispose()
        Close()
    End Sub

    ''' <summary>
    ''' A new summary has no id yet, so it is saved first with FecharJanela False to keep the form
    ''' open.
    ''' </summary>
    Private Sub btAnexos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btAnexos.Click
        'para poder chamar o form de registo de anexo é preciso que já exista o sumário logo primeiro grava o sumário
        If _idSumario = 0 Then
            FecharJanela = False
            BtGravar.PerformClick()
            FecharJanela = True
            ' Also exits when the save is waiting on the duplicate prompt; in that case
            ' GravaSumario opens the attachment dialog itself.
            If ErroAoGravar Then Exit Sub
        End If

        FecharJanela = True

        Dim janAnexo As New JAnexoSumario() With {.IdSumario = _idSumario}
        janAnexo.PopulateForm()
        janAnexo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only new summaries refill the combo, since editing locks both the date and the period;
    ''' loading is skipped through Inicio.
    ''' </summary>
    Private Sub DTPData_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DTPData.ValueChanged
        If Not Inicio Then
            If _idSumario = 0 Then
                PreencheComboTemposLectivos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True unless a teacher is creating a summary under the timetable setting with a
    ''' period selected and the service refuses that date and period; BloqueiaDados also enables or
    ''' disables the text box and save button to match.
    ''' </summary>
    Private Function ValidadaSumarioHorario(ByVal BloqueiaDados As Boolean) As Boolean
        Dim PodeSumariar = True

        'Se estiver a fazer Sumário e se estiver a tempo 
        If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.ConfigSumariosPeloHorarios And CmbTempo.SelectedItem IsNot Nothing And _idSumario = 0 Then
            'Valida se selecionou um tempo sumariável
            PodeSumariar = ServicoProfessor.VerificaProfessorPodeFazerSumarioPeloHorario(DTPData.Value.ToShortDateString, CmbTempo.SelectedValue, _FK_Professor, _FK_OfertaTurno, _FK_Turma, _FK_Disciplina)
            If BloqueiaDados Then
                TxtSumario.Enabled = PodeSumariar
                BtGravar.Enabled = PodeSumariar
            End If
        End If

        Return PodeSumariar
    End Function

    ''' <summary>
    ''' Replaces the current text with that of the last summary for the same teacher, shift offer,
    ''' class and subject; the button is hidden when editing.
    ''' </summary>
    Private Sub btRecuperarSumario_Click(sender As Object, e As EventArgs) Handles btRecuperarSumario.Click
        Cursor = Cursors.WaitCursor

        'apresenta o último sumário sumariado para este professor e esta turma
        TxtSumario.Text = ServicoProfessor.RecuperaTextoUltimoSumario(_FK_Professor, _FK_OfertaTurno, _FK_Turma, _FK_Disciplina, 0)

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Registers the save button as the warning control and hooks the form's controls, before
    ''' PopulateForm toggles the warnings.
    ''' </summary>
    Private Sub JSumario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(Me.BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub

End Class
