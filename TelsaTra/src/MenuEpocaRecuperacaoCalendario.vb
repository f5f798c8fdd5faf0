' A user control that shows the recovery-exam calendar for one exam period as two linked grids:
' subjects on the left, and the exams of the selected subject on the right. PopulateForm must run
' first, because it stores the period and builds the calendarioVM view model that every handler
' reads. Choosing a subject reloads the exam grid. Choosing an exam copies it and its subject name
' into shared ReportingHelper properties, which the report buttons read. Double-clicking an exam
' opens either the enrolled-students dialog or the scheduling dialog, and the scheduling dialog
' reports its changes back through RefreshDTO.
Imports RecorrenteService
Imports RecorrenteService.DALRecorrente
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.CriterioExameExtensions

Public Class MenuEpocaRecuperacaoCalendario
    Inherits GalmelioMais.Core.Web.UserControlBase

    ''' <summary>
    ''' Set only in PopulateForm. Every grid handler uses it, so it is Nothing until the form has
    ''' been populated.
    ''' </summary>
    Dim calendarioVM As CalendarioEpocaRecuperacaoVM
    Private _epoca As DTOEpocaRecuperacao

    Public Sub PopulateForm(epoca As DTOEpocaRecuperacao)
        _epoca = epoca

        AddRptBtns()
        ' The view model is built from the period and the full school year before the subject grid
        ' is filled, because PreencheDisciplinas reads its subject list.
        calendarioVM = New CalendarioEpocaRecuperacaoVM(_epoca, UserHelper.AnoLectivoInteiro)

        PreencheDisciplinas()
    End Sub

    Private Sub AddRptBtns()
        BarraImpressoes1.PopulateForm(New IAmReportButton() {New R24, New R25, New R34})
    End Sub

    Private Sub PreencheDisciplinas()

        DGListagemDisciplinas.Clear()

        ' Subjects are sorted by name. Each row keeps its DTO in Tag so that later handlers can
        ' get it back from CurrentRow.
        For Each dtoDisc In calendarioVM.DaListaDisciplinas.OrderBy(Function(x) x.NomeDisciplina)
            DGListagemDisciplinas.Rows.Add(dtoDisc.NomeDisciplina)
            DGListagemDisciplinas.LastRow.Tag = dtoDisc
        Next

        ' Selecting the first row gives PreencheExamesDaDisciplina a current row. With no
        ' subjects, the exam grid and the report selection are cleared.
        If DGListagemDisciplinas.Rows.Count > 0 Then
            DGListagemDisciplinas.CurrentCell = DGListagemDisciplinas.Rows(0).Cells(0)
            PreencheExamesDaDisciplina()
        Else
            DGMarcacaoProvasRecuperacao.Clear()
            ReportingHelper.Reporting_ExameRecuperacaoParaImpressao = Nothing
            ReportingHelper.Reporting_NomeDisciplinaExame = Nothing
        End If
    End Sub

    Private Sub DGListagemDisciplinas_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGListagemDisciplinas.CellBeginEdit

    End Sub

    Private Sub DGListagemDisciplinas_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGListagemDisciplinas.CellClick
        If DGListagemDisciplinas.CurrentRow IsNot Nothing Then
            PreencheExamesDaDisciplina()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the exam grid from the current subject row. It needs
    ''' DGListagemDisciplinas.CurrentRow to be set; callers make sure of this by selecting row 0 or
    ''' by checking for Nothing.
    ''' </summary>
    Private Sub PreencheExamesDaDisciplina()

        Dim UtilService As New Services.UtilService
        Dim oDisciplina As DTODisciplinaSujeitaExame = DGListagemDisciplinas.CurrentRow.Tag


        DGMarcacaoProvasRecuperacao.Clear()

        ' Exams are sorted by their module string. Each row's Tag holds its DTO, which the click,
        ' double-click and refresh handlers read back.
        For Each Exame In calendarioVM.DaListaExamesPorDisciplina(oDisciplina.NomeDisciplina).OrderBy(Function(x) x.Modulos)
            ' Dates go through IfDefaultDataReturnVal with an empty-string fallback. The teacher
            ' column shows the first teacher, plus " (+)" when ListaProfessores has more than one
            ' entry; for example, three teachers shows "Name (+)".
            DGMarcacaoProvasRecuperacao.Rows.Add(Exame.Modulos,
                                                 Exame.SujeitoExameOral,
                                                 UtilService.IfDefaultDataReturnVal(Exame.DataExEscrito, ""),
                                                 Exame.HoraExEscrito,
                                                 Exame.SalaExEscrito,
                                                 UtilService.IfDefaultDataReturnVal(Exame.DataExOral, ""),
                                                 Exame.HoraExOral,
                                                 Exame.SalaExOral,
                                                 Exame.Professor & If(Exame.ListaProfessores.Count > 1, " (+)", "")
                                                 )
            DGMarcacaoProvasRecuperacao.LastRow.Tag = Exame
        Next

        ' Selecting the first exam also sets the report selection. With no exams, the previous
        ' ReportingHelper values stay as they were.
        If DGMarcacaoProvasRecuperacao.Rows.Count > 0 Then
            DGMarcacaoProvasRecuperacao.CurrentCell = DGMarcacaoProvasRecuperacao.Rows(0).Cells(0)

            ReportingHelper.Reporting_ExameRecuperacaoParaImpressao = DGMarcacaoProvasRecuperacao.CurrentRow.Tag
            ReportingHelper.Reporting_NomeDisciplinaExame = CType(DGListagemDisciplinas.CurrentRow.Tag, DTODisciplinaSujeitaExame).NomeDisciplina
        End If
    End Sub

    Private Sub DGMarcacaoProvasRecuperacao_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGMarcacaoProvasRecuperacao.CellBeginEdit

    End Sub

    Private Sub DGMarcacaoProvasRecuperacao_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMarcacaoProvasRecuperacao.CellClick
        If DGMarcacaoProvasRecuperacao.CurrentRow Is Nothing Then Exit Sub
        ReportingHelper.Reporting_ExameRecuperacaoParaImpressao = DGMarcacaoProvasRecuperacao.CurrentRow.Tag
        ReportingHelper.Reporting_NomeDisciplinaExame = CType(DGListagemDisciplinas.CurrentRow.Tag, DTODisciplinaSujeitaExame).NomeDisciplina
    End Sub

    Private Sub DGMarcacaoProvasRecuperacao_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGMarcacaoProvasRecuperacao.CellDoubleClick
        ' When the period is locked, double-clicks do nothing, so neither dialog can be opened.
        If _epoca.EpocaBloqueada = True Then Exit Sub
        ' Negative indexes come from header cells, which have no exam behind them.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse DGMarcacaoProvasRecuperacao.CurrentRow Is Nothing Then Exit Sub

        Dim dtoExameRecuperacao As DTOExamesRecuperacaoDisciplina = DGMarcacaoProvasRecuperacao.CurrentRow.Tag
        Dim oDisciplina As DTODisciplinaSujeitaExame = DGListagemDisciplinas.CurrentRow.Tag

        ' A double-click on the module column lists the students enrolled in that exam. Any other
        ' column opens the scheduling dialog.
        If DGMarcacaoProvasRecuperacao.Columns(e.ColumnIndex).Name = dgtNomeModulo.Name Then
            Dim listaAlunosInscritos As List(Of GalmelioDal.DALIDENT.IdentAluno) = calendarioVM.DaListaAlunosInscritosExame(dtoExameRecuperacao, oDisciplina.NomeDisciplina)
            Dim inscritosList As New JAlunosInscritos
            inscritosList.PopulateForm(listaAlunosInscritos)

            inscritosList.ShowDialog()
        Else
            Dim oMarcar = New JMarcarProvaRecuperacao
            oMarcar.PopulateForm(dtoExameRecuperacao, _epoca, oDisciplina.NomeDisciplina)
            ' The dialog raises RefreshDTO with the edited exam, and this control then updates its
            ' row and saves it.
            AddHandler oMarcar.RefreshDTO, AddressOf RefreshDTO
            oMarcar.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Asks the view model for a new module code string. The row and its DTO change only when a
    ''' non-empty string comes back.
    ''' </summary>
    Private Sub RefreshIDsModulos(NovoID As String)
        Dim dtoExameRecuperacao As DTOExamesRecuperacaoDisciplina = DGMarcacaoProvasRecuperacao.CurrentRow.Tag
        Dim oDisciplina As DTODisciplinaSujeitaExame = DGListagemDisciplinas.CurrentRow.Tag
        Dim NovaString As String = calendarioVM.AlteraCodigoModulos(dtoExameRecuperacao, oDisciplina.NomeDisciplina, NovoID)

        If NovaString <> "" Then
            dtoExameRecuperacao.Modulos = NovaString
            DGMarcacaoProvasRecuperacao.CurrentRow.Tag = dtoExameRecuperacao
            DGMarcacaoProvasRecuperacao.CurrentRow.Cells(dgtNomeModulo.Name).Value = NovaString
        End If

    End Sub

    ''' <summary>
    ''' Takes the edited values from dto and writes them into the current exam row, then saves the
    ''' row's own DTO through the view model.
    ''' </summary>
    Private Sub RefreshDTO(dto As DTOExamesRecuperacaoDisciplina)

        Dim r As Gizmox.WebGUI.Forms.DataGridViewRow = DGMarcacaoProvasRecuperacao.CurrentRow
        Dim oDisciplina As DTODisciplinaSujeitaExame = DGListagemDisciplinas.CurrentRow.Tag
        Dim dtoExameRecuperacao As DTOExamesRecuperacaoDisciplina = r.Tag

        ' Dates are written in short date format here, without going through the default-date
        ' check used when the grid is filled.
        r.Cells(dgtDataProvaRecuperacao.Name).Value = dto.DataExEscrito.ToShortDateString
        Dim SalasString As String = String.Join("; ", dto.ListaSalas.Select(Function(x) x.Designacao).ToList)
        r.Cells(dgtSala.Name).Value = SalasString
        ' SalaExEscrito is the only field copied onto the row's DTO before saving; the other
        ' values go only into the grid cells. For example, rooms "A1" and "B2" become "A1; B2".
        dtoExameRecuperacao.SalaExEscrito = SalasString
        r.Cells(dgtHoraProvaRecuperacao.Name).Value = dto.HoraExEscrito
        r.Cells(dgtDataOral.Name).Value = dto.DataExOral.ToShortDateString
        r.Cells(dgtSalaOral.Name).Value = dto.SalaExOral
        r.Cells(dgtHoraOral.Name).Value = dto.HoraExOral

        calendarioVM.GravaInfoExames(dtoExameRecuperacao, oDisciplina.NomeDisciplina)

        ' Rebuilding the grid reloads every exam from the view model and moves the selection back
        ' to the first row, so the cell values set above are replaced.
        PreencheExamesDaDisciplina()

    End Sub

End Class
