' Shows one student's enrolments for the current school year in a combo box and, for the selected
' enrolment, fills a grid with each discipline's module results across three year groups.
' PopulateForm loads the combo and selects the first entry, which fires the selection handler;
' that handler loads the enrolment, highlights the matching year label, builds the curriculum
' service from the class's course and fills the grid. The grid rows carry their DTO in Tag, which
' the double-click and save handlers read back. The dialogs opened from the buttons and the grid
' all reload the grid through PreencheDadosMatricula when they finish.
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService

Public Class MenuMatriculaNew

    Dim sMatricula As New Services.MatriculaService
    Dim sUtil As New Services.UtilService
    Dim dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' Created again on every enrolment selection from the course of that enrolment's class, so it
    ''' stays Nothing until a selection has been processed.
    ''' </summary>
    Dim sCurriculoRecorrente As Services.CursoRecorrenteService
    Dim _pkAluno As Integer
    ''' <summary>
    ''' Set while the combo is being data-bound, so the SelectedValueChanged events raised by
    ''' binding do not load an enrolment.
    ''' </summary>
    Dim _preencheuMatriculas As Boolean
    Dim _matricula As DALDTOs.DTOMatriculaNew
    ''' <summary>
    ''' Year key of the selected enrolment's class; it decides which year label is highlighted and
    ''' is passed to JAlteraModulo.
    ''' </summary>
    Dim _fkAnoMatricula As Integer
    ''' <summary>
    ''' False hides disciplines with no module values; btColapse toggles it.
    ''' </summary>
    Dim _btShowAllState As Boolean = False

    ''' <summary>
    ''' Each year label spans its three module columns and starts after the discipline and shift
    ''' columns, so the labels line up as headers over the grid.
    ''' </summary>
    Private Sub LocalizaLabel()
        lbl10Ano.Width = dgtM110.Width + dgtM210.Width + dgtM310.Width
        lbl11Ano.Width = dgtM111.Width + dgtM211.Width + dgtM311.Width
        lbl12Ano.Width = dgtM112.Width + dgtM212.Width + dgtM312.Width


        lbl10Ano.Left = DGMatricula.Left + dgtDisciplina.Width + dgtTurno.Width
        lbl11Ano.Left = lbl10Ano.Right
        lbl12Ano.Left = lbl11Ano.Right

        btColapse.Image = MyResources.GetIcon(MyResourcesIcons.setaParaBaixo)
        ToolTip1.SetToolTip(btColapse, "Visualizar todas as disciplinas.")
    End Sub

    Public Sub PopulateForm(ByVal idAluno As Integer)
        ' Warnings stay off while the form fills itself, so programmatic changes are not counted
        ' as user edits; they are turned back on at the end.
        dirtyWarning.SetWarningsToEnableTo(False)

        dirtyWarning.SetOriginalWarningControlTemplate()
        AddReportBts()
        LocalizaLabel()

        _pkAluno = idAluno
        PreencheComboMatriculas()
        ' Binding leaves nothing selected, so the first enrolment is selected here, which raises
        ' the selection handler with the flag already cleared.
        If cmbMatriculas.SelectedValue Is Nothing And cmbMatriculas.Items.Count > 0 Then
            cmbMatriculas.SelectedItem = cmbMatriculas.Items(0)
        End If

        btAM.Visible = True
        Button1.Visible = True
        ' Non-professors always see both buttons; a professor sees them only as director of the
        ' selected enrolment's class, and with no enrolment they stay hidden.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            btAM.Visible = False
            Button1.Visible = False
            If cmbMatriculas.SelectedValue IsNot Nothing Then
                Dim mat = sMatricula.DaMatriculasAluno(cmbMatriculas.SelectedValue)
                Dim isDirTurma = (New Services.TurmaService).VerificaDirectorTumaDaTurma(mat.FK_Turma, UserHelper.UtilizadorProgramaPKProfessor)
                btAM.Visible = isDirTurma
                Button1.Visible = isDirTurma
            End If
        End If


        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PreencheComboMatriculas()
        Dim dtMatriculas = sMatricula.DaMatriculasAlunoAno(_pkAluno, UserHelper.AnoLectivoInteiro)
        DGMatricula.Clear()
        ' Setting DataSource and SelectedIndex raises SelectedValueChanged; the flag makes the
        ' handler ignore those calls.
        _preencheuMatriculas = True
        cmbMatriculas.DataSource = dtMatriculas.DefaultView
        cmbMatriculas.DisplayMember = "Nome"
        cmbMatriculas.ValueMember = "PKMatricula"
        cmbMatriculas.SelectedIndex = -1
        _preencheuMatriculas = False
    End Sub

    Private Sub cmbMatriculas_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbMatriculas.SelectedValueChanged
        If _preencheuMatriculas = False Then
            If cmbMatriculas.SelectedValue IsNot Nothing Then
                _matricula = sMatricula.DaMatriculasAluno(cmbMatriculas.SelectedValue)
                If _matricula IsNot Nothing Then

                    If UserHelper.TipoUtilizadorProgramaProfessor Then
                        Dim isDirTurma = (New Services.TurmaService).VerificaDirectorTumaDaTurma(_matricula.FK_Turma, UserHelper.UtilizadorProgramaPKProfessor)
                        btAM.Visible = isDirTurma
                        Button1.Visible = isDirTurma
                    End If

                    _fkAnoMatricula = (New Services.TurmaService).DaFKAnoDaTurma(_matricula.FK_Turma)

                    ' All three labels are reset first, so only the label for the new enrolment's
                    ' year stays highlighted.
                    lbl10Ano.BackColor = Color.FromArgb(4, 119, 146)
                    lbl11Ano.BackColor = Color.FromArgb(4, 119, 146)
                    lbl12Ano.BackColor = Color.FromArgb(4, 119, 146)
                    lbl10Ano.ForeColor = Color.White
                    lbl11Ano.ForeColor = Color.White
                    lbl12Ano.ForeColor = Color.White
                    ' The keys 14, 15 and 16 are paired with the lbl10Ano, lbl11Ano and lbl12Ano
                    ' labels; any other key leaves all three in the default colours.
                    Select Case _fkAnoMatricula
                        Case 14
                            lbl10Ano.BackColor = Color.FromArgb(226, 238, 140)
                            lbl10Ano.ForeColor = Color.FromArgb(4, 119, 146)
                        Case 15
                            lbl11Ano.BackColor = Color.FromArgb(226, 238, 140)
                            lbl11Ano.ForeColor = Color.FromArgb(4, 119, 146)
                        Case 16
                            lbl12Ano.BackColor = Color.FromArgb(226, 238, 140)
                            lbl12Ano.ForeColor = Color.FromArgb(4, 119, 146)
                        Case Else

                    End Select
                    sCurriculoRecorrente = New Services.CursoRecorrenteService((New Services.CursoServiceNew).DaCursoDaTurma(_matricula.FK_Turma).Pk_Curso)
                    PreencheDadosMatricula()

                End If
            End If
        End If
    End Sub

    Private Sub PreencheDadosMatricula()
        ' Dialogs can call this before any enrolment is loaded, so it exits when either the
        ' enrolment or the curriculum service is missing.
        If _matricula Is Nothing OrElse sCurriculoRecorrente Is Nothing Then Exit Sub

        ' Publishes the current enrolment, student and class keys on the shared ReportingHelper.
        ReportingHelper.Reporting_FK_Matricula = _matricula.PK_Matricula
        ReportingHelper.Reporting_FK_Aluno = _pkAluno
        ReportingHelper.Reporting_FK_Turma = _matricula.FK_Turma

        Dim list = sCurriculoRecorrente.DaRegistosDaMatriculaHabilitacao2(_matricula)
        DGMatricula.Clear()

        For Each mod1 In list
            ' A row is skipped only when all nine module values are empty and the show-all state
            ' is off; for example, a discipline whose only value is in Modulo11_2 is still shown.
            If _btShowAllState OrElse Not (mod1.Modulo10_1.ValorMostrar = "" And mod1.Modulo10_2.ValorMostrar = "" And mod1.Modulo10_3.ValorMostrar = "" And
                                         mod1.Modulo11_1.ValorMostrar = "" And mod1.Modulo11_2.ValorMostrar = "" And mod1.Modulo11_3.ValorMostrar = "" And
                                         mod1.Modulo12_1.ValorMostrar = "" And mod1.Modulo12_2.ValorMostrar = "" And mod1.Modulo12_3.ValorMostrar = "") Then
                With DGMatricula
                    .Rows.Add(mod1.NomeDisciplina, sUtil.IfZeroReturnVal(mod1.Turno, ""), mod1.Modulo10_1.ValorMostrar, mod1.Modulo10_2.ValorMostrar,
                          mod1.Modulo10_3.ValorMostrar, mod1.Modulo11_1.ValorMostrar, mod1.Modulo11_2.ValorMostrar, mod1.Modulo11_3.ValorMostrar,
                              mod1.Modulo12_1.ValorMostrar, mod1.Modulo12_2.ValorMostrar, mod1.Modulo12_3.ValorMostrar,
                              sUtil.IfZeroReturnVal(mod1.ClassFinal, ""))
                    ' The DTO is kept on the row so the double-click and save handlers can read it
                    ' back from CurrentRow.
                    .LastRow.Tag = mod1
                    If mod1.DisciplinaNaMatricula Then
                        .LastRow.DefaultCellStyle.BackColor = Color.lightsteelblue
                    End If
                    'marcar a medio amarelo os postos indevidos
                    If Not sCurriculoRecorrente.VerificaDisciplinaOferecidaNoAno(mod1.FK_Disciplina, mod1.FK_GrupoOpcaoDisciplinar, mod1.FK_Componente, 1) Then
                        .LastRow.Cells(dgtM110.Name).Style.BackColor = Color.FromArgb(226, 238, 140)
                        .LastRow.Cells(dgtM210.Name).Style.BackColor = Color.FromArgb(226, 238, 140)
                        .LastRow.Cells(dgtM310.Name).Style.BackColor = Color.FromArgb(226, 238, 140)

                    End If
                    If Not sCurriculoRecorrente.VerificaDisciplinaOferecidaNoAno(mod1.FK_Disciplina, mod1.FK_GrupoOpcaoDisciplinar, mod1.FK_Componente, 2) Then
                        .LastRow.Cells(dgtM111.Name).Style.BackColor = Color.FromArgb(226, 238, 140)
                        .LastRow.Cells(dgtM211.Name).Style.BackColor = Color.FromArgb(226, 238, 140)
                        .LastRow.Cells(dgtM311.Name).Style.BackColor = Color.FromArgb(226, 238, 140)

                    End If
                    If Not sCurriculoRecorrente.VerificaDisciplinaOferecidaNoAno(mod1.FK_Disciplina, mod1.FK_GrupoOpcaoDisciplinar, mod1.FK_Componente, 3) Then
                        .LastRow.Cells(dgtM112.Name).Style.BackColor = Color.FromArgb(226, 238, 140)
                        .LastRow.Cells(dgtM212.Name).Style.BackColor = Color.FromArgb(226, 238, 140)
                        .LastRow.Cells(dgtM312.Name).Style.BackColor = Color.FromArgb(226, 238, 140)

                    End If
                End With
            End If

        Next
    End Sub

    Private Sub btGravar_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub AddReportBts()
        BarraImpressoes1.PopulateForm(New IAmReportButton() {New R15, New R36})
    End Sub

    Private Sub DGMatricula_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGMatricula.CellBeginEdit

    End Sub

    Private Sub DGMatricula_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGMatricula.CellDoubleClick
        If UserHelper.TipoUtilizadorProgramaProfessor = False Then
            Dim mod1 As DALDTOs.DTOMenuMatriculaNew = DGMatricula.CurrentRow.Tag
            ' Cells holding AM, EF, TR or NF and disciplines with a nonzero final classification
            ' cannot be edited from here.
            If Not GalmelioMais.Core.Extensions.Collections.Lists.IsIn(CStr(DGMatricula.CurrentRow.Cells(e.ColumnIndex).Value), {"AM", "EF", "TR", "NF"}) Then
                If mod1.ClassFinal = 0 Then
                    ' This colour must match the one PreencheDadosMatricula uses for years where
                    ' the discipline is not offered; if either one changes, those cells become
                    ' editable.
                    If DGMatricula.CurrentRow.Cells(e.ColumnIndex).Style.BackColor <> Color.FromArgb(226, 238, 140) Then
                        Dim j As New JAlteraModulo
                        ' The column group is mapped to the year key 14, 15 or 16, and the
                        ' enrolment's own year is passed as well; other columns open no dialog.
                        Select Case DGMatricula.Columns(e.ColumnIndex).Name
                            Case dgtM110.Name, dgtM210.Name, dgtM310.Name
                                j.PopulateForm(mod1, 14, _fkAnoMatricula)
                            Case dgtM111.Name, dgtM211.Name, dgtM311.Name
                                j.PopulateForm(mod1, 15, _fkAnoMatricula)
                            Case dgtM112.Name, dgtM212.Name, dgtM312.Name
                                j.PopulateForm(mod1, 16, _fkAnoMatricula)
                            Case Else
                                Exit Sub
                        End Select
                        AddHandler j.Actualiza, AddressOf GuardaAlteracoes
                        j.ShowDialog()
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the row from CurrentRow, which depends on the grid selection staying the same while
    ''' the modal dialog is open, and then reloads the whole grid.
    ''' </summary>
    Private Sub GuardaAlteracoes(ByVal idAno As Integer)
        Dim mod1 As DALDTOs.DTOMenuMatriculaNew = DGMatricula.CurrentRow.Tag
        sCurriculoRecorrente.GuardaSituacaoHabilitacoes(mod1, idAno)
        PreencheDadosMatricula()
    End Sub

    Private Sub btColapse_Click(sender As Object, e As EventArgs) Handles btColapse.Click
        ' The down arrow means the list is collapsed and clicking shows everything; the up arrow
        ' means the opposite.
        _btShowAllState = Not _btShowAllState
        If _btShowAllState = False Then
            btColapse.Image = MyResources.GetIcon(MyResourcesIcons.setaParaBaixo)
            ToolTip1.SetToolTip(btColapse, "Visualizar todas as disciplinas.")
        Else
            btColapse.Image = MyResources.GetIcon(MyResourcesIcons.setaParaCima)
            ToolTip1.SetToolTip(btColapse, "Visualizar apenas disciplinas com informação.")

        End If
        PreencheDadosMatricula()
    End Sub

    ''' <summary>
    ''' Opens the dialog for the loaded enrolment and reloads the grid when it raises
    ''' GuardaSituacoes.
    ''' </summary>
    Private Sub btAM_Click(sender As Object, e As EventArgs) Handles btAM.Click
        Dim j As New JAnularMatricula
        j.PopulateForm(_matricula)
        AddHandler j.GuardaSituacoes, AddressOf PreencheDadosMatricula
        j.ShowDialog()
    End Sub

    Private Sub MenuMatriculaNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Opens the configuration dialog for the loaded enrolment and reloads the grid when it raises
    ''' Saved.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim j As New JConfiguracaoHab
        j.PopulateForm(_matricula)
        AddHandler j.Saved, AddressOf PreencheDadosMatricula
        j.ShowDialog()
    End Sub
End Class
