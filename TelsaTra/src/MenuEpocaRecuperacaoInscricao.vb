' Lists the students enrolled in the period given to PopulateForm, adds students by the number
' typed in txtProcurar, and edits each student's per-subject exam choices in DGDisciplinas.
' PopulateForm builds the view model sInscricao and fills DGListaAlunosInscritos. Selecting a
' student fills DGDisciplinas from that view model. Every exam row keeps its DTO in Tag;
' CellEndEdit changes those DTOs and btGuardar sends them back through sInscricao. sInscricao and
' _EpocaRecup are set only by PopulateForm, so it must run before any handler. Red student text
' means changes not yet saved; green means saved.
Imports Gizmox.WebGUI.Forms
Imports ISNancy.Extensions
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports System.ComponentModel
Imports GalmelioMais.Core.Web.Extensions.UI

Public Class MenuEpocaRecuperacaoInscricao
#Region "Globais"


    ''' <summary>
    ''' Rebuilt in PopulateForm and again after a deletion, so that the student list is always
    ''' reloaded from a fresh view model.
    ''' </summary>
    Dim sInscricao As InscricaoEpocaRecuperacaoVM
    ''' <summary>
    ''' Kept for the lock check, the export file name, the deletion call and the Button1 dialog.
    ''' </summary>
    Dim _EpocaRecup As DTOEpocaRecuperacao = Nothing
    ''' <summary>
    ''' Wired in the Load handler to btGuardar and DGDisciplinas; PopulateForm switches it off while
    ''' it fills the grids.
    ''' </summary>
    Dim dirtyWarning As New WarningOnDirty

#End Region

#Region "Ini"
    Public Sub PopulateForm(ByVal epoca As DTOEpocaRecuperacao)

        ' Warnings are turned off while the grids are filled in code, so that loading does not
        ' count as a user edit. They are turned back on below, once the list is built.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        ' The view model is created for the given period together with the user's full school year
        ' and active period.
        sInscricao = New InscricaoEpocaRecuperacaoVM(epoca, UserHelper.AnoLectivoInteiro, UserHelper.AnoLectivoPeriodoActivo)
        _EpocaRecup = epoca
        AddRptBtns()

        PreencheListaAluno()

        ' Both buttons are shown only for the two user types tested here. The lock check below
        ' still decides whether they are enabled.
        btApagar.Visible = UserHelper.TipoUtilizadorProgramaGalmelio Or UserHelper.TipoUtilizadorProgramaAdministrador
        Button1.Visible = UserHelper.TipoUtilizadorProgramaGalmelio Or UserHelper.TipoUtilizadorProgramaAdministrador
        dirtyWarning.SetWarningsToEnableTo(True)

        ' Both branches set every control, so a locked or unlocked state left by an earlier call
        ' does not carry over.
        If _EpocaRecup.EpocaBloqueada Then
            btApagar.Enabled = False
            Button1.Enabled = False
            btGuardar.Enabled = False
            txtProcurar.Enabled = False
            DGDisciplinas.ReadOnly = True
        Else
            btApagar.Enabled = True
            Button1.Enabled = True
            btGuardar.Enabled = True
            txtProcurar.Enabled = True
            DGDisciplinas.ReadOnly = False
        End If

    End Sub

    Private Sub AddRptBtns()
        ' Only one report button is registered with the print bar.
        BarraImpressoes1.PopulateForm(New IAmReportButton() {New R24()})
    End Sub
#End Region


#Region "lista de alunos"
    Private Sub PreencheListaAluno()

        ' The handler is detached so that each Rows.Add and the Sort do not refill the exam grid.
        ' It is then called once by hand for the final current row. With no rows, CurrentRow is
        ' Nothing and that call returns at once.
        RemoveHandler DGListaAlunosInscritos.SelectionChanged, AddressOf DGListaAlunosInscritos_SelectionChanged
        DGListaAlunosInscritos.Clear()
        For Each aluno In sInscricao.DaListaAlunosInscritos()
            DGListaAlunosInscritos.Rows.Add(aluno.Processo, aluno.NomeAluno)
            ' The DTO in Tag is what SelectionChanged, btGuardar and ApagaInscricao read back from
            ' the current row.
            DGListaAlunosInscritos.LastRow().Tag = aluno
        Next
        DGListaAlunosInscritos.Sort(dgtNomeAluno, ListSortDirection.Ascending)
        DGListaAlunosInscritos_SelectionChanged(DGListaAlunosInscritos, Nothing)
        AddHandler DGListaAlunosInscritos.SelectionChanged, AddressOf DGListaAlunosInscritos_SelectionChanged
    End Sub
#End Region

#Region "Procurar"

    ''' <summary>
    ''' The checks run in order, and each failure clears the box and stops. The validity check comes
    ''' first so that the CInt calls after it only see text that passed it. Then come the
    ''' already-enrolled check, the has-exams check, and finally creation of the record.
    ''' </summary>
    Private Sub txtProcurar_EnterKeyDown(ByVal objSender As Object, ByVal objArgs As Gizmox.WebGUI.Forms.KeyEventArgs) Handles txtProcurar.EnterKeyDown
        If sInscricao.VerificaSeProcessoValido(txtProcurar.Text) = False Then
            MyMsg.W("Numero de Processo Inválido.")
            txtProcurar.Text = ""
            Exit Sub
        End If
        If sInscricao.VerificaSeAlunoJaInscrito(CInt(txtProcurar.Text)) Then
            MyMsg.W("O aluno já está inscrito")
            txtProcurar.Text = ""
            Exit Sub
        End If

        If sInscricao.VerificaSeTemExames(CInt(txtProcurar.Text)) = False Then
            MyMsg.W("O aluno não tem exames para se inscrever.")
            txtProcurar.Text = ""
            Exit Sub
        End If

        Dim inserido = sInscricao.GeraNovoRegistoParaExames(CInt(txtProcurar.Text))

        ' GeraNovoRegistoParaExames returns Nothing when no student matches the number, even after
        ' the earlier checks pass.
        If inserido Is Nothing Then
            MyMsg.W("Aluno não encontrado.")
            txtProcurar.Text = ""
            Exit Sub
        End If

        RemoveHandler DGListaAlunosInscritos.SelectionChanged, AddressOf DGListaAlunosInscritos_SelectionChanged
        ' The new row is added at the end and is not sorted into name order until the list is
        ' rebuilt.
        DGListaAlunosInscritos.Rows.Add(inserido.Processo, inserido.NomeAluno)
        DGListaAlunosInscritos.LastRow().Tag = inserido
        AddHandler DGListaAlunosInscritos.SelectionChanged, AddressOf DGListaAlunosInscritos_SelectionChanged
        DGListaAlunosInscritos.CurrentCell = DGListaAlunosInscritos.LastRow().Cells(0)
        ' Red marks the new student as not yet saved; a save turns it green.
        DGListaAlunosInscritos.LastRow().Cells(dgtNumeroProcesso.Name).Style.ForeColor = Color.Red
        DGListaAlunosInscritos.LastRow().Cells(dgtNomeAluno.Name).Style.ForeColor = Color.Red
        txtProcurar.Text = ""

        ' The exam grid is filled here for the newly added student.
        PreencheExamesDoAluno(inserido)

    End Sub

    Private Sub DGListaAlunosInscritos_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGListaAlunosInscritos.CellBeginEdit
    End Sub

    Private Sub DGListaAlunosInscritos_CellClick(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGListaAlunosInscritos.CellClick
    End Sub

    ''' <summary>
    ''' The grid is hidden while it is rebuilt. Each row's Tag holds the DTO that CellEndEdit
    ''' changes, so that cell values and DTO flags stay in step.
    ''' </summary>
    Private Sub PreencheExamesDoAluno(ByVal aluno As DTOAlunoInscrito)
        DGDisciplinas.Visible = False
        DGDisciplinas.Clear()
        Dim examesDoAluno As List(Of DTOExamesDoAluno) = sInscricao.DaListaExames(aluno.Processo)
        For Each exameDoAluno In examesDoAluno

            DGDisciplinas.Rows.Add(exameDoAluno.NomeDisciplina, exameDoAluno.Situacao, exameDoAluno.exameAno10, exameDoAluno.Mod1, exameDoAluno.Mod2, exameDoAluno.Mod3, exameDoAluno.exameAno11, exameDoAluno.Mod4, exameDoAluno.Mod5, exameDoAluno.Mod6, exameDoAluno.exameAno12, exameDoAluno.Mod7, exameDoAluno.Mod8, exameDoAluno.Mod9)
            DGDisciplinas.LastRow().Tag = exameDoAluno

            ' A year column is locked when any of its three modules is missing. For example, with
            ' temMod1 true, temMod2 false and temMod3 true, dgtAno10 and dgtMod2 are locked, while
            ' dgtMod1 and dgtMod3 stay editable.
            If exameDoAluno.temMod1 = False OrElse exameDoAluno.temMod2 = False OrElse exameDoAluno.temMod3 = False Then BloqueiaEPintaGrid(dgtAno10.Name)
            If exameDoAluno.temMod1 = False Then BloqueiaEPintaGrid(dgtMod1.Name)
            If exameDoAluno.temMod2 = False Then BloqueiaEPintaGrid(dgtMod2.Name)
            If exameDoAluno.temMod3 = False Then BloqueiaEPintaGrid(dgtMod3.Name)

            If exameDoAluno.temMod4 = False OrElse exameDoAluno.temMod5 = False OrElse exameDoAluno.temMod6 = False Then BloqueiaEPintaGrid(dgtAno11.Name)
            If exameDoAluno.temMod4 = False Then BloqueiaEPintaGrid(dgtMod4.Name)
            If exameDoAluno.temMod5 = False Then BloqueiaEPintaGrid(dgtMod5.Name)
            If exameDoAluno.temMod6 = False Then BloqueiaEPintaGrid(dgtMod6.Name)

            If exameDoAluno.temMod7 = False OrElse exameDoAluno.temMod8 = False OrElse exameDoAluno.temMod9 = False Then BloqueiaEPintaGrid(dgtAno12.Name)
            If exameDoAluno.temMod7 = False Then BloqueiaEPintaGrid(dgtMod7.Name)
            If exameDoAluno.temMod8 = False Then BloqueiaEPintaGrid(dgtMod8.Name)
            If exameDoAluno.temMod9 = False Then BloqueiaEPintaGrid(dgtMod9.Name)

            ' SemHab makes all twelve exam columns read-only, whatever the module flags say, and
            ' turns the subject name red. These cells are not given the coloured background.
            If exameDoAluno.SemHab Then
                DGDisciplinas.LastRow().Cells(dgtAno10.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod1.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod2.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod3.Name).ReadOnly = True

                DGDisciplinas.LastRow().Cells(dgtAno11.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod4.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod5.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod6.Name).ReadOnly = True

                DGDisciplinas.LastRow().Cells(dgtAno12.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod7.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod8.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtMod9.Name).ReadOnly = True
                DGDisciplinas.LastRow().Cells(dgtDisciplina.Name).Style.ForeColor = Color.Red
            End If

        Next

        DGDisciplinas.Visible = True
        ' The notice is shown only when at least one subject has SemHab.
        lblAviso.Visible = examesDoAluno.Any(Function(x) x.SemHab)

    End Sub

    ''' <summary>
    ''' Works only on the last row, so it must be called right after the Rows.Add for that row.
    ''' </summary>
    Private Sub BloqueiaEPintaGrid(ByVal nomeColuna As String)
        DGDisciplinas.LastRow().Cells(nomeColuna).ReadOnly = True

        DGDisciplinas.LastRow().Cells(nomeColuna).Style.BackColor = Color.FromArgb(226, 238, 140)

    End Sub

#End Region


#Region "Gravar inscricao"
    Private Sub btGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btGuardar.Click

        ' With no student selected, nothing is saved and no message is shown.
        If DGListaAlunosInscritos.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Dim AlunoEncrito As DTOAlunoInscrito = DGListaAlunosInscritos.CurrentRow.Tag
        ' Tags are gathered from every exam row; these are the DTOs that CellEndEdit has already
        ' updated.
        Dim examesDoAluno As List(Of DTOExamesDoAluno) = DGDisciplinas.Rows.GetTags(Of DTOExamesDoAluno)()

        sInscricao.GuardaInscricaoAluno(AlunoEncrito.Processo, examesDoAluno)

        DGListaAlunosInscritos.CurrentRow.Cells(dgtNumeroProcesso.Name).Style.ForeColor = Color.Green
        DGListaAlunosInscritos.CurrentRow.Cells(dgtNomeAluno.Name).Style.ForeColor = Color.Green

        MyMsg.W("Registos guardados." & vbCrLf & "(Caso não tenha nenhum exame selecionado não será criada nenhuma inscrição)")

    End Sub


#End Region


#Region "alteracao exames"
    Private Sub DGDisciplinas_CellBeginEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGDisciplinas.CellBeginEdit

    End Sub

    ''' <summary>
    ''' A year column sets its three modules, in both the cells and the DTO, to its own value. A
    ''' module column is refused while its year flag is true: the cell goes back to the DTO value
    ''' and the method returns. For example, with exameAno10 true, unticking Mod2 resets the cell to
    ''' Mod2, which is true. Any change that is accepted marks the student red. Columns outside
    ''' these twelve exit without marking.
    ''' </summary>
    Private Sub DGDisciplinas_CellEndEdit(ByVal sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGDisciplinas.CellEndEdit
        If DGDisciplinas.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' The DTO comes from CurrentRow, but the cells come from e.RowIndex, so the edited row is
        ' taken to be the current row.
        Dim exameAluno As DTOExamesDoAluno = DGDisciplinas.CurrentRow.Tag
        Dim rowDisciplinas As DataGridViewRow = DGDisciplinas.Rows(e.RowIndex)
        Dim nomeColuna As String = DGDisciplinas.Columns(e.ColumnIndex).Name
        If nomeColuna = dgtAno10.Name Then
            Dim valor As Boolean = CBool(rowDisciplinas.Cells(e.ColumnIndex).Value)
            rowDisciplinas.Cells(dgtMod1.Name).Value = valor
            rowDisciplinas.Cells(dgtMod2.Name).Value = valor
            rowDisciplinas.Cells(dgtMod3.Name).Value = valor
            exameAluno.exameAno10 = valor
            exameAluno.Mod1 = valor
            exameAluno.Mod2 = valor
            exameAluno.Mod3 = valor
        ElseIf nomeColuna = dgtMod1.Name Then
            If exameAluno.exameAno10 = True Then
                rowDisciplinas.Cells(dgtMod1.Name).Value = exameAluno.Mod1
                Exit Sub
            Else
                exameAluno.Mod1 = CBool(rowDisciplinas.Cells(dgtMod1.Name).Value)
            End If
        ElseIf nomeColuna = dgtMod2.Name Then
            If exameAluno.exameAno10 = True Then
                rowDisciplinas.Cells(dgtMod2.Name).Value = exameAluno.Mod2
                Exit Sub
            Else
                exameAluno.Mod2 = CBool(rowDisciplinas.Cells(dgtMod2.Name).Value)
            End If
        ElseIf nomeColuna = dgtMod3.Name Then
            If exameAluno.exameAno10 = True Then
                rowDisciplinas.Cells(dgtMod3.Name).Value = exameAluno.Mod3
                Exit Sub
            Else
                exameAluno.Mod3 = CBool(rowDisciplinas.Cells(dgtMod3.Name).Value)
            End If

        ElseIf nomeColuna = dgtAno11.Name Then
            Dim valor As Boolean = CBool(rowDisciplinas.Cells(e.ColumnIndex).Value)
            rowDisciplinas.Cells(dgtMod4.Name).Value = valor
            rowDisciplinas.Cells(dgtMod5.Name).Value = valor
            rowDisciplinas.Cells(dgtMod6.Name).Value = valor
            exameAluno.exameAno11 = valor
            exameAluno.Mod4 = valor
            exameAluno.Mod5 = valor
            exameAluno.Mod6 = valor
        ElseIf nomeColuna = dgtMod4.Name Then
            If exameAluno.exameAno11 = True Then
                rowDisciplinas.Cells(dgtMod4.Name).Value = exameAluno.Mod4
                Exit Sub
            Else
                exameAluno.Mod4 = CBool(rowDisciplinas.Cells(dgtMod4.Name).Value)
            End If
        ElseIf nomeColuna = dgtMod5.Name Then
            If exameAluno.exameAno11 = True Then
                rowDisciplinas.Cells(dgtMod5.Name).Value = exameAluno.Mod5
                Exit Sub
            Else
                exameAluno.Mod5 = CBool(rowDisciplinas.Cells(dgtMod5.Name).Value)
            End If
        ElseIf nomeColuna = dgtMod6.Name Then
            If exameAluno.exameAno11 = True Then
                rowDisciplinas.Cells(dgtMod6.Name).Value = exameAluno.Mod6
                Exit Sub
            Else
                exameAluno.Mod6 = CBool(rowDisciplinas.Cells(dgtMod6.Name).Value)
            End If


        ElseIf nomeColuna = dgtAno12.Name Then
            Dim valor As Boolean = CBool(rowDisciplinas.Cells(e.ColumnIndex).Value)
            rowDisciplinas.Cells(dgtMod7.Name).Value = valor
            rowDisciplinas.Cells(dgtMod8.Name).Value = valor
            rowDisciplinas.Cells(dgtMod9.Name).Value = valor
            exameAluno.exameAno12 = valor
            exameAluno.Mod7 = valor
            exameAluno.Mod8 = valor
            exameAluno.Mod9 = valor
        ElseIf nomeColuna = dgtMod7.Name Then
            If exameAluno.exameAno12 = True Then
                rowDisciplinas.Cells(dgtMod7.Name).Value = exameAluno.Mod7
                Exit Sub
            Else
                exameAluno.Mod7 = CBool(rowDisciplinas.Cells(dgtMod7.Name).Value)
            End If
        ElseIf nomeColuna = dgtMod8.Name Then
            If exameAluno.exameAno12 = True Then
                rowDisciplinas.Cells(dgtMod8.Name).Value = exameAluno.Mod8
                Exit Sub
            Else
                exameAluno.Mod8 = CBool(rowDisciplinas.Cells(dgtMod8.Name).Value)
            End If
        ElseIf nomeColuna = dgtMod9.Name Then
            If exameAluno.exameAno12 = True Then
                rowDisciplinas.Cells(dgtMod9.Name).Value = exameAluno.Mod9
                Exit Sub
            Else
                exameAluno.Mod9 = CBool(rowDisciplinas.Cells(dgtMod9.Name).Value)
            End If

        Else
            Exit Sub
        End If

        ' Accepted changes mark the student as unsaved, matching the red used for new students.
        DGListaAlunosInscritos.CurrentRow.Cells(dgtNumeroProcesso.Name).Style.ForeColor = Color.Red
        DGListaAlunosInscritos.CurrentRow.Cells(dgtNomeAluno.Name).Style.ForeColor = Color.Red

    End Sub

#End Region

    Private Sub MenuEpocaRecuperacaoInscricao_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Design lays out the header labels from the column widths before the dirty warning is
        ' wired.
        Design()
        dirtyWarning.SetWarningControl(btGuardar)
        ' Only edits in DGDisciplinas trigger the warning on btGuardar.
        dirtyWarning.SetControlsToHandlerWhenDirty(New Gizmox.WebGUI.Forms.Control() {DGDisciplinas})
    End Sub

    Private Sub Design()
        ' Each year label spans the total width of its year column and three module columns.
        lbl10Ano.Width = dgtAno10.Width + dgtMod1.Width + dgtMod2.Width + dgtMod3.Width
        lbl11Ano.Width = dgtAno11.Width + dgtMod4.Width + dgtMod5.Width + dgtMod6.Width
        lbl12Ano.Width = dgtAno12.Width + dgtMod7.Width + dgtMod8.Width + dgtMod9.Width
        ' The first label starts after the subject and situation columns, plus one pixel; the
        ' other two follow edge to edge.
        lbl10Ano.Left = DGDisciplinas.Left + dgtDisciplina.Width + dgtSit.Width + 1
        lbl11Ano.Left = lbl10Ano.Right
        lbl12Ano.Left = lbl11Ano.Right

    End Sub

#Region "apagar inscricao"

    Private Sub btApagar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btApagar.Click
        If DGListaAlunosInscritos.CurrentRow Is Nothing Then
            MyMsg.W("Não indicou o(a) aluno(a)")
            Exit Sub
        End If
        Dim aluno As DTOAlunoInscrito = CType(DGListaAlunosInscritos.CurrentRow.Tag, DTOAlunoInscrito)

        ' The deletion runs only if the user confirms, through the ApagaInscricao callback.
        MyMsg.YN("Deseja apagar a inscrição de " & aluno.NomeAluno & "?", AddressOf ApagaInscricao)

    End Sub


    Private Sub ApagaInscricao()
        Me.Cursor = Cursors.WaitCursor
        Dim sService = New RecorrenteService.Services.InscricaoEpocaRecuperacaoService
        ' The current row is read again when the callback runs, not taken from the click handler.
        Dim aluno As DTOAlunoInscrito = CType(DGListaAlunosInscritos.CurrentRow.Tag, DTOAlunoInscrito)
        ' IIf evaluates both branches before choosing one; the GALMELIO user type is recorded by
        ' that fixed name.
        Dim UtilName As String = IIf(UserHelper.TipoUtilizadorProgramaGalmelio, "GALMELIO", UserHelper.NomeTipoUtilizadorPrograma)
        ' The user tag is the caller IP and the type name joined by "»", cut to its first 50
        ' characters below by Mid.
        Dim User = General.GetCallerIP(Me) & "»" & UtilName

        sService.ApagaInscricao(_EpocaRecup.NomeEpoca, aluno.Processo, UserHelper.AnoLectivoInteiro, Mid(User, 1, 50))
        ' After the deletion, the view model is rebuilt and the list refilled from it, rather than
        ' the row being removed locally.
        sInscricao = New InscricaoEpocaRecuperacaoVM(_EpocaRecup, UserHelper.AnoLectivoInteiro, UserHelper.AnoLectivoPeriodoActivo)
        PreencheListaAluno()
        Me.Cursor = Cursors.Default
    End Sub

#End Region


    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Opens the JShowErros dialog for the current period and waits until it is closed.
        Dim frm = New JShowErros
        frm.PopulateForm(_EpocaRecup)
        frm.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' Exports the view model's spreadsheet as a download named after the period.
        SendFile(sInscricao.ToExcel(), "Inscricoes_" & _EpocaRecup.NomeEpoca & ".xls", GalmelioMais.Core.Shared.DownloadContentType.Excel)

    End Sub

    ''' <summary>
    ''' Attached by hand in PopulateForm, so that population does not fire it per row. It refills
    ''' the exam grid and publishes the selected student's id with the session id and an empty
    ''' string.
    ''' </summary>
    Private Sub DGListaAlunosInscritos_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If DGListaAlunosInscritos.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim alunoInscrito As DTOAlunoInscrito = DGListaAlunosInscritos.CurrentRow.Tag
        PreencheExamesDoAluno(alunoInscrito)
        Bus.Publish(Of BusMessages.AlteraNomeFotoAluno)(New BusMessages.AlteraNomeFotoAluno(Me.SessionId, alunoInscrito.IdAluno, ""))
    End Sub
End Class
