' A form for choosing a curriculum for one student, ticking which of its disciplines to include,
' and saving that choice. PopulateForm takes the student id, fills the combo box with curricula,
' and each numeric selection refills the grid with that curriculum's disciplines, each row holding
' its discipline object in Tag. Saving passes the tagged objects of ticked rows to the service,
' then closes and disposes the form and raises CurriculoGuardado. Dirty warnings are disabled
' while populating and re-enabled at the end.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web
Imports TelsaTraDAL.DAL
Imports Gizmox.WebGUI.Common
Public Class JCurriculos
    Inherits FormBase

    Event CurriculoGuardado()
    Dim sHab As New RecorrenteService.Services.HabilitacoesServiceNew
    Private dirtyWarning As New WarningOnDirty

#Region "Métodos Públicos"

    Public Sub PopulateForm(ByVal idAluno As Integer)
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        ' Este parâmetro é global
        _idAluno = idAluno

        Dim ds As Data.DataTable

        ds = New Data.DataTable()

        ' With ID as ValueMember and Value as DisplayMember, SelectedValue is the course's
        ' Pk_Curso and the combo shows its name.
        ds.Columns.Add("ID", GetType(Int32))
        ds.Columns.Add("Value", GetType(String))

        ds.AcceptChanges()

        Dim dtc As CursoCollection = sHab.DaCurriculosParaHabilitacoes()
        For Each crs As Curso In dtc
            ds.Rows.Add(crs.Pk_Curso, crs.Nome)
        Next

        cmbCurriculos.DataSource = ds.DefaultView
        cmbCurriculos.DisplayMember = "Value"
        cmbCurriculos.ValueMember = "ID"
        ' The grid is filled only when binding leaves a numeric selection, that is, a course id.
        If IsNumeric(cmbCurriculos.SelectedValue) Then PreencheDisciplinasDoCurso()
        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub
#End Region
#Region "Parametros"
    Private _idAluno As Integer
#End Region

    Private Sub PreencheDisciplinasDoCurso()
        ' Clearing first keeps the previous course's rows from mixing with the new ones.
        DGDisciplinas.Clear
        For Each disciplina In New RecorrenteService.Services.CursoServiceNew().DaListaDisciplinasParaHabilitacao(cmbCurriculos.SelectedValue)
            ' The second cell is the checkbox, which starts unticked.
            DGDisciplinas.Rows.Add(disciplina.NomeDisciplina, False)
            DGDisciplinas.LastRow.Tag = disciplina
        Next
    End Sub

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        If Not cmbCurriculos.SelectedValue Is Nothing Then
            Dim o As Object = cmbCurriculos.SelectedValue
            Dim lista As New List(Of RecorrenteService.DALDTOs.DTODisciplinasMatriculaNew)
            For Each row As Gizmox.WebGUI.Forms.DataGridViewRow In DGDisciplinas.Rows
                If row.Cells(ckbAdicionar.Name).Value Then
                    lista.Add(row.Tag)
                End If
            Next
            sHab.CriaCurriculoNasHabilitacoesComListaDisciplinas(cmbCurriculos.SelectedValue, _idAluno, lista)
            Me.Close()
            Me.Dispose()
            ' Listeners are notified only after Close and Dispose have run.
            RaiseEvent CurriculoGuardado()
        End If
    End Sub

    Private Sub cmbCurriculos_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbCurriculos.SelectedValueChanged
        If IsNumeric(cmbCurriculos.SelectedValue) Then
            PreencheDisciplinasDoCurso()
        End If
    End Sub

    Private Sub JCurriculos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dirtyWarning.SetWarningControl(Me.btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub
End Class
