' Enrolls a student in a class, or edits an existing enrollment, by listing the class's subjects
' in a grid whose row tags hold the per-subject DTOs that are finally saved. CarregaAluno resolves
' the student from a process number or a name search, sets _pkAluno and rebuilds the grid.
' PopulateToEdit instead seeds the grid from an existing enrollment and locks the student fields.
' BtGravar_Click checks for duplicate enrollments, then SaveMatricula collects the row tags,
' checks habilitação records, creates the enrollment, closes the form and raises
' AdicionaMatriculaCriada. Dirty warnings are switched off while populating, so loading data does
' not count as a user change.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports RecorrenteService
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioDal
Public Class JMatriculaNew
    Inherits FormBase

    ''' <summary>
    ''' Raised only after the form has been closed and disposed, carrying the DTO returned by the
    ''' service.
    ''' </summary>
    Public Event AdicionaMatriculaCriada(matric As DALDTOs.DTOMatriculaNew)

    Private sMatricula As New Services.MatriculaService

    Private dirtyWarning As New WarningOnDirty

    Private _turma As DALDTOs.DTOTurmaNew
    Private _Matricula As DALDTOs.DTOMatriculaNew

    ''' <summary>
    ''' Zero means no student is loaded, which is what BtGravar_Click tests before saving.
    ''' </summary>
    Private _pkAluno As Integer

    ''' <summary>
    ''' Used for a new enrollment: only the class and the situation options are set, and the grid
    ''' fills once a student is loaded.
    ''' </summary>
    Public Sub PopulateForm(ByVal turma As DALDTOs.DTOTurmaNew)
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _turma = turma
        PreencheSituacao()

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    ''' <summary>
    ''' Edit mode: the student cannot be changed, and every class subject is merged with the saved
    ''' enrollment's subjects.
    ''' </summary>
    Public Sub PopulateToEdit(ByVal turma As DALDTOs.DTOTurmaNew, ByVal matricula As DALDTOs.DTOMatriculaNew)
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        _turma = turma
        _Matricula = matricula

        rbtNArq.Enabled = False
        rbtProcesso.Enabled = False
        txtProcesso.Enabled = False
        txtNomeAluno.Enabled = False

        txtProcesso.Text = matricula.Processo
        txtNomeAluno.Text = matricula.NomeAluno
        ' This also fills the grid through PreencheDisciplinas, but that content is cleared and
        ' rebuilt below.
        CarregaAluno()


        PreencheSituacao()


        DGDisciplinas.Clear()

        For Each d In sMatricula.ConverteDisciplinasTurmaParaMatricula(_turma, _pkAluno, UserHelper.AnoLectivoInteiro)
            Dim d1 As DALDTOs.DTODisciplinasMatriculaNew = d
            ' Subjects are matched on both subject key and option group, so the same subject in
            ' two groups stays separate.
            Dim _dm As DALDTOs.DTODisciplinasMatriculaNew = matricula.ListaDisciplinasMatricula.Find(Function(x) x.PK_Disciplina = d1.PK_Disciplina And x.FK_GrupoOpcaoDisciplinar = d1.FK_GrupoOpcaoDisciplinar)

            If _dm IsNot Nothing Then

                Dim _sit As Integer = 0
                Dim _txt As String = ""

                ' The combo offers only 0, 6 and 7. Code 1 is stored as 6 ("P"), and 6 and 7 are
                ' kept. Other codes show "--" and add a suffix to the name instead, e.g. code 3
                ' gives "Name (TR)".
                If _dm.FK_Situacao = 1 Then
                    _sit = 6
                    _dm.FK_Situacao = _sit
                ElseIf _dm.FK_Situacao.IsIn({6, 7}) Then
                    _sit = _dm.FK_Situacao
                Else
                    _sit = 0
                    Select Case _dm.FK_Situacao
                        Case 2
                            _txt = " (AM)"
                        Case 3
                            _txt = " (TR)"
                        Case 4
                            _txt = " (EF)"
                        Case 5
                            _txt = " (NF)"
                        Case 10
                            _txt = " (MT)"
                    End Select
                End If

                ' A final grade of 0 is shown as an empty cell.
                DGDisciplinas.Rows.Add(_dm.NomeDisciplina & _txt, _sit, If(_dm.ClassificacaoFinal = 0, "", CStr(_dm.ClassificacaoFinal)))

                ' Once a final grade exists, both situation and grade are locked.
                DGDisciplinas.LastRow.Cells(dgtSituacao.Name).ReadOnly = _dm.ClassificacaoFinal > 0
                DGDisciplinas.LastRow.Cells(dgtClassifFinal.Name).ReadOnly = _dm.ClassificacaoFinal > 0
                DGDisciplinas.LastRow.Tag = _dm

                ' Codes the combo cannot represent are locked and highlighted, so they cannot be
                ' overwritten with P or NP.
                If Not _dm.FK_Situacao.IsIn({6, 7, 1, 0}) Then

                    DGDisciplinas.LastRow.Cells(dgtSituacao.Name).ReadOnly = True
                    DGDisciplinas.LastRow.Cells(dgtDisciplina.Name).Style.BackColor = System.Drawing.Color.LightPink

                End If

            Else
                ' Subjects with no match in the saved enrollment get the converted DTO and start
                ' as "--".
                DGDisciplinas.Rows.Add(d.NomeDisciplina, 0, If(d.ClassificacaoFinal = 0, "", CStr(d.ClassificacaoFinal)))

                DGDisciplinas.LastRow.Cells(dgtSituacao.Name).ReadOnly = d.ClassificacaoFinal > 0
                DGDisciplinas.LastRow.Cells(dgtClassifFinal.Name).ReadOnly = d.ClassificacaoFinal > 0
                DGDisciplinas.LastRow.Tag = d

            End If


        Next

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    ''' <summary>
    ''' New-enrollment grid: graded subjects are locked and keep their situation; ungraded ones are
    ''' reset to 0 so the DTO matches the "--" shown.
    ''' </summary>
    Private Sub PreencheDisciplinas()
        DGDisciplinas.Clear()

        For Each d In sMatricula.ConverteDisciplinasTurmaParaMatricula(_turma, _pkAluno, UserHelper.AnoLectivoInteiro)

            DGDisciplinas.Rows.Add(d.NomeDisciplina, 0, If(d.ClassificacaoFinal = 0, "", CStr(d.ClassificacaoFinal)))

            If d.ClassificacaoFinal > 0 Then
                DGDisciplinas.LastRow.Cells(dgtSituacao.Name).ReadOnly = True
                DGDisciplinas.LastRow.Cells(dgtClassifFinal.Name).ReadOnly = True
            Else
                d.FK_Situacao = 0
            End If


            DGDisciplinas.LastRow.Tag = d

        Next

    End Sub


    ''' <summary>
    ''' Builds the situation combo's key/value list; grid cells store the keys 0, 6 or 7.
    ''' </summary>
    Private Sub PreencheSituacao()
        Dim dt As New DataTable
        dt.Columns.Add("key", GetType(Integer))
        dt.Columns.Add("val", GetType(String))
        dt.AcceptChanges()

        dt.Rows.Add(0, "--")
        dt.Rows.Add(6, "P")
        dt.Rows.Add(7, "NP")

        dgtSituacao.DataSource = dt.DefaultView
        dgtSituacao.DisplayMember = "val"
        dgtSituacao.ValueMember = "key"
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        If _pkAluno = Nothing Then
            MyMsg.W("Não introduziu um processo!")
            Exit Sub
        End If

        ' The same-class duplicate check applies only to new enrollments; editing skips it.
        If _Matricula Is Nothing Then
            If sMatricula.VerificaAlunoJaMatriculaNaTurma(_pkAluno, _turma.PK_Turma) Then
                MyMsg.W("O aluno já se encontra matriculado na turma.")
                Exit Sub
            End If
        End If

        If sMatricula.VerificaAlunoJaMatricula(_pkAluno, UserHelper.AnoLectivoInteiro, _turma.PK_Turma) Then
            ' If the user confirms, SaveMatricula runs as the callback; otherwise nothing is
            ' saved.
            MyMsg.YN("O aluno já se encontra matriculado em outra turma. Deseja matricular o aluno?", AddressOf SaveMatricula)
            Exit Sub
        End If

        SaveMatricula()
    End Sub

    Private Sub SaveMatricula()
        Dim DisciplinasMatricula As New List(Of DALDTOs.DTODisciplinasMatriculaNew)
        ' Saved values come from the row tags kept up to date by CellEndEdit, not from the cell
        ' values.
        For Each row As DataGridViewRow In DGDisciplinas.Rows
            DisciplinasMatricula.Add(row.Tag)
        Next

        Dim hs As New Services.HabilitacoesServiceNew


        Dim tur As String = New Services.CursoServiceNew().DaCursoDaTurma(_turma.PK_Turma).CodigoInterno

        ' An empty internal course code is treated as the 'NP' curriculum case, per the message,
        ' and needs a habilitação.
        If String.IsNullOrEmpty(tur) Then

            Dim temHabilitacoes As Boolean = hs.DaListaHabilitacoesDoAluno(_pkAluno).Any()

            If Not temHabilitacoes Then
                MyMsg.W("A turma é de um currículo 'NP'. Para poder matricular tem que criar a habilitação do aluno previamente.")
                Exit Sub
            End If

        End If


        If hs.DaListaHabilitacoesDoAluno(_pkAluno).Any = False Then
            MyMsg.W("O aluno escolhido não tem habilitação criada, deve criar uma habilitação antes de matricular.")
            Exit Sub
        End If


        ' Passes the existing enrollment (Nothing when new) plus a text built from the current
        ' user's ID and type name.
        Dim matric As DALDTOs.DTOMatriculaNew = sMatricula.CriaMatriculaNaTurma(_turma, _pkAluno, DisciplinasMatricula, _Matricula, "ID:" & UserHelper.IDUtilizadorPrograma & ": Nome: " & UserHelper.NomeTipoUtilizadorPrograma)

        Me.Close()
        Me.Dispose()

        RaiseEvent AdicionaMatriculaCriada(matric)
    End Sub

    Private Sub DGDisciplinas_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGDisciplinas.CellBeginEdit

    End Sub

    ''' <summary>
    ''' Copies an edited numeric cell value into the row's tag DTO; non-numeric input leaves the DTO
    ''' unchanged.
    ''' </summary>
    Private Sub DGDisciplinas_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGDisciplinas.CellEndEdit
        If DGDisciplinas.CurrentRow IsNot Nothing AndAlso IsNumeric(DGDisciplinas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then

            Dim valor As Integer = DGDisciplinas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

            Dim tg As DALDTOs.DTODisciplinasMatriculaNew = DGDisciplinas.Rows(e.RowIndex).Tag

            If DGDisciplinas.Columns(e.ColumnIndex).Name = dgtClassifFinal.Name Then

                If Not IsNumeric(valor) Then
                    DGDisciplinas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = tg.ClassificacaoFinal
                    Exit Sub
                Else
                    tg.ClassificacaoFinal = valor
                End If

            End If

            ' A situation is copied only while the current code is one the combo offers, so locked
            ' codes are preserved.
            If tg.FK_Situacao.IsIn({6, 7, 1, 0}) AndAlso DGDisciplinas.Columns(e.ColumnIndex).Name = dgtSituacao.Name Then
                tg.FK_Situacao = valor
            End If


        End If
    End Sub


    Private Sub rbtNArq_CheckedChanged(sender As Object, e As EventArgs) Handles rbtNArq.CheckedChanged
        CarregaAluno()
    End Sub

    Private Sub rbtProcesso_CheckedChanged(sender As Object, e As EventArgs) Handles rbtProcesso.CheckedChanged
        CarregaAluno()
    End Sub

    Private Sub txtProcesso_EnterKeyDown(objSender As Object, objArgs As KeyEventArgs) Handles txtProcesso.EnterKeyDown
        CarregaAluno()
    End Sub

    ''' <summary>
    ''' Looks up by process number or the alternative mode chosen by rbtProcesso. A failed lookup
    ''' clears the fields and _pkAluno. Without a habilitação the grid is not rebuilt and keeps its
    ''' previous rows. A rebuild discards any grid edits.
    ''' </summary>
    Private Sub CarregaAluno()

        If txtProcesso.Text = "" Then Exit Sub

        Dim _ident As DALIDENT.IdentAluno = sMatricula.DaIDPorProcesso(txtProcesso.Text, rbtProcesso.Checked)

        If _ident Is Nothing OrElse _ident.Pk_IdentAluno = Nothing Then
            txtProcesso.Text = ""
            txtNomeAluno.Text = ""
            _pkAluno = Nothing

            MyMsg.W("Processo errado!")
            Exit Sub
        End If

        txtNomeAluno.Text = _ident.Nome
        _pkAluno = _ident.Pk_IdentAluno

        Dim hs As New Services.HabilitacoesServiceNew

        If hs.DaListaHabilitacoesDoAluno(_pkAluno).Any = False Then
            MyMsg.W("O aluno escolhido não tem habilitação criada, deve criar uma habilitação antes de matricular.")
            Exit Sub
        End If

        PreencheDisciplinas()
    End Sub


    ''' <summary>
    ''' BtGravar becomes the dirty-warning control, and every control on the form is hooked for
    ''' change detection.
    ''' </summary>
    Private Sub JMatriculaNew_Load(sender As Object, e As EventArgs) Handles Me.Load
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub

    ''' <summary>
    ''' Name search: no match clears the box, one match loads directly, and several open a results
    ''' dialog whose selection event calls LevaProcesso.
    ''' </summary>
    Private Sub txtNome_EnterKeyDown(sender As Object, e As EventArgs) Handles txtNomeAluno.EnterKeyDown

        Dim service As New Services.AlunoService
        Dim alunos As List(Of DALDTOs.DTOProcuraAlunos) = service.DaListaAlunosProcura(UserHelper.IDDaEscola, True, False, txtNomeAluno.Text, UserHelper.AnoLectivoInteiro)

        Me.Cursor = Cursors.Default

        Select Case alunos.Count
            Case 0
                MyMsg.W("Não foi encontrado nenhum(a) aluno(a).")
                txtNomeAluno.Text = ""
                Exit Sub
            Case 1
                Dim a = alunos.First
                LevaProcesso(a)
            Case Else
                Dim n As New JResultadosDaPesquisa
                n.ListaResultados = alunos
                n.PopulateForm()
                AddHandler n.AlunoClicadoParaMatricula, AddressOf LevaProcesso
                n.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Switches to process-number mode so CarregaAluno resolves the chosen student by process,
    ''' filling name, _pkAluno and the grid.
    ''' </summary>
    Private Sub LevaProcesso(a As DALDTOs.DTOProcuraAlunos)
        rbtProcesso.Checked = True
        txtProcesso.Text = a.Processo
        CarregaAluno()
    End Sub


End Class
