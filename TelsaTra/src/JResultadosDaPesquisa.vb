''' <summary>
''' Lists the students a search found (set ListaResultados, then PopulateForm): process, the display name (with the
''' lines that tell why the row matched, each row as tall as its lines), year and class; double-clicking one
''' hands it back through AlunoClicado (student, name, class) and AlunoClicadoParaMatricula (the
''' whole search row).
''' </summary>
Public Class JResultadosDaPesquisa
    Public Event AlunoClicado(ByVal IDAluno As Integer, ByVal NomeAluno As String, ByVal IDTurma As Integer)
    Public Event AlunoClicadoParaMatricula(ByVal Aluno As RecorrenteService.DALDTOs.DTOProcuraAlunos)

    <System.ComponentModel.Browsable(False)> Public Property ListaResultados As List(Of RecorrenteService.DALDTOs.DTOProcuraAlunos)

    Public Sub PopulateForm()
        DGResultados.Rows.Clear()
        If ListaResultados Is Nothing Then Exit Sub
        Me.Text = "Resultados da Pesquisa (" & ListaResultados.Count & ")"
        For Each a As RecorrenteService.DALDTOs.DTOProcuraAlunos In ListaResultados
            Dim i As Integer = DGResultados.Rows.Add(a.Processo, a.Nome, a.Ano, a.Turma)
            DGResultados.Rows(i).Tag = a
        Next
        DGResultados.AutoResizeRows()
    End Sub

    Private Sub DGResultados_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGResultados.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim a As RecorrenteService.DALDTOs.DTOProcuraAlunos = DGResultados.Rows(e.RowIndex).Tag
        Me.Close()
        Me.Dispose()
        RaiseEvent AlunoClicado(a.PK_Aluno, a.NomeAluno, a.FK_Turma)
        RaiseEvent AlunoClicadoParaMatricula(a)
    End Sub
End Class
