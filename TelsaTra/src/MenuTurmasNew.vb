''' <summary>
''' Lists the classes of the current school year in a grid and lets the selected row drive the rest
''' of the screen. Filling the grid selects its first row, and clicks, saves and deletions all go
''' back through DGSelecionada. That method sets the reporting keys and the title label, then loads
''' each child menu with the chosen DTO. The add/edit dialog refills the grid through its
''' TurmaGuardada event. Deleting asks for confirmation, then checks with the service before the row
''' is removed.
''' </summary>
Public Class MenuTurmasNew
    Inherits GalmelioMais.Core.Web.UserControlBase
    Private sTurma As New RecorrenteService.Services.TurmaService
    Public Sub PopulateForm()
        PreencheTurmas()
        PANomeCurso.BackColor = System.Drawing.ColorTranslator.FromHtml("#047792")

    End Sub

#Region "Turmas"
    Private Sub PreencheTurmas()
        ' The grid is cleared before the refill, so running this again after a save does not
        ' duplicate rows.
        Dim lTurmas = sTurma.DaListaTurmasDoAnoLectivo(UserHelper.AnoLectivoInteiro)
        DGSeleccaoTurma.Clear
        For Each Turma In lTurmas
            DGSeleccaoTurma.Rows.Add(Turma.Designacao)
            ' Every row carries its DTO in Tag, and every later handler casts Tag back instead of
            ' looking the class up again.
            DGSeleccaoTurma.LastRow.Tag = Turma
        Next

        ' With no classes for the year the label, the tabs and the reporting context are emptied,
        ' so nothing still points to a class of another year.
        If DGSeleccaoTurma.Rows.Count > 0 Then
            ' Setting CurrentCell gives DGSelecionada a current row, since it reads CurrentRow.Tag
            ' without checking for Nothing.
            DGSeleccaoTurma.CurrentCell = DGSeleccaoTurma.Rows(0).Cells(0)
            DGSelecionada()
        Else
            ReportingHelper.Reporting_FK_Turma = 0
            ReportingHelper.Reporting_FK_Curso = 0
            lblNomeTurmaCurso.Text = ""
            MenuCurriculosNew1.Clear
            MenuMatriculasNew1.Clear
            MenuTurnosNew1.Clear
        End If
    End Sub

    Private Sub DGSelecionada()
        ' Needs a current row; each caller checks CurrentRow or sets it before calling.
        Dim Turma = CType(DGSeleccaoTurma.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOTurmaNew)
        ReportingHelper.Reporting_FK_Turma = Turma.PK_Turma
        ReportingHelper.Reporting_FK_Curso = Turma.FK_Curso
        lblNomeTurmaCurso.Text = Turma.Designacao & " - " & Turma.NomeCurso

        MenuCurriculosNew1.PopulateForm(Turma)
        MenuMatriculasNew1.PopulateForm(Turma)
        MenuTurnosNew1.PopulateForm(Turma)
        MenuHorariosNew1.PopulateForm(Turma)
        MenuTempos1.PopulateForm()
    End Sub

    Private Sub DGSeleccaoTurma_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoTurma.CellClick
        If DGSeleccaoTurma.CurrentRow Is Nothing Then Exit Sub
        DGSelecionada()
    End Sub

    Private Sub BtNovo_Click(sender As Object, e As System.EventArgs) Handles BtNovo.Click
        Dim _AddTurma As New JAddTurma
        _AddTurma.PopulateForm(Nothing)
        ' After a save the whole grid is rebuilt, and selection returns to the first row rather
        ' than the edited class.
        AddHandler _AddTurma.TurmaGuardada, AddressOf PreencheTurmas
        _AddTurma.ShowDialog
    End Sub

    Private Sub DGSeleccaoTurma_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoTurma.CellDoubleClick
        If DGSeleccaoTurma.CurrentRow Is Nothing Then Exit Sub
        ' Other user types get no editor on double-click; the single click has already selected
        ' the row.
        If (UserHelper.TipoUtilizadorProgramaAdministrador) Or (UserHelper.TipoUtilizadorProgramaServicos) Then
            Dim Turma = CType(DGSeleccaoTurma.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOTurmaNew)
            Dim _AddTurma As New JAddTurma
            _AddTurma.PopulateForm(Turma)
            AddHandler _AddTurma.TurmaGuardada, AddressOf PreencheTurmas
            _AddTurma.ShowDialog
        End If
    End Sub

    Private Sub BtApagar_Click(sender As Object, e As System.EventArgs) Handles BtApagar.Click
        If DGSeleccaoTurma.CurrentRow Is Nothing Then Exit Sub
        ' ApagaTurma runs only on a yes answer, and it reads CurrentRow again at that moment.
        MyMsg.YN("Quer apagar a turma selecionada?", AddressOf ApagaTurma)
    End Sub

    Private Sub ApagaTurma()
        Dim Turma = CType(DGSeleccaoTurma.CurrentRow.Tag, RecorrenteService.DALDTOs.DTOTurmaNew)
        ' A refusal from the service leaves the grid and the panels untouched.
        If Not sTurma.VerificaPodeApagarTurma(Turma.PK_Turma) Then
            MyMsg.W("Não pode apagar esta turma.")
        Else
            sTurma.ApagaTurma(Turma.PK_Turma)
            DGSeleccaoTurma.Rows.Remove(DGSeleccaoTurma.CurrentRow)
            MenuCurriculosNew1.Clear
            ' The label, the tabs and the reporting context follow the row now current; with none
            ' left they are emptied, so nothing still points to the deleted class.
            If DGSeleccaoTurma.CurrentRow IsNot Nothing Then
                DGSelecionada()
            Else
                ReportingHelper.Reporting_FK_Turma = 0
                ReportingHelper.Reporting_FK_Curso = 0
                lblNomeTurmaCurso.Text = ""
                MenuMatriculasNew1.Clear
                MenuTurnosNew1.Clear
            End If
        End If
    End Sub


#End Region


End Class
