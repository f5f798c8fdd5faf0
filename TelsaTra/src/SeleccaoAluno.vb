Imports Gizmox.WebGUI.Forms
Imports System.Drawing

''' <summary>
''' Lists the students of the teacher's class/discipline (AlunosLoader). Students who reached the
''' absence limit are shown in orange. Picking a row raises AlunoSelecionadoChanged.
''' </summary>
Public Class SeleccaoAluno
    Public Event AlunoSelecionadoChanged(ByVal Processo As Integer, ByVal IDMatricula As Integer)

    <System.ComponentModel.Browsable(False)> Public Property IDProfessor As Integer
    <System.ComponentModel.Browsable(False)> Public Property IDTurma As Integer
    <System.ComponentModel.Browsable(False)> Public Property IDDisciplina As Integer
    <System.ComponentModel.Browsable(False)> Public Property IDOfertaTurno As Integer
    <System.ComponentModel.Browsable(False)> Public Property Anolectivo As Integer
    ''' <summary>Process number of the selected student (0 when none).</summary>
    <System.ComponentModel.Browsable(False)> Public Property Processo As Integer
    <System.ComponentModel.Browsable(False)> Public Property ListaAlunos_LimiteFaltas As List(Of RecorrenteService.DALDTOs.DTOAlunoDisciplinasLimiteFaltas)

    Public Sub LoadForm_Mine()
        Cursor = Cursors.WaitCursor
        DGAlunos.Rows.Clear()
        Processo = 0
        Dim directorTurma As Boolean = New RecorrenteService.Services.TurmaService().VerificaDirectorTumaDaTurma(IDTurma, IDProfessor)
        Dim limite As New List(Of Integer)
        If ListaAlunos_LimiteFaltas IsNot Nothing Then limite = ListaAlunos_LimiteFaltas.Select(Function(x) x.FK_Aluno).ToList
        For Each a As Aluno In New AlunosLoader().LoadFrom(IDProfessor, IDTurma, IDDisciplina, IDOfertaTurno, directorTurma)
            Dim i As Integer = DGAlunos.Rows.Add(a.Numero, a.Nome, a.Idade, a.Situacao, a.Processo)
            DGAlunos.Rows(i).Tag = a
            If limite.Contains(a.FK_Aluno) Then DGAlunos.Rows(i).DefaultCellStyle.ForeColor = Color.Orange
        Next
        Cursor = Cursors.Default
    End Sub

    ''' <summary>Selects the first student and raises the event for it; nothing when the list is empty.</summary>
    Public Sub ColocaSeleccaoNoPrimeiroRegisto()
        If DGAlunos.Rows.Count = 0 Then Exit Sub
        DGAlunos.CurrentCell = DGAlunos.Rows(0).Cells(1)
        Selecciona(0)
    End Sub

    Private Sub Selecciona(linha As Integer)
        Dim a As Aluno = DGAlunos.Rows(linha).Tag
        Processo = a.Processo
        RaiseEvent AlunoSelecionadoChanged(a.Processo, a.FK_Matricula)
    End Sub

    Private Sub DGAlunos_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGAlunos.CellClick
        If e.RowIndex >= 0 Then Selecciona(e.RowIndex)
    End Sub
End Class
