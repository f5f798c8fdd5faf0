' Drives a cascading selection of teacher, class (turma) and discipline, and reports each
' completed choice to the host through the AlvoAlterado event as a FiltroGeral. PopulateForm fills
' the teacher combo; picking a teacher loads that teacher's classes, picking a class loads its
' disciplines, and picking a discipline raises the event. The Boolean fields act as gates that
' make the SelectedValueChanged handlers ignore changes caused by refilling or auto-selecting
' combos. Each teacher and class choice is also copied into ReportingHelper.
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs

Public Class EntradaProfessor

    Inherits GalmelioMais.Core.Web.UserControlBase

    Private start As DateTime = Today.AddYears(-5)
    Private finish As DateTime = Today

    ''' <summary>
    ''' Stays False while the teacher combo is being filled, so the class handler ignores selection
    ''' changes until the teacher list is in place.
    ''' </summary>
    Private PreencheTurmas As Boolean = False
    Private PreencheDisciplinas As Boolean = False
    ''' <summary>
    ''' Lets the discipline handler run only during the automatic first selection after a class
    ''' change, or after the user clicks the discipline combo.
    ''' </summary>
    Private PreencheListaAlunos As Boolean = False
    ''' <summary>
    ''' True while PopulateForm runs, so the teacher and discipline handlers ignore the selection
    ''' made when the placeholder row is bound.
    ''' </summary>
    Private Inicio As Boolean
    ''' <summary>
    ''' Becomes True once a discipline change has raised the event; later discipline changes are
    ''' ignored until a click on any combo clears it.
    ''' </summary>
    Private JaEntrouDisciplinas As Boolean = False

    Public Event AlvoAlterado(ByVal alvo As FiltroGeral)

    Public Property IDProfessorFinal As Integer
    Public Property NomeProfessorFinal As String

    ''' <summary>
    ''' Discipline values have the form "IDDisciplina#IDOfertaTurno", so "12#3" yields 12. With no
    ''' selection the result is 0. The string part is converted to Integer implicitly.
    ''' </summary>
    Private Function DaIDDisciplinaProfessor() As Integer
        If Me.CmbDisciplina.SelectedValue Is Nothing Then
            DaIDDisciplinaProfessor = 0
        Else
            Dim DisciplinaOT = Split(CStr(CmbDisciplina.SelectedValue), "#")
            DaIDDisciplinaProfessor = DisciplinaOT(0)
        End If
    End Function

    ''' <summary>
    ''' Takes the part after "#", so "12#3" yields 3. The synthetic all-shifts rows use "12#0",
    ''' which yields 0.
    ''' </summary>
    Private Function DaIDOfertaTurnoProfessor() As Integer
        If Me.CmbDisciplina.SelectedValue Is Nothing Then
            DaIDOfertaTurnoProfessor = 0
        Else
            Dim DisciplinaOT = Split(CStr(CmbDisciplina.SelectedValue), "#")
            DaIDOfertaTurnoProfessor = DisciplinaOT(1)
        End If
    End Function

    Public Sub PopulateForm()
        Inicio = True

        PreencheComboProfessor()

        ' Teacher users are locked to their own record. Inicio is cleared before SelectedValue is
        ' assigned so that the teacher handler runs and loads that teacher's classes.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            CmbProfessor.Enabled = False
            Inicio = False
            CmbProfessor.SelectedValue = UserHelper.UtilizadorProgramaPKProfessor
        End If

        Inicio = False
    End Sub

    Private Sub PreencheComboProfessor()
        Dim ps As New ProfessorService
        Dim dv As DataTable

        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        dv = ps.DaListaProfessoresAnoLectivo(UserHelper.AnoLectivoInteiro, UserHelper.IDDaEscola)
        PreencheTurmas = False
        dv.OrderBy("Professor", True)
        ' A placeholder row with id 0 is placed above the sorted teachers and selected, so no real
        ' teacher starts out selected.
        dv.InsertInNewRowAtPosition(0, 0, "<Professor>")

        Gui.FillCombo(CmbProfessor, dv, "Professor", "IDProfessor")
        CmbProfessor.SelectedIndex = 0

        PreencheTurmas = True

        Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    Private Sub PreencheComboTurmasProfessor(ByVal IDProfessor As Integer)
        Dim dv As New DataSet
        Dim ps As New ProfessorService

        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        PreencheDisciplinas = False

        ' Teacher users get their active classes plus the classes they direct as class or course
        ' director. Each director row is added only if its IDTurma is not already present, so a
        ' class appears once.
        If UserHelper.TipoUtilizadorProgramaProfessor Then
            dv = ps.DaListaTurmasProfessorActivo(IDProfessor, UserHelper.AnoLectivoInteiro)

            Dim dsTurmaDirectores = ps.DaListaTurmasDirectorTurma(IDProfessor, UserHelper.AnoLectivoInteiro)
            For Each dr As DataRow In dsTurmaDirectores.Tables(0).Rows
                If dv.Tables(0).Select("IDTurma = " & GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "IDTurma", 0).ToString).Length = 0 Then
                    ' Rows are added by position, so the table's first two columns must be the
                    ' class id and its name.
                    dv.Tables(0).Rows.Add(dr("IDTurma"), dr("Turma"))
                End If
            Next dr
            dv.AcceptChanges()

            Dim dsTurmaDirectoresCurso = ps.DaListaTurmasDirectorCurso(IDProfessor, UserHelper.AnoLectivoInteiro)
            For Each dr As DataRow In dsTurmaDirectoresCurso.Tables(0).Rows
                If dv.Tables(0).Select("IDTurma = " & GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "IDTurma", 0).ToString).Length = 0 Then
                    dv.Tables(0).Rows.Add(dr("IDTurma"), dr("Turma"))
                End If
            Next dr
            dv.AcceptChanges()
        Else
            dv = ps.DaListaTurmasProfessor(IDProfessor, UserHelper.AnoLectivoInteiro)
        End If

        'Turmas com aulas conjuntas
        Dim listaDtoGrupoAulasConjuntas As List(Of DTOGrupoAulasConjuntas) = New AulasConjuntasServiceNew().VerificaProfessorTemAulasConjuntas(IDProfessor, UserHelper.AnoLectivoInteiro)
        ' Joint-lesson groups are appended after the duplicate checks, without being compared
        ' against the rows already present.
        For Each listaDtoGrupoAulasConjunta As DTOGrupoAulasConjuntas In listaDtoGrupoAulasConjuntas
            dv.Tables(0).Rows.Add(listaDtoGrupoAulasConjunta.PK_Turma, listaDtoGrupoAulasConjunta.Designacao)
        Next
        ' End Turmas aulas conjuntas

        CmbTurma.DisplayMember = "Turma"
        CmbTurma.ValueMember = "IDTurma"
        CmbTurma.DataSource = dv.Tables(0).DefaultView
        ' The discipline combo is emptied here, so disciplines from the previous class do not
        ' remain when the new teacher has no classes.
        CmbTurma.SelectedItem = Nothing

        CmbDisciplina.DataSource = Nothing
        CmbDisciplina.Items.Clear()

        If CmbTurma.Items.Count > 0 Then
            ' Selecting the first class fires the class handler, which loads that class's
            ' disciplines and raises the event.
            CmbTurma.SelectedIndex = 0
        End If

        PreencheDisciplinas = True

        Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    Private Sub PreencheComboDisciplinasProfessor(ByVal IDProfessor As Integer, ByVal IDTurma As Integer)
        Dim ps As New ProfessorService
        Dim dv As New DataSet

        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor

        If UserHelper.TipoUtilizadorProgramaProfessor Then
            dv = ps.DaListaDisciplinasProfessorActivo(IDProfessor, IDTurma)
        Else
            dv = ps.DaListaDisciplinasProfessor(IDProfessor, IDTurma)
        End If

        If dv.Tables(0).Rows.Count > 1 Then
            Dim IDDisciplinaAnterior As Integer = 0
            Dim ListaTurnos As New List(Of String)

            For Each dr As DataRow In dv.Tables(0).Rows
                If IDDisciplinaAnterior <> GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "IDDisciplina", 0) Then
                    If dv.Tables(0).Select("IDDisciplina = " & GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "IDDisciplina", 0).ToString).Length > 1 Then
                        ListaTurnos.Add(GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "IDDisciplina", 0).ToString & "#<Todos os Turnos (" & GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "Abreviatura") & ")>")
                    End If
                End If
                IDDisciplinaAnterior = GalmelioMais.Core.Extensions.Data.DataRows.Try(dr, "IDDisciplina", 0)
            Next dr

            For iTurno As Integer = 0 To ListaTurnos.Count - 1
                Dim ItemTurno() As String = Split(ListaTurnos(iTurno), "#")
                ' Columns are filled by position: discipline id, combined value, display text,
                ' then zeros for the four remaining columns.
                dv.Tables(0).Rows.Add(ItemTurno(0), ItemTurno(0) & "#0", ItemTurno(1), 0, 0, 0, 0)
                dv.AcceptChanges()
            Next
        End If

        Me.CmbDisciplina.DisplayMember = "Disciplina"
        Me.CmbDisciplina.ValueMember = "IDDisciplinaIDOfertaTurno"
        Me.CmbDisciplina.DataSource = dv.Tables(0).DefaultView
        Me.CmbDisciplina.SelectedItem = Nothing
        Cursor = Gizmox.WebGUI.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Any click on a combo clears JaEntrouDisciplinas, so the next discipline change the user
    ''' makes is reported again.
    ''' </summary>
    Private Sub CmbProfessor_Click(sender As Object, e As EventArgs) Handles CmbProfessor.Click
        JaEntrouDisciplinas = False
    End Sub

    Private Sub CmbProfessor_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbProfessor.SelectedValueChanged
        If Inicio Or Me.CmbProfessor.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' If the placeholder is chosen, the id is 0 and classes are still requested for teacher 0.
        IDProfessorFinal = CmbProfessor.SelectedValue
        NomeProfessorFinal = CmbProfessor.GetItemText(CmbProfessor.SelectedItem)

        ReportingHelper.Reporting_FK_Professor = IDProfessorFinal
        ReportingHelper.Reporting_Nome_Professor = NomeProfessorFinal

        PreencheComboTurmasProfessor(IDProfessorFinal)
    End Sub

    Private Sub CmbTurma_Click(sender As Object, e As EventArgs) Handles CmbTurma.Click
        JaEntrouDisciplinas = False
    End Sub

    Private Sub CmbTurma_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbTurma.SelectedValueChanged
        If Not PreencheTurmas Or Me.CmbTurma.SelectedItem Is Nothing Then
            Exit Sub
        End If

        CmbTurma.Tag = CmbTurma.SelectedValue

        ' A negative class id hides the discipline combo, but its disciplines are still loaded and
        ' the event is still raised.
        If CInt(CmbTurma.SelectedValue) < 0 Then
            CmbDisciplina.Visible = False
        Else
            CmbDisciplina.Visible = True
        End If

        ' The gate is closed while the disciplines are rebound, opened only for the automatic
        ' first selection or for the direct RefreshInfo call, and then closed again. Later
        ' programmatic changes therefore stay silent until the user clicks.
        PreencheListaAlunos = False

        PreencheComboDisciplinasProfessor(IDProfessorFinal, CmbTurma.SelectedValue)

        ReportingHelper.Reporting_Nome_Turma = CmbTurma.GetItemText(CmbTurma.SelectedItem)
        ReportingHelper.Reporting_FK_Turma = CmbTurma.SelectedValue

        PreencheListaAlunos = True

        If Me.CmbDisciplina.Items.Count > 0 Then
            CmbDisciplina.SelectedIndex = 0
        Else
            ' When the class has no disciplines, the event is still raised, with a discipline and
            ' shift of 0.
            RefreshInfo(0, 0)
        End If

        PreencheListaAlunos = False
    End Sub

    Private Sub CmbDisciplina_Click(sender As Object, e As EventArgs) Handles CmbDisciplina.Click
        PreencheListaAlunos = True
        JaEntrouDisciplinas = False
    End Sub

    Private Sub CmbDisciplina_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbDisciplina.SelectedValueChanged
        ' After a discipline change has been reported, the JaEntrouDisciplinas check also blocks
        ' any further changes until the next click.
        If JaEntrouDisciplinas Or Inicio Or Not PreencheListaAlunos Or Me.CmbDisciplina.SelectedItem Is Nothing Then
            Exit Sub
        End If

        RefreshInfo(DaIDDisciplinaProfessor(), DaIDOfertaTurnoProfessor())
        JaEntrouDisciplinas = True
    End Sub

    Private Sub RefreshInfo(ByVal IDDisciplina As Integer, ByVal IDOfertaTurno As Integer)
        ' The teacher and class are read directly from the combos at raise time, while the
        ' discipline and shift come from the arguments.
        RaiseEvent AlvoAlterado(New FiltroGeral With {
                                .IDProfessor = CmbProfessor.SelectedValue,
                                .IDTurma = CmbTurma.SelectedValue,
                                .IDDisciplina = IDDisciplina,
                                .IDOfertaTurno = IDOfertaTurno
                                 })
    End Sub
End Class
