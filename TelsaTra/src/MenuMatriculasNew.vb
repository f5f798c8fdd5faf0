''' <summary>
''' Shows the enrolments of one class in a grid and lets the user add, edit, delete and renumber
''' them. PopulateForm must run first: it stores the class in _turma, sets the report context,
''' installs the report buttons and fills the grid. Each row's Tag holds its enrolment DTO, which
''' the click, edit and delete handlers read back. New enrolments are appended through an event from
''' the enrolment dialog instead of a reload, while alphabetical reordering goes through the service
''' and then reloads the whole grid.
''' </summary>
Public Class MenuMatriculasNew
    Dim sMatricula As New RecorrenteService.Services.MatriculaService()
    Dim _turma As RecorrenteService.DALDTOs.DTOTurmaNew


    Public Sub PopulateForm(turma As RecorrenteService.DALDTOs.DTOTurmaNew)
        ' Reports are scoped to this class with the professor reset to 0; pupil and enrolment ids
        ' are added later by cell clicks.
        ReportingHelper.Reporting_FK_Turma = turma.PK_Turma
        ReportingHelper.Reporting_FK_Professor = 0
        AddReportBt()

        dgtEditarEd.SetEditTemplate()
        dgtEditarM.SetEditTemplate()

        ' Must be set before filling, because PreencheMatriculasTurma passes _turma to the
        ' service.
        _turma = turma
        PreencheMatriculasTurma()
    End Sub

    Public Sub Clear()
        ' With no class, btMatricular does nothing.
        _turma = Nothing
        DG.Clear()
    End Sub

    Private Sub AddReportBt()

        BarraImpressoes1.PopulateForm({
            New R01(),
            New R08(),
            New R11(),
            New R12(),
            New R13(),
            New R14(),
            New R17(),
            New R18(),
            New R19(False),
            New R20(),
            New R21(),
            New R23(),
            New R24(),
            New R37(),
            New R37a(),
            New R38(),
            New R41()
            })

    End Sub


    Private Sub PreencheMatriculasTurma()

        ' Rows are added in Numero order. For example, Rui numbered 1 and Ana numbered 2 give Rui
        ' then Ana. When the class does not use its own order, the grid is re-sorted by name,
        ' giving Ana then Rui.
        Dim lista = sMatricula.DaMatriculasDaTurma(_turma)

        DG.Clear()

        For Each matric In lista.OrderBy(Function(x) x.Numero)
            DG.Rows.Add(matric.Numero.ToString, matric.NomeAluno, Nothing, matric.Processo, matric.Idade, matric.NomeEncEdu)
            ' The DTO kept in Tag is the only link from a row back to its enrolment.
            DG.LastRow.Tag = matric
        Next

        If Not UserHelper.UsaOrdemNaTurma Then
            DG.Sort(dgtNome, System.ComponentModel.ListSortDirection.Ascending)
        End If

    End Sub

    Private Sub DGSeleccaoAlunoMatriculas_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DG.CellBeginEdit

    End Sub

   
    Private Sub DGSeleccaoAlunoMatriculas_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DG.CellClick

        If DG.CurrentRow Is Nothing Then Exit Sub
        Dim Matric = DirectCast(DG.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOMatriculaNew)
        ' Any cell click updates the report context to this row's pupil and enrolment, even when
        ' no dialog opens.
        ReportingHelper.Reporting_FK_Aluno = Matric.FK_Aluno
        ReportingHelper.Reporting_FK_Matricula = Matric.PK_Matricula

        If e.ColumnIndex = dgtEditarEd.Index Then
            Dim jencEdu = New JEncarregadoEduNew() With {.PK_Aluno = Matric.FK_Aluno, .PK_Matricula = Matric.PK_Matricula}
            jencEdu.PopulateForm()
            jencEdu.ShowDialog()
        ElseIf e.ColumnIndex = dgtEditarM.Index Then
            Dim jMatric = New JMatriculaNew()
            jMatric.PopulateToEdit(_turma, Matric)
            jMatric.ShowDialog()
        End If

        ' Runs after the modal dialog closes, or straight away when another column was clicked.
        Bus.Publish(New BusMessages.AlteraNomeFotoAluno(Me.SessionId, Matric.FK_Aluno, ""))

    End Sub

    Private Sub DGSeleccaoAlunoMatriculas_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DG.CellDoubleClick
        If DG.CurrentRow Is Nothing Then Exit Sub
        ' A double-click on the guardian column opens the guardian dialog, and a double-click on
        ' any other column opens the enrolment editor.
        If DG.Columns.Item(e.ColumnIndex).Name = dgtEncEdu.Name Then
            Dim Matric = DirectCast(DG.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOMatriculaNew)
            Dim jencEdu = New JEncarregadoEduNew() With {.PK_Aluno = Matric.FK_Aluno, .PK_Matricula = Matric.PK_Matricula}
            jencEdu.PopulateForm()
            jencEdu.ShowDialog()
        Else
            Dim Matric = DirectCast(DG.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOMatriculaNew)
            Dim jMatric = New JMatriculaNew()
            jMatric.PopulateToEdit(_turma, Matric)
            jMatric.ShowDialog()
        End If
    End Sub

    Private Sub btMatricular_Click(sender As Object, e As EventArgs) Handles btMatricular.Click
        If _turma Is Nothing Then Exit Sub

        Dim jMatric = New JMatriculaNew()
        jMatric.PopulateForm(_turma)
        ' The dialog raises this event with the created DTO, and AddMatricGrid appends it as the
        ' last row without re-sorting.
        AddHandler jMatric.AdicionaMatriculaCriada, AddressOf AddMatricGrid
        jMatric.ShowDialog()
    End Sub

    Private Sub AddMatricGrid(dto As RecorrenteService.DALDTOs.DTOMatriculaNew)
        DG.Rows.Add(dto.Numero, dto.NomeAluno, Nothing, dto.Processo, dto.Idade, dto.NomeEncEdu, Nothing)
        DG.LastRow.Tag = dto
    End Sub

    Private Sub btApagarProcesso_Click(sender As Object, e As EventArgs) Handles btApagarProcesso.Click
        If DG.CurrentRow Is Nothing Then Exit Sub

        ' ApagaMatric runs only if the user answers yes.
        MyMsg.YN("Deseja apagar a matricula?", AddressOf ApagaMatric)

    End Sub

    Private Sub ApagaMatric()
        ' The row is read when the answer arrives, so it is whichever row is current at that
        ' moment.
        Dim Matric = DirectCast(DG.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOMatriculaNew)
        sMatricula.ApagaMatricula(Matric, UserHelper.NomeTipoUtilizadorPrograma)
        DG.Rows.Remove(DG.CurrentRow)
    End Sub

    Private Sub DGSeleccaoAlunoMatriculas_CellEndEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DG.CellEndEdit
        If DG.CurrentRow Is Nothing Then Exit Sub
        Dim matric = DirectCast(DG.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOMatriculaNew)

        Dim ordem As String = DG.CurrentRow.Cells(dgtOrdem.Name).Value
        ' A non-numeric entry such as "abc" restores the cell to the stored Numero (for example
        ' 3), shows a warning and saves nothing. A numeric entry updates the DTO and is then
        ' persisted.
        If IsNumeric(ordem) Then
            matric.Numero = ordem
        Else
            DG.CurrentRow.Cells(dgtOrdem.Name).Value = matric.Numero
            MyMsg.W("O valor introduzido tem que ser numerico.")
            Exit Sub
        End If
        sMatricula.GuardaOrdemNaTurma(ordem, matric.PK_Matricula)
    End Sub

    Private Sub btOrdem_Click(sender As Object, e As EventArgs) Handles btOrdem.Click
        MyMsg.YN("Deseja ordenar a turma por ordem alfabética?", AddressOf Ordena)
    End Sub

    Private Sub Ordena()
        ' The service renumbers the class, and the reload shows the new numbers and order.
        sMatricula.OrdenaAlfabeticamente(_turma)
        Me.PreencheMatriculasTurma()
    End Sub
End Class
