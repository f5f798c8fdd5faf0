''' <summary>
''' Shows one class's weekly timetable in a grid, with one row per period and six day columns, and
''' lets permitted users move between weeks, open a day's subjects for a period, delete days and
''' copy the week to the rest of the school year. PopulateForm must be called first: it stores the
''' class and, through SeleccionouTurma, picks a start date, fills the grid and uses the user's role
''' to decide whether navigation and copying are locked. The field umaDataDaSemana anchors the
''' displayed week. The navigation handlers shift it, and PreencheDGHorarios reloads from it and
''' then resets it to the week's first date. Each grid row keeps its DTOHorarioSemanal in Tag, and
''' editing, deleting and copying read that object back rather than the cell text. Child windows
''' report changes through events wired to PreencheDGHorarios or ApagouDatasHorario, so the grid is
''' rebuilt after each change.
''' </summary>
Public Class MenuHorariosNew

    Private ServicoTurma As New RecorrenteService.Services.TurmaService
    Private ServicoHorario As New RecorrenteService.Services.HorariosService
    Private ServicoUtil As New RecorrenteService.Services.UtilService
    Private ServicoProfessor As New RecorrenteService.Services.ProfessorService

    Private _PKHorarioTurma As Integer

    Private _DataTermo As Date
    Private _NumeroHorario As Integer
    Private DataFimAnoLectivo As Date
    ''' <summary>
    ''' True when the user is neither administrator nor course or class director; it disables
    ''' double-click editing and the navigation and copy buttons.
    ''' </summary>
    Private Bloqueia As Boolean = False
    ''' <summary>
    ''' Row object of the most recently double-clicked cell, taken from the row's Tag.
    ''' </summary>
    Private CurrentRowHorarioData As RecorrenteService.DALDTOs.DTOHorarioSemanal
    ''' <summary>
    ''' Any date inside the week to display; after each fill it is reset to the first date shown.
    ''' </summary>
    Private umaDataDaSemana As Date
    ''' <summary>
    ''' Grid column indexes where only administrators may edit: days without classes and days
    ''' outside the school year; rebuilt on every fill.
    ''' </summary>
    Private colunasBloqueadas As New List(Of Integer)
    Private _turma As RecorrenteService.DALDTOs.DTOTurmaNew

    Public Sub PopulateForm(ByVal turma As RecorrenteService.DALDTOs.DTOTurmaNew)

        AddReportBt()

        _turma = turma

        Me.Cursor = Cursors.WaitCursor
        DataFimAnoLectivo = UserHelper.AnoLectivoFim3Periodo
        SeleccionouTurma()
        Me.Cursor = Cursors.Default

        'Se for Professor(a) retira a possibilidade de mudar de semana em semana para ver o horário da turma, pois não tem permissões para ver o horário de outra turma.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            btHorarioAnterior.Enabled = False
            btHorarioSeguinte.Enabled = False
        End If
    End Sub

    Private Sub SeleccionouTurma()
        ' Starts on today if it lies inside the active school year, otherwise on the year's last
        ' day, so a past year opens at its final week.
        umaDataDaSemana = If((Utils.VerificaDataEntreLimites(Now.Date, UserHelper.AnoLectivoInicio1Periodo.Date, UserHelper.AnoLectivoFim3Periodo.Date, False)),
                             Now.Date,
                             UserHelper.AnoLectivoFim3Periodo.Date)
        'Foi seleccionado outro ano lectivo para ser usado
        If umaDataDaSemana = Nothing Then umaDataDaSemana = Now.Date


        ReportingHelper.Reporting_FK_Turma = _turma.PK_Turma
        ReportingHelper.Reporting_Horarios_UmaDataSemana = umaDataDaSemana

        PreencheDGHorarios()

        ' Cases are tested in order, so the director lookups only hit the service when the earlier
        ' checks fail.
        Select Case True
            Case UserHelper.TipoUtilizadorProgramaAdministrador
                Bloqueia = False
            Case ServicoTurma.VerificaDirectorCursoDaTurma(_turma.PK_Turma, UserHelper.UtilizadorProgramaPKProfessor)
                Bloqueia = False
            Case ServicoTurma.VerificaDirectorTumaDaTurma(_turma.PK_Turma, UserHelper.UtilizadorProgramaPKProfessor)
                Bloqueia = False
            Case Else
                Bloqueia = True
        End Select

        btHorarioAnterior.Enabled = Not (Bloqueia)
        btHorarioSeguinte.Enabled = Not (Bloqueia)
        btAplicarAoFuturo.Enabled = Not (Bloqueia)

    End Sub

    Private Function DataForaDosLimites(data As Date) As Boolean
        ' Example: with the year running 15-09 to 20-06, 14-09 and 21-06 both return True, while
        ' either boundary day returns False.
        Return data.Date < UserHelper.AnoLectivoInicio1Periodo.Date Or data.Date > UserHelper.AnoLectivoFim3Periodo
    End Function

    Private Sub PreencheDGHorarios()

        Me.Cursor = Cursors.WaitCursor

        DGHorarioPorTurma.Clear()

        colunasBloqueadas.Clear()

        ReportingHelper.Reporting_Horarios_UmaDataSemana = umaDataDaSemana
        Dim HorarioSemanal As List(Of RecorrenteService.DALDTOs.DTOHorarioSemanal)

        ' The week's dates map to day columns by position: column index n shows datas(n - 1), so
        ' at least six dates are expected.
        Dim datas As List(Of Date) = ServicoUtil.DaDatasSemana(umaDataDaSemana, True)
        Dim horario As RecorrenteService.DALDTOs.DTOHorarioSemanal

        lblDataInicioHorario.Text = datas.Item(0).ToShortDateString
        lblDataTermoHorario.Text = datas.Item(5).ToShortDateString

        HorarioSemanal = ServicoHorario.DaListaHorario(UserHelper.AnoLectivoInteiro, _turma.PK_Turma, datas, UserHelper.AnoLectivoInicio1Periodo, UserHelper.AnoLectivoFim3Periodo, Nothing)

        ' The no-classes flags are read from the first period row only and apply to the whole day
        ' column, so this relies on the service returning at least one row.
        horario = HorarioSemanal.Item(0)
        If horario.Segunda.naoHaAulas Then colunasBloqueadas.Add(dgtDisciplina_2F.Index)
        If horario.Terca.naoHaAulas Then colunasBloqueadas.Add(dgtDisciplina_3F.Index)
        If horario.Quarta.naoHaAulas Then colunasBloqueadas.Add(dgtDisciplina_4F.Index)
        If horario.Quinta.naoHaAulas Then colunasBloqueadas.Add(dgtDisciplina_5F.Index)
        If horario.Sexta.naoHaAulas Then colunasBloqueadas.Add(dgtDisciplina_6F.Index)
        If horario.Sabado.naoHaAulas Then colunasBloqueadas.Add(dgtDisciplina_Sab.Index)
        For Each horarioSemanalDetalhes As RecorrenteService.DALDTOs.DTOHorarioSemanal In HorarioSemanal

            DGHorarioPorTurma.Rows.Add(horarioSemanalDetalhes.Tempo,
                                       BuildText(horarioSemanalDetalhes.Segunda.DetalhesHorario),
                                       BuildText(horarioSemanalDetalhes.Terca.DetalhesHorario),
                                       BuildText(horarioSemanalDetalhes.Quarta.DetalhesHorario),
                                       BuildText(horarioSemanalDetalhes.Quinta.DetalhesHorario),
                                       BuildText(horarioSemanalDetalhes.Sexta.DetalhesHorario),
                                       BuildText(horarioSemanalDetalhes.Sabado.DetalhesHorario))
            ' The full row object is kept in Tag so later handlers work from the loaded data, not
            ' from the formatted cell text.
            DGHorarioPorTurma.LastRow.Tag = horarioSemanalDetalhes
        Next
        For Each col As DataGridViewColumn In DGHorarioPorTurma.Columns
            If col.Index <> 0 Then
                Dim data As Date = datas.Item(col.Index - 1)
                Select Case data.DayOfWeek
                    Case DayOfWeek.Monday
                        col.HeaderText = "2ª, "
                    Case DayOfWeek.Tuesday
                        col.HeaderText = "3ª, "
                    Case DayOfWeek.Wednesday
                        col.HeaderText = "4ª, "
                    Case DayOfWeek.Thursday
                        col.HeaderText = "5ª, "
                    Case DayOfWeek.Friday
                        col.HeaderText = "6ª, "
                    Case DayOfWeek.Saturday
                        col.HeaderText = "Sáb, "
                End Select
                ' Day and month are zero-padded by hand; for example, a Monday 5 March gives the
                ' header "2ª, 05-03".
                col.HeaderText &= If(CStr(data.Day).Length = 1, "0", "") & CStr(data.Day) & "-" & If(CStr(data.Month).Length = 1, "0", "") & CStr(data.Month)
                'Bloqueia dias não letivos
                If DataForaDosLimites(data) Then
                    colunasBloqueadas.Add(col.Index)
                Else
                    ' A day inside the year that has no classes gets " *" in its header; days
                    ' outside the year are blocked without a marker.
                    If colunasBloqueadas.Contains(col.Index) Then
                        col.HeaderText &= " *"
                    End If
                End If
            End If
        Next
        ' Resets the anchor to the first displayed date through an implicit string-to-date
        ' conversion, so the next and previous steps always start from the week's first day.
        umaDataDaSemana = lblDataInicioHorario.Text

        DGHorarioPorTurma.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        DGHorarioPorTurma.AutoResizeRows()

        Me.Cursor = Cursors.Default
    End Sub

    Private Function BuildText(disciplinas As List(Of RecorrenteService.DALDTOs.DTOHorarioDatasDetalhes)) As String

        ' Only disciplines with a non-negative Fk_OfertaTurno are listed. Each is prefixed with ",
        ' ", and the leading separator is then cut off.
        If disciplinas.Count = 0 Then Return ""

        Dim Schedule As String = ""
        For Each disc As RecorrenteService.DALDTOs.DTOHorarioDatasDetalhes In
            disciplinas.FindAll(Function(x) x.Fk_OfertaTurno >= 0)

            Dim Sala As String = ""
            If disc.AbreviaturaSala <> "" Then Sala = " (" + disc.AbreviaturaSala + ") "
            ' Example: MAT in room A1 followed by PT with no room builds ", MAT (A1) , PT", which
            ' is returned as "MAT (A1) , PT".
            Schedule &= ", " & disc.SiglaDisciplina & Sala
        Next

        ' Returns blank when every entry was filtered out, because Substring(2) on an empty string
        ' would fail.
        If Schedule = "" Then Return ""

        Return Schedule.Substring(2)
    End Function

    Private Sub DGHorarioPorTurma_CellBeginEdit(sender As Object,
                                                e As DataGridViewCellCancelEventArgs) _
                                                Handles DGHorarioPorTurma.CellBeginEdit
        'Não é permitido editar dados directamente nas várias colunas.
    End Sub

    Private Sub DGHorarioPorTurma_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGHorarioPorTurma.CellDoubleClick

        ' OrElse makes sure both indexes are valid before the Columns lookup runs. Header clicks,
        ' the periods column and locked users are all ignored.
        If e.ColumnIndex < 0 OrElse e.RowIndex < 0 OrElse (DGHorarioPorTurma.Columns(e.ColumnIndex).Name = dgtTempos.Name Or Bloqueia) Then
            Exit Sub
        Else
            ' Holidays, no-class days and days outside the year stay editable only for
            ' administrators.
            If colunasBloqueadas.Contains(e.ColumnIndex) And Not UserHelper.TipoUtilizadorProgramaAdministrador Then
                MyMsg.W("Não pode alterar o Horário nos feriados e/ou datas que não estejam incluidas no Ano Lectivo activo.")
                Exit Sub
            End If
        End If

        CurrentRowHorarioData = CType(DGHorarioPorTurma.Rows(e.RowIndex).Tag, RecorrenteService.DALDTOs.DTOHorarioSemanal)

        Dim JanelaListagem As New JListagemDisciplinas

        Select Case DGHorarioPorTurma.Columns(e.ColumnIndex).Name
            Case dgtDisciplina_2F.Name : JanelaListagem.Horario = CurrentRowHorarioData.Segunda
            Case dgtDisciplina_3F.Name : JanelaListagem.Horario = CurrentRowHorarioData.Terca
            Case dgtDisciplina_4F.Name : JanelaListagem.Horario = CurrentRowHorarioData.Quarta
            Case dgtDisciplina_5F.Name : JanelaListagem.Horario = CurrentRowHorarioData.Quinta
            Case dgtDisciplina_6F.Name : JanelaListagem.Horario = CurrentRowHorarioData.Sexta
            Case dgtDisciplina_Sab.Name : JanelaListagem.Horario = CurrentRowHorarioData.Sabado
        End Select

        JanelaListagem.pkTurma = _turma.PK_Turma
        JanelaListagem.tempo = CurrentRowHorarioData.Tempo
        ' Each double click creates a new window, so the handler is attached once per window; any
        ' selection change in it rebuilds this grid.
        AddHandler JanelaListagem.SelectedChanged, AddressOf PreencheDGHorarios
        JanelaListagem.PopulateForm()
        JanelaListagem.ShowDialog()

    End Sub

    Private Sub lblDataTermoHorario_Click(sender As Object, e As EventArgs) Handles lblDataTermoHorario.Click
        Dim JanelaInsereData As New JData
        ' The date picker opens on the last date of the week now shown; the date chosen replaces
        ' the anchor of the displayed week.
        JanelaInsereData.PopulateForm("Data", lblDataTermoHorario.Text, True)
        AddHandler JanelaInsereData.NovaData, AddressOf RefreshDataTermo
        JanelaInsereData.ShowDialog()

    End Sub

    Private Sub RefreshDataTermo(ByVal Data As String)


        ' The incoming string is converted implicitly to a date. An out-of-year date leaves the
        ' current week unchanged.
        If DataForaDosLimites(Data) Then
            MyMsg.W("Data inválida para este Ano Lectivo.")
            Exit Sub
        End If

        umaDataDaSemana = Data
        ' Any day of the chosen week works, since the fill resets the anchor to the week's first
        ' date.
        PreencheDGHorarios()

    End Sub

    Private Sub btHorarioSeguinte_Click(sender As Object, e As EventArgs) Handles btHorarioSeguinte.Click
        BotaoSeguinte(True)
    End Sub

    Private Sub BotaoSeguinte(carrega As Boolean)

        ' Moves to the following Monday. For example, Wednesday 10 gets 5 days added and becomes
        ' Monday 15, and Sunday 21 gets 1 day added and becomes Monday 22.
        Select Case umaDataDaSemana.DayOfWeek
            Case DayOfWeek.Monday : umaDataDaSemana = umaDataDaSemana.AddDays(7)
            Case DayOfWeek.Tuesday : umaDataDaSemana = umaDataDaSemana.AddDays(6)
            Case DayOfWeek.Wednesday : umaDataDaSemana = umaDataDaSemana.AddDays(5)
            Case DayOfWeek.Thursday : umaDataDaSemana = umaDataDaSemana.AddDays(4)
            Case DayOfWeek.Friday : umaDataDaSemana = umaDataDaSemana.AddDays(3)
            Case DayOfWeek.Saturday : umaDataDaSemana = umaDataDaSemana.AddDays(2)
            Case DayOfWeek.Sunday : umaDataDaSemana = umaDataDaSemana.AddDays(1)
        End Select

        Dim count As Integer = 0
        For Each data As Date In ServicoUtil.DaDatasSemana(umaDataDaSemana, False)
            If DataForaDosLimites(data.Date) Then
                count += 1
            End If
        Next

        ' When six dates of the new week fall outside the school year, it steps back with
        ' BotaoAnterior(False). Going back 7 days from the new Monday returns to the week shown,
        ' and the grid is not reloaded.
        If count = 6 Then
            MyMsg.W("Chegou ao limite máximo do ano lectivo.")
            BotaoAnterior(False)
            Exit Sub
        End If

        If carrega Then
            PreencheDGHorarios()
        End If

    End Sub

    Private Sub btHorarioAnterior_Click(sender As Object, e As EventArgs) Handles btHorarioAnterior.Click
        BotaoAnterior(True)
    End Sub

    Private Sub BotaoAnterior(carrega As Boolean)
        Dim desconta As TimeSpan

        ' Moves to the Monday of the previous week. For example, Wednesday 17 minus 9 days gives
        ' Monday 8, and Sunday 21 minus 13 days also gives Monday 8.
        Select Case umaDataDaSemana.DayOfWeek
            Case DayOfWeek.Monday : desconta = New TimeSpan(7, 0, 0, 0)
            Case DayOfWeek.Tuesday : desconta = New TimeSpan(8, 0, 0, 0)
            Case DayOfWeek.Wednesday : desconta = New TimeSpan(9, 0, 0, 0)
            Case DayOfWeek.Thursday : desconta = New TimeSpan(10, 0, 0, 0)
            Case DayOfWeek.Friday : desconta = New TimeSpan(11, 0, 0, 0)
            Case DayOfWeek.Saturday : desconta = New TimeSpan(12, 0, 0, 0)
            Case DayOfWeek.Sunday : desconta = New TimeSpan(13, 0, 0, 0)
        End Select
        umaDataDaSemana = umaDataDaSemana.Subtract(desconta)

        Dim count As Integer = 0
        For Each data As Date In ServicoUtil.DaDatasSemana(umaDataDaSemana, False)
            If DataForaDosLimites(data.Date) Then
                count += 1
            End If
        Next

        ' Mirrors the forward check: BotaoSeguinte(False) returns to the week shown without
        ' reloading it.
        If count = 6 Then
            MyMsg.W("Chegou ao limite mínimo do ano lectivo.")
            BotaoSeguinte(False)
            Exit Sub
        End If

        If carrega Then
            PreencheDGHorarios()
        End If

    End Sub

    Private Sub AplicarAoFuturo()
        Me.Cursor = Cursors.WaitCursor

        Dim ListaHorariosFuturo As New List(Of RecorrenteService.DALDTOs.DTOHorarioSemanal)

        ' Collects the current week's row objects from Tag, in grid order, as the template to
        ' repeat up to the end of the third period.
        For Each rowLinha As DataGridViewRow In DGHorarioPorTurma.Rows
            Dim nLinha As RecorrenteService.DALDTOs.DTOHorarioSemanal = rowLinha.Tag
            ListaHorariosFuturo.Add(nLinha)
        Next

        ServicoHorario.CopiaHorarioParaFuturo(ListaHorariosFuturo, UserHelper.AnoLectivoFim3Periodo)

        Me.Cursor = Cursors.Default
        ' The cursor is restored before the message so it does not stay busy while the message is
        ' open.
        MyMsg.W("Operação efectuado com sucesso.")
    End Sub

    Private Sub btAplicarAoFuturo_Click(sender As Object, e As EventArgs) Handles btAplicarAoFuturo.Click
        ' AplicarAoFuturo runs only if the user confirms, because the copy can take a long time.
        MyMsg.YN(
        "Deseja copiar o Horário actual para o resto do Ano Lectivo activo?" + vbCrLf + vbCrLf +
        "Obs. Esta Operação pode demorar conforme os dias em falta.", AddressOf AplicarAoFuturo)
    End Sub

    'coloca os botões no UserControl
    Private Sub AddReportBt()
        ' Registers a single report button, R16, on the print bar.
        BarraImpressoes2.PopulateForm(New IAmReportButton() {New R16()})
    End Sub

    ' Apagar Horario

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click


        Dim JanelaApagarHorario As New JApagarHorario
        Dim colecaoDatas As New Dictionary(Of Date, String)

        ' Each day's date is read from the first period row, so the grid must have at least one
        ' row. Dictionary.Add throws on a repeated key, so the six dates must be different.
        Dim horarioSemanal As RecorrenteService.DALDTOs.DTOHorarioSemanal = CType(DGHorarioPorTurma.Rows.Item(0).Tag, RecorrenteService.DALDTOs.DTOHorarioSemanal)

        ' necessário passar uma data para cada dia da semana para validar os feriados...
        colecaoDatas.Add(horarioSemanal.Segunda.Data, DGHorarioPorTurma.Columns.Item(dgtDisciplina_2F.Name).HeaderText)
        colecaoDatas.Add(horarioSemanal.Terca.Data, DGHorarioPorTurma.Columns.Item(dgtDisciplina_3F.Name).HeaderText)
        colecaoDatas.Add(horarioSemanal.Quarta.Data, DGHorarioPorTurma.Columns.Item(dgtDisciplina_4F.Name).HeaderText)
        colecaoDatas.Add(horarioSemanal.Quinta.Data, DGHorarioPorTurma.Columns.Item(dgtDisciplina_5F.Name).HeaderText)
        colecaoDatas.Add(horarioSemanal.Sexta.Data, DGHorarioPorTurma.Columns.Item(dgtDisciplina_6F.Name).HeaderText)
        colecaoDatas.Add(horarioSemanal.Sabado.Data, DGHorarioPorTurma.Columns.Item(dgtDisciplina_Sab.Name).HeaderText)

        JanelaApagarHorario.fkTurma = _turma.PK_Turma
        JanelaApagarHorario.lDias = colecaoDatas

        ' mandar abrir a Janela
        AddHandler JanelaApagarHorario.GravouDados, AddressOf ApagouDatasHorario
        JanelaApagarHorario.PopulateForm()
        JanelaApagarHorario.ShowDialog()

    End Sub

    ' quando houver aulas dados em registos de licoes deletadas
    ' vai ser dada uma mensagem com as licões em questão
    Private Sub ApagouDatasHorario(Erros As String)

        ' Trim treats a message of spaces alone as no error; the grid is reloaded either way,
        ' because some days may have been deleted.
        If Trim(Erros) <> "" Then
            MyMsg.W("Já existem Sumários no(s) dia(s):" + vbCrLf + Erros)
        End If
        PreencheDGHorarios()

    End Sub
End Class
