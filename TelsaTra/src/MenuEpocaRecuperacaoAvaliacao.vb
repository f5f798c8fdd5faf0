' Lets a user grade the students enrolled in recovery exams for one exam period. PopulateForm must
' be called first: it builds the view model, fills the exam grid ordered by discipline and module,
' and loads the students of the first exam. Each exam row's Tag holds its exam object and each
' student row's Tag holds its enrolment object, and every handler reads these back. Cell edits and
' date changes are saved through the view model one student at a time, after which the student
' grid is rebuilt. A blocked period makes the grading controls read-only.
Imports System.ComponentModel
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Extensions.Dates
Imports GalmelioMais.Core.Web.Extensions.UI
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class MenuEpocaRecuperacaoAvaliacao

    ''' <summary>
    ''' View model for the current period, created in PopulateForm; every handler after that depends
    ''' on it being set.
    ''' </summary>
    Private sAvaliacao As AvalicoesRecuperacaoVM
    Private su As UtilService
    ''' <summary>
    ''' Kept disabled while PopulateForm fills the controls and re-enabled at its end; Load ties it
    ''' to the date box and the date button.
    ''' </summary>
    Private dirtyWarning As New WarningOnDirty

    ''' <summary>
    ''' Handlers assume this has run, since sAvaliacao and su are only assigned here.
    ''' </summary>
    Public Sub PopulateForm(epoca As DTOEpocaRecuperacao)
        su = New UtilService
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        sAvaliacao = New AvalicoesRecuperacaoVM(epoca, UserHelper.AnoLectivoInteiro)
        ' Professor users never see the button that updates module marks from exam marks.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            btActualizaHab.Visible = False
        End If
        AddRptBtns()
        PreencheDisciplinasEModulos()
        ' A blocked period disables the date controls and the update button and makes the student
        ' grid read-only, which also stops the double-click exam change.
        If epoca.EpocaBloqueada Then
            btActualizaHab.Enabled = False
            btDataAval.Enabled = False
            msktxtData.Enabled = False
            DGClassificacaoProvaRecuperacao.ReadOnly = True
        Else
            btActualizaHab.Enabled = True
            btDataAval.Enabled = True
            msktxtData.Enabled = True
            DGClassificacaoProvaRecuperacao.ReadOnly = False
        End If

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub AddRptBtns()
        ' Each of these report instances is printed for the exam chosen in
        ' PreencheAlunosInscritos, which sets the ReportingHelper values.
        BarraImpressoes1.PopulateForm({New R26, New R27, New R28, New R39})
    End Sub

    ''' <summary>
    ''' Rebuilds the exam list from scratch, so calling it again never duplicates rows.
    ''' </summary>
    Private Sub PreencheDisciplinasEModulos()
        DGExames.Clear()
        DGClassificacaoProvaRecuperacao.Clear()
        msktxtData.Text = ""
        ' Rows are ordered by discipline name, then by module. Column 0 holds the plain discipline
        ' name that other handlers read back, and column 1 holds the "discipline - modules" label.
        For Each sDisciplina In sAvaliacao.DaListaDisciplinas() _
                .OrderBy(Function(x) x.NomeDisciplina)
            For Each sExame In sAvaliacao.DaListaExamesPorDisciplina(sDisciplina.NomeDisciplina) _
                    .OrderBy(Function(x) x.Modulos)
                DGExames.Rows.Add(sDisciplina.NomeDisciplina, sDisciplina.NomeDisciplina & " - " & sExame.Modulos)
                DGExames.LastRow.Tag = sExame
            Next
        Next

        ' With no exams, the student grid stays empty and the date box stays blank.
        If DGExames.Rows.Count > 0 Then
            DGExames.CurrentCell = DGExames.Rows(0).Cells(1)
            PreencheAlunosInscritos()
        End If
    End Sub

    ''' <summary>
    ''' Requires a current exam row, because it reads both the discipline cell and the Tag.
    ''' </summary>
    Private Sub PreencheAlunosInscritos()
        Dim disciplina As String = DGExames.CurrentRow.Cells(dgtDisciplina.Name).Value
        Dim exame As DTOExamesRecuperacaoDisciplina = DGExames.CurrentRow.Tag
        ReportingHelper.Reporting_ExameRecuperacaoParaImpressao = exame
        ReportingHelper.Reporting_NomeDisciplinaExame = disciplina
        ' The written exam date is the default, replaced by the oral date only for oral exams
        ' whose oral date is not 1 January 1900.
        Dim sDataAval As String = exame.DataExEscrito.To_ddmmyyyy_ZeroPadded
        If exame.SujeitoExameOral And exame.DataExOral <> New DateTime(1900, 1, 1) Then
            sDataAval = exame.DataExOral.To_ddmmyyyy_ZeroPadded
        End If
        DGClassificacaoProvaRecuperacao.Clear()
        For Each alunoInscrito In sAvaliacao.DaListaAlunosInscritosExame(disciplina, exame.Modulos)
            Dim strconvocatPelaOralEnviadaEm As String = ""
            ' The "@" marker appears only for oral exams and non-professor users; CellClick treats
            ' it as the trigger for sending the convocation.
            If exame.SujeitoExameOral And Not UserHelper.TipoUtilizadorProgramaProfessor Then
                strconvocatPelaOralEnviadaEm = "@"
            End If
            DGClassificacaoProvaRecuperacao.Rows.Add(
                alunoInscrito.Processo,
                alunoInscrito.Aluno,
                alunoInscrito.Faltou,
                alunoInscrito.NotaEscrita,
                alunoInscrito.Admitido,
                alunoInscrito.FaltouOral,
                alunoInscrito.NotaOral,
                alunoInscrito.Nota,
                strconvocatPelaOralEnviadaEm)
            DGClassificacaoProvaRecuperacao.LastRow.Tag = alunoInscrito
            ' Runs once per student, so the box ends up with the value for the last student
            ' listed. If no students are enrolled, it keeps its previous text.
            msktxtData.Text = su.IfDefaultDataReturnVal(alunoInscrito.DataAvaliacao, sDataAval)
        Next
        ' The oral absence, oral mark and email columns are editable only when the exam has an
        ' oral part.
        dgtFaltaOral.ReadOnly = Not exame.SujeitoExameOral
        dgtNotaOral.ReadOnly = Not exame.SujeitoExameOral
        dgtEmail.ReadOnly = Not exame.SujeitoExameOral
        ' Sorting by student name reorders rows after each rebuild, so row positions are not
        ' stable between refreshes.
        DGClassificacaoProvaRecuperacao.Sort(dgtNomeAluno, ListSortDirection.Ascending)
    End Sub

    Private Sub DGClassificacaoProvaRecuperacao_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DGClassificacaoProvaRecuperacao.CellBeginEdit
    End Sub

    Private Sub DGClassificacaoProvaRecuperacao_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGClassificacaoProvaRecuperacao.CellClick
        ' A negative RowIndex means a header click, so it is ignored.
        If dgtEmail.Index = e.ColumnIndex AndAlso e.RowIndex >= 0 Then
            If CStr(DGClassificacaoProvaRecuperacao.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "@" Then
                ' EnviarEmail is handed to the yes/no prompt as its callback. It relies on the
                ' clicked row still being the current row.
                MyMsg.YN("Deseja enviar a convocatória da prova oral para o aluno selecionado?", AddressOf EnviarEmail)
            End If
        End If
    End Sub

    Private Sub EnviarEmail()
        Dim al As DTOAvaliacaoInscricoesERecuperacao = DGClassificacaoProvaRecuperacao.CurrentRow.Tag
        Dim disciplina As String = DGExames.CurrentRow.Cells(dgtDisciplina.Name).Value
        Dim exame As DTOExamesRecuperacaoDisciplina = DGExames.CurrentRow.Tag
        ' An empty string means the email was sent; any other text is shown as a warning.
        Dim err As String = sAvaliacao.EnviaEmail(al, disciplina, exame.Modulos)
        If err <> "" Then
            MyMsg.W(err)
        End If
    End Sub

    Private Sub DGClassificacaoProvaRecuperacao_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGClassificacaoProvaRecuperacao.CellDoubleClick
        ' Returns early when the grid is read-only, which is the case for a blocked period.
        If DGExames.SkipCellClick(e) OrElse DGClassificacaoProvaRecuperacao.ReadOnly Then
            Exit Sub
        End If
        Dim nomeExame As String = DGExames.CurrentRow.Cells(dgtDisciplina.Name).Value
        ' The group chooser is offered only when the selected discipline name exactly matches one
        ' of these language entries.
        Dim listaExames As String() = {"Alemão (continuação)", "Alemão (iniciação)", "Espanhol (continuação)", "Espanhol (iniciação)", "Francês (continuação)", "Francês (iniciação)", "Inglês (continuação)", "Inglês (iniciação)"}
        If listaExames.Contains(nomeExame) Then
            Dim c As JConfigComp = New JConfigComp()
            ' The dialog reports the chosen group id through PassaIDGrupo, which lands in
            ' ChangeExame.
            AddHandler c.PassaIDGrupo, New JConfigComp.PassaIDGrupoEventHandler(AddressOf Me.ChangeExame)
            c.ShowDialog()
        End If
    End Sub

    Private Sub ChangeExame(ByVal idGrupo As Integer)
        Dim al As DTOAvaliacaoInscricoesERecuperacao = DGClassificacaoProvaRecuperacao.CurrentRow.Tag
        Dim disciplina As String = DGExames.CurrentRow.Cells(dgtDisciplina.Name).Value
        Dim exame As DTOExamesRecuperacaoDisciplina = DGExames.CurrentRow.Tag
        sAvaliacao.AlteraExameDaInscricao(disciplina, exame.Modulos, al, idGrupo)
        ' Reloads the students so the moved enrolment is reflected in the grid.
        PreencheAlunosInscritos()
    End Sub

    Private Sub DGClassificacaoProvaRecuperacao_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGClassificacaoProvaRecuperacao.CellEndEdit
        Dim row As DataGridViewRow = DGClassificacaoProvaRecuperacao.CurrentRow

        Dim aluno As DTOAvaliacaoInscricoesERecuperacao = row.Tag
        Dim disciplina As String = DGExames.CurrentRow.Cells(dgtDisciplina.Name).Value
        Dim exame As DTOExamesRecuperacaoDisciplina = DGExames.CurrentRow.Tag
        ' A valid date in the box is copied to the student before any column handling, so every
        ' saved edit carries the current date.
        If IsDate(msktxtData.Text) Then
            aluno.DataAvaliacao = CDate(msktxtData.Text)
        End If

        Select Case DGClassificacaoProvaRecuperacao.Columns(e.ColumnIndex).Name
            Case dgtNotaOral.Name
                Dim nota As String = row.Cells(dgtNotaOral.Name).Value
                ' Oral marks must be numeric and within 0 to 20. Anything else clears both the
                ' cell and the stored value, so 21 becomes blank.
                If Not IsNumeric(nota) Then
                    aluno.NotaOral = ""
                    row.Cells(dgtNotaOral.Name).Value = ""
                ElseIf CDbl(nota) <= 20 AndAlso CDbl(nota) >= 0 Then
                    aluno.NotaOral = nota
                Else
                    row.Cells(dgtNotaOral.Name).Value = ""
                    aluno.NotaOral = ""
                End If
            Case dgtNotaEscrita.Name
                Dim nota As String = row.Cells(dgtNotaEscrita.Name).Value
                If Not IsNumeric(nota) Then
                    aluno.NotaEscrita = ""
                    row.Cells(dgtNotaEscrita.Name).Value = ""
                    aluno.Admitido = False
                    DGClassificacaoProvaRecuperacao.CurrentRow.Cells(dgtAdmitido.Name).Value = aluno.Admitido
                ElseIf CDbl(nota) <= 20 AndAlso CDbl(nota) >= 0 Then
                    aluno.NotaEscrita = nota
                    ' A student is admitted to the oral only when the written mark is at least 8
                    ' and the exam has an oral part. With an oral part, 9.5 gives True and 7 gives
                    ' False; an out-of-range or non-numeric mark always gives False.
                    aluno.Admitido = aluno.NotaEscrita >= 8 And aluno.SujeitoExameOral
                    DGClassificacaoProvaRecuperacao.CurrentRow.Cells(dgtAdmitido.Name).Value = aluno.Admitido
                Else
                    aluno.NotaEscrita = ""
                    row.Cells(dgtNotaEscrita.Name).Value = ""
                    aluno.Admitido = False
                    DGClassificacaoProvaRecuperacao.CurrentRow.Cells(dgtAdmitido.Name).Value = aluno.Admitido
                End If
            Case dgtNotaProva.Name
                Dim nota As String = row.Cells(dgtNotaProva.Name).Value
                ' The final mark is stored only when it is numeric, within 0 to 20 and a valid
                ' date exists. Without a date, the row's marks and absence are restored from the
                ' student object and a warning is shown.
                If Not IsNumeric(nota) Then
                    row.Cells(dgtNotaProva.Name).Value = ""
                ElseIf Not IsDate(msktxtData.Text) Then
                    row.Cells(dgckbFalta.Name).Value = aluno.Faltou
                    row.Cells(dgtNotaProva.Name).Value = aluno.Nota
                    row.Cells(dgtNotaOral.Name).Value = aluno.NotaOral
                    row.Cells(dgtNotaEscrita.Name).Value = aluno.NotaEscrita
                    MyMsg.W("Tem que introduzir uma data de avalição.")
                ElseIf IsNumeric(nota) AndAlso CDbl(nota) <= 20 AndAlso CDbl(nota) >= 0 Then
                    aluno.Nota = nota
                End If
            Case dgckbFalta.Name
                aluno.Faltou = DGClassificacaoProvaRecuperacao.CurrentRow.Cells(dgckbFalta.Name).Value
            Case dgtAdmitido.Name
                aluno.Admitido = DGClassificacaoProvaRecuperacao.CurrentRow.Cells(dgtAdmitido.Name).Value
            Case dgtFaltaOral.Name
                aluno.FaltouOral = DGClassificacaoProvaRecuperacao.CurrentRow.Cells(dgtFaltaOral.Name).Value
        End Select
        ' Every edit, including invalid ones that were cleared, is saved and then the grid is
        ' rebuilt, which discards unsaved cell text and re-sorts the rows.
        sAvaliacao.GuardaAvaliacao(disciplina, exame.Modulos, aluno)
        PreencheAlunosInscritos()
    End Sub

    Private Sub DGExames_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DGExames.CellBeginEdit
    End Sub

    Private Sub DGExames_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGExames.CellClick
        ' Guards against clicks when no exam row is current, since PreencheAlunosInscritos
        ' dereferences CurrentRow.
        If DGExames.CurrentRow Is Nothing Then
            Exit Sub
        End If
        PreencheAlunosInscritos()
    End Sub

    Private Sub btActualizaHab_Click(sender As Object, e As EventArgs) Handles btActualizaHab.Click
        MyMsg.YN("Quer atualizar as notas dos modulos pelas notas dos exames?", AddressOf ActualizaHab)
    End Sub

    Private Sub ActualizaHab()
        sAvaliacao.ActualizaHabilitacoesPelosExames()
        MyMsg.W("Atualização feita com sucesso!")
    End Sub

    Private Sub btDataAval_Click(sender As Object, e As EventArgs) Handles btDataAval.Click
        ' An invalid date is rejected and the box is cleared, so nothing is saved.
        If Not IsDate(msktxtData.Text) Then
            MyMsg.W("Data inválida.")
            msktxtData.Text = ""
        Else
            If DGExames.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim disciplina As String = DGExames.CurrentRow.Cells(dgtDisciplina.Name).Value
            Dim exame As DTOExamesRecuperacaoDisciplina = DGExames.CurrentRow.Tag
            ' Applies the same date to every student currently listed and saves each one
            ' separately, so a failure partway through leaves earlier students already saved.
            For Each row As DataGridViewRow In DGClassificacaoProvaRecuperacao.Rows
                Dim al As DTOAvaliacaoInscricoesERecuperacao = row.Tag
                al.DataAvaliacao = CDateMinha(msktxtData.Text)
                sAvaliacao.GuardaAvaliacao(disciplina, exame.Modulos, al)
            Next
            MyMsg.W("Data guardada com sucesso!")
        End If
    End Sub

    Private Sub MenuEpocaRecuperacaoAvaliacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The date button acts as the dirty-warning control for changes made in the date box.
        dirtyWarning.SetWarningControl(btDataAval)
        dirtyWarning.SetControlsToHandlerWhenDirty(msktxtData)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Sends the view model's spreadsheet export to the browser as an Excel download.
        SendFile(sAvaliacao.ToExcel(), "Avaliações.xls", GalmelioMais.Core.Shared.DownloadContentType.Excel)
    End Sub
End Class
