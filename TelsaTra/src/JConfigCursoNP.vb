' Builds or edits a course's subject list. Official courses fill two combo boxes, and picking one
' in cmbCurso lists its subjects in DGDisciplinas, whose add cell copies a subject into
' DGDisciplinasUsar. Subjects added in the session collect in lDisciplinas until BtGravar passes
' them, the course key and the cmbCursosExp value to CriaCursoNP and then raises CursoGuardado.
' When editing, already saved rows carry DTOMatrizDoCursoNew tags, and removing one deletes it
' through the service straight away. The inicio flag and the disabled dirty warning keep the
' loading steps from acting as user input.
Imports Gizmox.WebGUI.Forms
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class JConfigCursoNP
    Public Event CursoGuardado()
    Private sCurso As New CursoServiceNew
    Private dirtyWarning As New WarningOnDirty
    ''' <summary>
    ''' Holds only the subjects added in this session; rows loaded by PopulateToEdit are not in it,
    ''' so CriaCursoNP sees only new additions. The duplicate check also looks at the loaded rows.
    ''' </summary>
    Private lDisciplinas As New List(Of Disciplina)
    ''' <summary>
    ''' Set only by PopulateToEdit; while it is Nothing, BtGravar sends pk 0.
    ''' </summary>
    Private myCurso As DTOCursoNew
    ''' <summary>
    ''' True while PreencheCursos rebinds cmbCurso, so the selection changes it causes do not load
    ''' subjects.
    ''' </summary>
    Private inicio As Boolean
    Public Sub PopulateForm()
        ' Warnings stay off and the original template is recorded before any control is filled, so
        ' loaded values are not taken as user edits.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        inicio = True
        PreencheCursos()
        inicio = False

        dirtyWarning.SetWarningsToEnableTo(True)

    End Sub
    Public Sub PopulateToEdit(ByVal curso As DTOCursoNew)
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        myCurso = curso
        inicio = True
        PreencheCursos()
        inicio = False
        ' Saved rows are tagged with DTOMatrizDoCursoNew, unlike the Disciplina tags of new rows;
        ' the remove handler and the duplicate check tell them apart by this type.
        DGDisciplinasUsar.Clear
        For Each tm In curso.ListaMatriz
            DGDisciplinasUsar.Rows.Add(tm.NomeDisciplina, "X")
            DGDisciplinasUsar.LastRow.Tag = tm
        Next

        ' Set after PreencheCursos, which clears this combo's selection.
        cmbCursosExp.SelectedValue = curso.CodME
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub
    Private Sub PreencheCursos()
        Dim cursosOf As CursoCollection = sCurso.DaListaCursosOficiais
        Dim dtCursos As New DataTable
        dtCursos.Columns.Add("Key", GetType(String))
        dtCursos.Columns.Add("Value", GetType(String))
        dtCursos.AcceptChanges()
        ' Clone copies only the columns. Both tables show the same names, but cmbCurso is keyed by
        ' Pk_Curso and cmbCursosExp by Cod_Me.
        Dim dtCursosEx As DataTable = dtCursos.Clone
        For Each cursoOficial As Curso In cursosOf
            dtCursos.Rows.Add(cursoOficial.Pk_Curso, cursoOficial.Nome)
            dtCursosEx.Rows.Add(cursoOficial.Cod_Me, cursoOficial.Nome)
        Next
        cmbCursosExp.DataSource = dtCursosEx.DefaultView
        cmbCursosExp.DisplayMember = "Value"
        cmbCursosExp.ValueMember = "Key"

        cmbCurso.DataSource = dtCursos.DefaultView
        cmbCurso.DisplayMember = "Value"
        cmbCurso.ValueMember = "Key"
        ' No course starts selected. Any handler call from these lines is ignored because inicio
        ' is still True.
        cmbCurso.SelectedItem = Nothing
        cmbCursosExp.SelectedItem = Nothing
    End Sub

    Private Sub cmbCurso_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbCurso.SelectedValueChanged
        If Not inicio Then PreencheDisciplinasDoCurso(cmbCurso.SelectedValue)
    End Sub
    Private Sub PreencheDisciplinasDoCurso(idCurso As Integer)
        ' This local list hides the field of the same name, so the session list is not touched
        ' here.
        Dim lDisciplinas As List(Of Disciplina) = sCurso.DaListaDisciplinasCurso(idCurso)
        DGDisciplinas.Clear
        For Each disciplina In lDisciplinas
            DGDisciplinas.Rows.Add(disciplina.NomeExtenso, "»")
            DGDisciplinas.LastRow.Tag = disciplina
            DGDisciplinas.LastRow.Cells(dgtBtAdd.Name).ToolTipText = "Adicionar"
        Next
    End Sub
    Private Sub DGDisciplinas_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGDisciplinas.CellClick
        If DGDisciplinas.CurrentRow IsNot Nothing AndAlso e.RowIndex >= 0 Then
            If e.ColumnIndex = DGDisciplinas.Columns(dgtBtAdd.Name).Index Then
                Dim jm As Disciplina = DGDisciplinas.CurrentRow.Tag
                ' A subject counts as a duplicate if it was added in this session or matches a
                ' loaded row. For example, a loaded row with FK_Disciplina 5 blocks adding the
                ' subject with Pk_Disciplina 5.
                If lDisciplinas.FindAll(Function(x) x.Pk_Disciplina = jm.Pk_Disciplina).Count > 0 OrElse
                    DGDisciplinasUsar.Rows.Cast(Of DataGridViewRow).Any(Function(r) TypeOf r.Tag Is DTOMatrizDoCursoNew AndAlso CType(r.Tag, DTOMatrizDoCursoNew).FK_Disciplina = jm.Pk_Disciplina) Then
                    MyMsg.W("A disciplina já se encontra na lista!")
                    Exit Sub
                End If
                AddDisciplina()
            End If
        End If
    End Sub
    Private Sub AddDisciplina()
        Dim jm As Disciplina = DGDisciplinas.CurrentRow.Tag
        lDisciplinas.Add(jm)
        DGDisciplinasUsar.Rows.Add(jm.NomeExtenso, "X")
        DGDisciplinasUsar.LastRow.Tag = jm
        DGDisciplinasUsar.LastRow.Cells(dgtRemove.Name).ToolTipText = "Remover"
    End Sub

    Private Sub DGDisciplinasUsar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGDisciplinasUsar.CellClick
        If DGDisciplinasUsar.CurrentRow IsNot Nothing AndAlso e.RowIndex >= 0 Then
            If e.ColumnIndex = DGDisciplinasUsar.Columns(dgtRemove.Name).Index Then
                Dim di As Disciplina = TryCast(DGDisciplinasUsar.CurrentRow.Tag, Disciplina)
                ' In edit mode a row without a Disciplina tag is a saved matrix row. It is deleted
                ' from the store now, not on save, and only if the service allows it.
                If myCurso IsNot Nothing AndAlso di Is Nothing Then
                    Dim jm As DTOMatrizDoCursoNew = TryCast(DGDisciplinasUsar.CurrentRow.Tag, DTOMatrizDoCursoNew)
                    If sCurso.VerificaSePodeApagarDisciplinaCurso(jm.PK_MatrizCurricular) Then
                        sCurso.ApagaDisciplinaDoCurso(jm.PK_MatrizCurricular)
                        DGDisciplinasUsar.Rows.Remove(DGDisciplinasUsar.CurrentRow)
                    Else
                        MyMsg.W("Não pode remover a disciplina. A disciplina já está a ser usada numa turma.")
                    End If
                Else
                    ' A new row only leaves the grid and the session list, so it is never sent to
                    ' CriaCursoNP.
                    DGDisciplinasUsar.Rows.Remove(DGDisciplinasUsar.CurrentRow)
                    lDisciplinas.Remove(di)
                End If
            End If
        End If
    End Sub
    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        ' 0 marks a new course for CriaCursoNP.
        Dim pk As Integer = 0
        If myCurso IsNot Nothing Then
            pk = myCurso.PK_Curso
        End If
        sCurso.CriaCursoNP(pk, lDisciplinas, cmbCursosExp.SelectedValue)
        Me.Close()
        Me.Dispose()
        ' The event is raised after the form is closed and disposed.
        RaiseEvent CursoGuardado()
    End Sub

    Private Sub JConfigCursoNP_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The save button is the control the dirty warning acts on, and the whole form is watched
        ' for changes.
        dirtyWarning.SetWarningControl(BtGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})
    End Sub
End Class
