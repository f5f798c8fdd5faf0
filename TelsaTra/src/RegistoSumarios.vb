' A web user control that lists the lesson summaries for one discipline, class and shift within a
' date window, lets the user create, edit or delete them, and reports the selected summary through
' SumarioSeleccionadoChanged. PopulateForm must run first: it stores the context ids and the
' window dates in fields that the grid loader, the button handlers and ApagaSumario all read. Each
' grid row keeps its Sumario object in Tag, with cell 2 holding the attachment flag and cell 3 the
' text. Creating and editing go through a JSumario dialog whose events either reload the grid or
' patch the current row. Deletion checks ownership, IP range and age for teachers, then checks for
' absences, and only then asks for confirmation before ApagaSumario runs.
Imports GalmelioDal
Imports GalmelioDal.DALGUS
Imports GalmelioDal.DALIDENT
Imports GalmelioDal.DALIMAGENS
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports System.Drawing.Color
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common.Resources
Imports Gizmox.WebGUI.Common
Imports Gizmox.WebGUI.Common.Interfaces
Imports Gizmox.WebGUI.Common.Gateways
Imports GalmelioMais.Core
Imports RecorrenteService.Services
Imports GalmelioMais.Core.Web.Extensions.UI

Public Class RegistoSumarios
    Inherits Gizmox.WebGUI.Forms.UserControl

    Private ServicoProfessor As New ProfessorService
    Private ServicoFaltas As New FaltasService
    Private ServicoCurso As New CursoService
    Private ServicoTurma As New TurmaService
    Private ServicoGamaIPs As New GamaIPService
    ''' <summary>
    ''' Carries the id of the selected summary, or 0 when the grid is empty so that listeners can
    ''' clear their view.
    ''' </summary>
    Public Event SumarioSeleccionadoChanged(ByVal idSumario As Integer)
    ''' <summary>
    ''' The date window is set only in PopulateForm; it bounds the loaded summaries and is also
    ''' passed to ApagaSumarioWeb.
    ''' </summary>
    Private DataInicioSumarios As DateTime
    Private DataFimSumarios As DateTime
    Private _idDisciplina As Integer
    Private _FK_Turma As Integer
    ''' <summary>
    ''' A value of 0 here skips the multi-teacher shift check in FillDGRegistoSumarios.
    ''' </summary>
    Private _FK_OfertaTurno As Integer
    Private _FK_Professor As Integer

    ''' <summary>
    ''' Stores the context, decides which buttons are visible and what date window applies, loads
    ''' the grid and then announces the first row, or 0 when there are none.
    ''' </summary>
    Public Sub PopulateForm(ByVal idDisciplina As Integer, ByVal idTurma As Integer, ByVal idOfertaTurno As Integer, ByVal idProfessor As Integer, ByVal nomeDisc As String)
        LblDisciplina.Text = nomeDisc
        _idDisciplina = idDisciplina
        _FK_Turma = idTurma
        _FK_OfertaTurno = idOfertaTurno
        _FK_Professor = idProfessor
        BtNovo.Visible = True
        btApagar.Visible = True

        ' Non-administrators lose the delete button. For teachers, the next block then sets it
        ' from the ProfessorPodeApagarSumario setting alone, overriding this line.
        If Not UserHelper.TipoUtilizadorProgramaAdministrador Then btApagar.Visible = False
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            btApagar.Visible = UserHelper.ProfessorPodeApagarSumario
            Dim EDirectorCursoDaTurma = ServicoTurma.VerificaDirectorCursoDaTurma(idTurma, idProfessor)
            Dim EDirectorTurmaDaTurma = ServicoTurma.VerificaDirectorTumaDaTurma(idTurma, idProfessor)
            ' Course or class directors see the whole school year rather than only their own
            ' assignment period.
            If EDirectorCursoDaTurma Or EDirectorTurmaDaTurma Then
                DataInicioSumarios = CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro)
                ' In VB, + binds tighter than &, so the year is incremented before concatenation:
                ' for year N the window runs from 01-09-N to 31-08-(N+1).
                DataFimSumarios = CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1)
                ' A director who does not teach this discipline can still view the summaries but
                ' cannot create or delete them.
                Dim PodeFazerSumariosDisc = ServicoProfessor.VerificaProfessorPodeFazerSumarioDisciplina(idProfessor, idTurma, idDisciplina, idOfertaTurno, 0)
                If Not PodeFazerSumariosDisc Then 'verifica se professor lecciona a disciplina seleccionada
                    BtNovo.Visible = False
                    If btApagar.Visible Then btApagar.Visible = False
                End If
            Else
                ' Other teachers are limited to the period of their active assignment for this
                ' discipline and class.
                DataInicioSumarios = ServicoProfessor.DaDataInicioProfessorActivo(idProfessor, idDisciplina, idTurma)
                DataFimSumarios = ServicoProfessor.DaDataTermoProfessorActivo(idProfessor, idDisciplina, idTurma)
            End If
        Else
            ' Users who are not teachers get the full school year.
            DataInicioSumarios = CDateMinha("01-09-" & UserHelper.AnoLectivoInteiro)
            DataFimSumarios = CDateMinha("31-08-" & UserHelper.AnoLectivoInteiro + 1)
        End If
        FillDGRegistoSumarios()

        If DGRegistoSumarios.Rows.Count <> 0 Then

            DGRegistoSumarios.CurrentCell = DGRegistoSumarios.Rows(0).Cells(1) 'Gizmox, nao inclui column 0 invisible
            DGRegistoSumarios.CurrentRow.Selected = True
            Dim idSumario As Integer = CType(DGRegistoSumarios.Rows(0).Tag, Sumario).idSumario
            RaiseEvent SumarioSeleccionadoChanged(idSumario)

        Else

            RaiseEvent SumarioSeleccionadoChanged(0)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the stored context. It narrows the list to the current teacher only
    ''' when the shift has several teachers and that teacher directs neither the course nor the
    ''' class.
    ''' </summary>
    Public Sub FillDGRegistoSumarios()
        Me.Cursor = Cursors.WaitCursor
        DGRegistoSumarios.Clear()
        Dim idProfessorEFDC As Integer = 0
        If _FK_OfertaTurno <> 0 Then
            Dim TurnoTemMaisQueUmProfessor As Boolean = ServicoProfessor.VerificaTurnoTemMaisQueUmProfessor(_FK_OfertaTurno)
            If TurnoTemMaisQueUmProfessor Then
                idProfessorEFDC = _FK_Professor
            End If
        End If

        'nao verifica se E Director Turma ou Curso visto que temos mais que 1 elemento igual devido existirem +d que um professor
        'colocar filtro na view, directores nao estao mascarados ou seja isValido a 1 e no CursoAula esta o Professor atribuido
        If idProfessorEFDC <> 0 Then
            Dim EDirectorCursoDaTurma As Boolean = True
            ' Comparing the service result with a variable that is True works as a plain test of
            ' whether that result is True.
            If EDirectorCursoDaTurma = ServicoTurma.VerificaDirectorCursoDaTurma(_FK_Turma, idProfessorEFDC) Then
                idProfessorEFDC = 0 'is da direcao devera puder ver todos os sumarios desse turno
            Else
                Dim EDirectorTurmaDaTurma As Boolean = True
                If EDirectorTurmaDaTurma = ServicoTurma.VerificaDirectorTumaDaTurma(_FK_Turma, idProfessorEFDC) Then
                    idProfessorEFDC = 0 'is da direcao devera puder ver todos os sumarios desse turno
                End If
            End If
        End If

        Dim Loader As New SumariosLoader
        ' The shift is wrapped in a one-item list. Passing 0 as the teacher means the list is not
        ' narrowed to one teacher, as the comments above describe.
        For Each s As Sumario In Loader.LoadFrom(DataInicioSumarios, DataFimSumarios, New List(Of Integer) From {_FK_OfertaTurno}, _idDisciplina, _FK_Turma, idProfessorEFDC)
            ' The column order (id, date text, attachments, text) fixes the cell indexes 2 and 3
            ' that are used elsewhere.
            DGRegistoSumarios.Rows.Add(s.idSumario, s.Data_Texto, s.TemAnexos, s.TextoSumario)

            Dim r = DGRegistoSumarios.LastRow
            ' The click, edit and delete handlers all recover the summary from this Tag.
            r.Tag = s

            If s.TemAnexos Then
                r.Cells(2).ToolTipText = "Este sumário tem anexos."
            Else
                r.Cells(2).ToolTipText = "Este sumário não tem anexos."
            End If
        Next
        ' Wrapping plus AutoResizeRows makes long summary texts show in full height.
        DGRegistoSumarios.RowsDefaultCellStyle.WrapMode = DataGridViewTriState.True
        DGRegistoSumarios.AutoResizeRows()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DGRegistoSumarios_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGRegistoSumarios.CellBeginEdit
    End Sub

    Private Sub DGRegistoSumarios_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGRegistoSumarios.CellClick
        ' Header clicks arrive with a row index of -1 and carry no summary.
        If e.RowIndex < 0 Then Exit Sub
        Dim idSumario As Integer = CType(DGRegistoSumarios.Rows(e.RowIndex).Tag, Sumario).idSumario
        RaiseEvent SumarioSeleccionadoChanged(idSumario)
    End Sub

    ''' <summary>
    ''' When the school uses IP ranges, teachers may create summaries only from an allowed IP. A
    ''' discipline must be selected, and the teacher must be allowed to write summaries for it.
    ''' </summary>
    Private Sub BtNovo_Click(sender As System.Object, e As System.EventArgs) Handles BtNovo.Click
        If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.EscolaUsaGamaIPS Then
            Dim ExisteIPNaGama = ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola,
                                                                               GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
            If Not ExisteIPNaGama Then
                MyMsg.W("Este computador (IP) não tem permissão para fazer Sumários.")
                Exit Sub
            End If
        End If
        If _idDisciplina = 0 Then
            MyMsg.W("Não seleccionou a Disciplina.")
        Else
            Dim PodeFazerSumariosDisc = ServicoProfessor.VerificaProfessorPodeFazerSumarioDisciplina(_FK_Professor, _FK_Turma, _idDisciplina, _FK_OfertaTurno, 0)
            If Not PodeFazerSumariosDisc Then 'verifica se professor lecciona a disciplina seleccionada
                MyMsg.W("Este Docente não pode criar/alterar sumários para a Disciplina seleccionada.")
                Exit Sub
            End If
            Dim FormNovoSumario As New JSumario
            ' Passing 0 as the summary id opens the dialog for a new summary.
            FormNovoSumario.PopulateForm(LblDisciplina.Text, 0, _FK_Turma, _idDisciplina, _FK_OfertaTurno, _FK_Professor)
            ' After saving, CriouNovoSumario reloads the grid and selects the saved summary.
            AddHandler FormNovoSumario.GravouDados, AddressOf CriouNovoSumario
            FormNovoSumario.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid and selects the row whose id matches. If that summary falls outside the
    ''' date window, nothing is selected and no event is raised.
    ''' </summary>
    Private Sub CriouNovoSumario(ByVal IDSumario As Integer)
        Me.Cursor = Cursors.WaitCursor
        FillDGRegistoSumarios()
        For Each DGVRow As DataGridViewRow In DGRegistoSumarios.Rows
            ' Tag is assigned to a Sumario without a cast, which relies on implicit conversion.
            Dim sum As Sumario = DGVRow.Tag
            If sum.idSumario = IDSumario Then
                DGVRow.Selected = True
                DGRegistoSumarios.CurrentCell = DGVRow.Cells(1)
                RaiseEvent SumarioSeleccionadoChanged(sum.idSumario)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the current summary for editing after the same IP and permission checks used for
    ''' creation.
    ''' </summary>
    Private Sub DGRegistoSumarios_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGRegistoSumarios.CellDoubleClick
        If DGRegistoSumarios.CurrentRow Is Nothing Then Exit Sub

        If UserHelper.TipoUtilizadorProgramaProfessor And UserHelper.EscolaUsaGamaIPS Then
            Dim ExisteIPNaGama = ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola,
                                                                               GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
            If Not ExisteIPNaGama Then
                MyMsg.W("Este computador (IP) não tem permissão para alterar Sumários.")
                Exit Sub
            End If
        End If

        Dim PodeFazerSumariosDisc = ServicoProfessor.VerificaProfessorPodeFazerSumarioDisciplina(_FK_Professor, _FK_Turma, _idDisciplina, _FK_OfertaTurno, 0)
        If Not PodeFazerSumariosDisc Then 'verifica se professor lecciona a disciplina seleccionada
            MyMsg.W("Este Docente não pode criar/alterar sumários para a Disciplina seleccionada.")
            Exit Sub
        End If
        Dim s = CType(DGRegistoSumarios.CurrentRow.Tag, Sumario)
        Dim FormNovoSumario As New JSumario
        FormNovoSumario.PopulateForm(LblDisciplina.Text, s.idSumario, _FK_Turma, _idDisciplina, _FK_OfertaTurno, _FK_Professor)
        ' ActualizouDados only patches the current row, while GravouDados triggers a full reload
        ' with reselection.
        AddHandler FormNovoSumario.ActualizouDados, AddressOf ActualizaDadosSumario
        AddHandler FormNovoSumario.GravouDados, AddressOf CriouNovoSumario
        FormNovoSumario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Relies on CurrentRow still being the row that was opened for editing. It updates both the
    ''' Sumario in Tag and the visible cells so that later reads agree.
    ''' </summary>
    Private Sub ActualizaDadosSumario(ByVal Texto As String)
        Dim r = DGRegistoSumarios.CurrentRow, s = CType(r.Tag, Sumario)
        Dim TemAnexos As Boolean = False
        ' A document record found for this summary id (IsNew false) means the summary has
        ' attachments.
        With New DocumentosSumariosRecorrente(DocumentosSumariosRecorrente.Columns.Fk_Sumario, s.idSumario)
            TemAnexos = Not (.IsNew)
        End With

        s.TextoSumario = Texto
        s.TemAnexos = TemAnexos
        r.Cells(2).Value = TemAnexos ' anexos
        r.Cells(3).Value = Texto
    End Sub
    ''' <summary>
    ''' Validates deletion of the current summary and, if every check passes, asks for confirmation
    ''' before handing over to ApagaSumario.
    ''' </summary>
    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If DGRegistoSumarios.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou o sumário que pretende apagar.")
        Else
            Dim s = CType(DGRegistoSumarios.CurrentRow.Tag, Sumario)
            ' The stored record is loaded again to get its owner, date, shift and lesson period.
            Dim _s As New ProfessorSumario(s.idSumario)
            If UserHelper.TipoUtilizadorProgramaProfessor Then
                If _s.Fk_Professor <> _FK_Professor Then
                    MyMsg.W("Não é possivel apagar um sumário feito por outro docente.")
                    Exit Sub
                End If
                If UserHelper.EscolaUsaGamaIPS Then
                    Dim ExisteIPNaGama = ServicoGamaIPs.VerificaIPDentroDaGamaPrevista(UserHelper.IDDaEscola,
                                                                               GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
                    If Not ExisteIPNaGama Then
                        MyMsg.W("Este computador (IP) não tem permissão para apagar Sumários.")
                        Exit Sub
                    End If
                End If
                ' With a limit of 5, a summary dated on day D can be deleted up to day D+5; from
                ' D+6 onward the sum D+5 is earlier than today and deletion is blocked. A limit of
                ' 0 or less disables the check.
                If UserHelper.ConfigLimiteMaximoDiasSumarios > 0 Then
                    If DateAdd(DateInterval.Day, UserHelper.ConfigLimiteMaximoDiasSumarios, _s.DataSumario).Date < Date.Now.Date Then
                        MyMsg.W("Não é possivel apagar o sumário, nº de dias expirou.")
                        Exit Sub
                    End If
                End If
            End If
            Dim ListaOfertaTurno As New List(Of Integer)
            ' A summary without a shift covers every shift of its discipline for that class and
            ' teacher, so absences are checked across all of them.
            If _s.Fk_OfertaTurno = 0 Then
                ListaOfertaTurno = ServicoCurso.DaListaIDOfertaTurnoDisciplinaComTurnos(_s.Fk_Disciplina, _s.Fk_Turma, _s.Fk_Professor)
            Else
                ListaOfertaTurno.Add(_s.Fk_OfertaTurno)
            End If
            ' Absences recorded on the same day and lesson period block deletion.
            Dim ListaIDAlunosComFaltas = ServicoFaltas.DaListaPKAlunosFaltaramDiaTempoLectivoDisciplina(_s.DataSumario.Date, _s.Fk_TempoLectivo, ListaOfertaTurno)

            If ListaIDAlunosComFaltas.Count <> 0 Then
                Dim ProcessoAluno As String = ""
                ' Builds a comma-separated list of the process numbers of the students with
                ' absences for the warning.
                For i = 0 To ListaIDAlunosComFaltas.Count - 1
                    Dim ia As New IdentAluno(ListaIDAlunosComFaltas(i))
                    If Trim(ProcessoAluno) = "" Then
                        ProcessoAluno = ia.NumeroProcesso
                    Else
                        ProcessoAluno = ProcessoAluno & ", " & ia.NumeroProcesso
                    End If
                Next
                MyMsg.W("Não é possível apagar o sumário porque existem faltas associadas :" & vbNewLine & "  Processo(s) : " & ProcessoAluno)
            Else
                ' ApagaSumario runs only if the user confirms.
                MyMsg.YN("Apagar sumário seleccionado?", AddressOf ApagaSumario)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses whatever row is current when the user confirms. It sends the date window, the user id,
    ''' a "name (type)" label and the caller IP to the service, then reloads the grid and selects
    ''' the first row as PopulateForm does.
    ''' </summary>
    Private Sub ApagaSumario()
        Me.Cursor = Cursors.WaitCursor
        Dim s = CType(DGRegistoSumarios.CurrentRow.Tag, Sumario)
        ServicoProfessor.ApagaSumarioWeb(s.idSumario, DataInicioSumarios, DataFimSumarios, UserHelper.IDUtilizadorPrograma,
                                         UserHelper.NomeTipoUtilizadorPrograma & " (" & UserHelper.TipoTipoUtilizadorPrograma & ")",
                                         GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
        FillDGRegistoSumarios()

        If DGRegistoSumarios.Rows.Count <> 0 Then

            DGRegistoSumarios.CurrentCell = DGRegistoSumarios.Rows(0).Cells(1) 'Gizmox, nao inclui column 0 invisible
            DGRegistoSumarios.CurrentRow.Selected = True
            Dim s1 As Sumario = DGRegistoSumarios.Rows(0).Tag
            RaiseEvent SumarioSeleccionadoChanged(s1.idSumario)

        Else

            RaiseEvent SumarioSeleccionadoChanged(0)
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
