Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Extensions.Collections
Imports RecorrenteService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Public Class SeleccionarAlunoSintesesSecundario
    Inherits GalmelioMais.Core.Web.UserControlBase

    Public Event AlunoSintesesSelecionadoChanged(pkMatricula As Integer, soLeitura As Boolean, pkTurma As Integer, nomeAluno As String, pkAluno As Integer)
    Public Event SemAlunoSeleccionado()

    Dim sSinteses As New SintesesServiceNew
    ''' <summary>
    ''' Zero means the name column's designer width has not been captured yet. Once set, it is kept
    ''' for the control's lifetime, so each reload widens the column from the same base instead of
    ''' from an already widened width.
    ''' </summary>
    Dim startWidth As Integer

    Private _pkTurma As Integer
    Private _pkDisciplina As Integer
    Private _pkOfertaTurno As Integer

    ''' <summary>
    ''' Stores the identifiers and then rebuilds the student grid. The rebuild also selects the
    ''' first student and raises the selection event.
    ''' </summary>
    Public Sub PopulateForm(idTurma As Integer, idDisciplina As Integer, idOfertaTurno As Integer)
        _pkTurma = idTurma
        _pkDisciplina = idDisciplina
        _pkOfertaTurno = idOfertaTurno
        ' A zero class loads nothing and leaves the previous rows in the grid.
        If _pkTurma <> 0 Then
            If startWidth = 0 Then
                startWidth = dgtNome.Width
            End If

            PreencheTabelaAlunos()
        End If
    End Sub

    Private Sub PreencheTabelaAlunos()
        Me.Cursor = Cursors.WaitCursor
        Me.DGSeleccionarAlunoSinteses.Clear
        ' Students are fetched by the shift offer, not by the class. The class identifier only
        ' travels back out through the selection event.
        Dim listaAlunos As List(Of DTOAlunoParaSintesesNew) = sSinteses.DaAlunosMatriculadosParaSinceses(_pkOfertaTurno)
        For Each aluno In listaAlunos
            Me.DGSeleccionarAlunoSinteses.Rows.Add(aluno.NumeroOrdem, aluno.Processo, aluno.Nome)
            ' Keeping the DTO on the row lets SendEvent recover the student from whichever row is
            ' clicked.
            Me.DGSeleccionarAlunoSinteses.LastRow.Tag = aluno
            ' Only situations 6 and 7 leave a student editable. SendEvent repeats this rule for
            ' soLeitura, so the two must be changed together.
            Dim desativado As Boolean = Not ({6, 7}.Contains(aluno.Fk_Situacao))
            Me.DGSeleccionarAlunoSinteses.LastRow.Cells(dgtNº.Name).ReadOnly = desativado
            Me.DGSeleccionarAlunoSinteses.LastRow.Cells(dgtNome.Name).ReadOnly = desativado
            Me.DGSeleccionarAlunoSinteses.LastRow.Cells(dgtProc.Name).ReadOnly = desativado

        Next

        ' Example: 224 + 45 = 269, the name column takes the space of the hidden number column.
        Dim targetWidth As Integer = startWidth
        ' Sorting runs after every row is added, so row 0 below is the first student by name
        ' rather than by order number.
        Me.DGSeleccionarAlunoSinteses.Sort(dgtNome, System.ComponentModel.ListSortDirection.Ascending)
        dgtNº.Visible = False
        targetWidth += dgtNº.Width
        dgtNome.Width = targetWidth

        ' The first row after sorting by name is selected and reported. With an empty list,
        ' neither event is raised.
        If DGSeleccionarAlunoSinteses.Rows.Count > 0 Then
            Dim firstRow = DGSeleccionarAlunoSinteses.Rows(0)
            DGSeleccionarAlunoSinteses.CurrentCell = firstRow.Cells(dgtNome.Name)
            DGSeleccionarAlunoSintesesCellClick(firstRow)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shared by user clicks and the automatic first-row selection. A missing row raises
    ''' SemAlunoSeleccionado instead of a selection.
    ''' </summary>
    Private Sub DGSeleccionarAlunoSintesesCellClick(row As DataGridViewRow)

        If row Is Nothing Then
            RaiseEvent SemAlunoSeleccionado()
        Else
            SendEvent(row)
        End If

    End Sub

    Private Sub DGSeleccionarAlunoSinteses_CellBeginEdit(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccionarAlunoSinteses.CellBeginEdit
    End Sub

    Private Sub DGSeleccionarAlunoSinteses_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccionarAlunoSinteses.CellClick

        ' Clicks on the header row arrive with index -1 and are ignored, so no event is raised.
        If e.RowIndex < 0 Then Return
        Dim row As DataGridViewRow = DGSeleccionarAlunoSinteses.Rows(e.RowIndex)

        DGSeleccionarAlunoSintesesCellClick(row)

    End Sub

    Private Sub SendEvent(row As DataGridViewRow)

        ' The Tag was set to the student DTO when the row was added.
        Dim al As DTOAlunoParaSintesesNew = row.Tag
        ' The reporting values are assigned before the event is raised, so they already point at
        ' this student when listeners run.
        ReportingHelper.Reporting_FK_Aluno = al.Fk_Aluno
        ReportingHelper.Reporting_FK_Matricula = al.Pk_Matricula

        Dim soLeitura As Boolean = Not al.Fk_Situacao.IsIn(6, 7)
        RaiseEvent AlunoSintesesSelecionadoChanged(al.Pk_Matricula, soLeitura, _pkTurma, al.Nome, al.Fk_Aluno)

        ' After listeners are notified, a message carrying this session and the student identifier
        ' is published on the bus.
        GalmelioMais.Core.Bus.Publish(Of TelsaTra.BusMessages.AlteraNomeFotoAluno)(New BusMessages.AlteraNomeFotoAluno(Me.SessionId, al.Fk_Aluno, ""))
    End Sub


End Class
