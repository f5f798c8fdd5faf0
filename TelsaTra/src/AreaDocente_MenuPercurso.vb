Imports Gizmox.WebGUI.Forms

''' <summary>
''' School path of the students of the class: pick a student in SeleccaoAluno1 (whose ids the host
''' sets) and the path from AlunoService.DaListaPercursoEscolarAluno is listed.
''' </summary>
Public Class AreaDocente_MenuPercurso
    Public Event MudouAlunoSeleccionado(ByVal Aluno As RecorrenteService.Entidade)
    Public Event EscondeNomeFotoAluno()

    ''' <summary>
    ''' Clears old rows first so a class with no students never shows the previous student's path,
    ''' then hides the name and photo or selects the first student.
    ''' </summary>
    Public Sub PopulateForm()
        DGPercurso.Rows.Clear()
        SeleccaoAluno1.LoadForm_Mine()
        If SeleccaoAluno1.DGAlunos.Rows.Count = 0 Then
            RaiseEvent EscondeNomeFotoAluno()
        Else
            SeleccaoAluno1.ColocaSeleccaoNoPrimeiroRegisto()
        End If
    End Sub

    Private Sub SeleccaoAluno1_AlunoSelecionadoChanged(ByVal Processo As Integer, ByVal IDMatricula As Integer) Handles SeleccaoAluno1.AlunoSelecionadoChanged
        Cursor = Cursors.WaitCursor
        Dim obj As New RecorrenteService.Entidade
        ' The process number is turned into the student's key within the current user's school,
        ' and that key drives both the load and the path query.
        Dim idAluno As Integer = obj.DaPKAlunoPeloProcesso(Processo, UserHelper.IDDaEscola)
        obj.LoadAluno(idAluno)
        DGPercurso.Rows.Clear()
        For Each p As RecorrenteService.DALDTOs.DTOPercursoEscolarAluno In New RecorrenteService.Services.AlunoService().DaListaPercursoEscolarAluno(idAluno, UserHelper.EscolaNomeEscola)
            ' Cells are filled by position, so this order must match the grid's columns.
            ' TransitaAno shows as "Sim" or "Não".
            DGPercurso.Rows.Add(p.AnoLectivo, p.NivelEscolar, p.AnoEscolar, p.Escola, If(p.TransitaAno, "Sim", "Não"))
        Next
        Cursor = Cursors.Default
        ' Raised only after the grid is filled, handing the host the loaded student.
        RaiseEvent MudouAlunoSeleccionado(obj)
    End Sub
End Class
