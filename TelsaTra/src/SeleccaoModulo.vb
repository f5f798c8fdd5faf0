' Lists the modules to be assessed for a class and shift, and opens a module's grades when it is
' clicked. PopulateForm must run first, because it stores the identifiers in fields that the grid
' fill, the click handler and the year check all read. A click decides whether negative grades
' apply, records the module in ReportingHelper and passes everything to NotasPorModulo1.
Imports RecorrenteBLL.Helpers
Imports TelsaTraDAL.DAL
Imports TelsaTraDAL.DAL.CustomQuerys
Imports Telerik.Reporting.Processing
Imports Telerik.Reporting
Imports Gizmox.WebGUI.Common.Interfaces
Imports GalmelioMais.Auxilio
Imports GalmelioMais.Core.Web
Imports GalmelioDal
Imports GalmelioMais.Reporting.Components

Public Class SeleccaoModulo
    Private _idTurma As Integer
    Private _idProfessor As Integer
    Private _idOfertaTurno As Integer
    Private _idDisciplina As Integer
    Private _Disciplina As String

    Public Sub PopulateForm(ByVal idTurma As Integer, ByVal idProfessor As Integer, ByVal idOfertaTurno As Integer, ByVal idDisciplina As Integer, ByVal nomeDisciplina As String)
        ' These are kept in fields because the click handler runs later and needs the same class,
        ' shift and discipline.
        _idTurma = idTurma
        _idProfessor = idProfessor
        _idOfertaTurno = idOfertaTurno
        _idDisciplina = idDisciplina
        _Disciplina = nomeDisciplina

        FillDGSeleccaoModulo()
        ' Row heights are recomputed after filling, so module names that wrap (wrapping is enabled
        ' on load) get their full height.
        DGSeleccaoModulo.AutoResizeRows()
    End Sub

    Private Sub SeleccaoModulo_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load
        DGSeleccaoModulo.RowsDefaultCellStyle.WrapMode = Gizmox.WebGUI.Forms.DataGridViewTriState.True
        DGSeleccaoModulo.AutoResizeRows()
    End Sub

    Private Sub FillDGSeleccaoModulo()
        ' The grid is cleared first so that repeated PopulateForm calls do not add duplicate rows.
        DGSeleccaoModulo.Clear
        For Each modulo In New RecorrenteService.Services.AvaliacaoServiceNew().DaModulosAvaliarNaTurmaDisciplina(_idTurma, _idOfertaTurno)
            DGSeleccaoModulo.Rows.Add("Módulo " & modulo)
            ' The Tag keeps the bare module number, which the click handler reads back instead of
            ' parsing the displayed label.
            DGSeleccaoModulo.LastRow.Tag = modulo
        Next
        ' Sorting uses the displayed label text, so the order follows string comparison of those
        ' labels rather than the Tag numbers.
        DGSeleccaoModulo.Sort(dgtModulo, System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub DGSeleccaoModulo_CellBeginEdit(sender As System.Object, e As Gizmox.WebGUI.Forms.DataGridViewCellCancelEventArgs) Handles DGSeleccaoModulo.CellBeginEdit
    End Sub

    Private Sub DGSeleccaoModulo_CellClick(ByVal Sender As Object, ByVal e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGSeleccaoModulo.CellClick
        ' Negative row indexes come from header clicks, and those clicks are ignored.
        If e.RowIndex >= 0 Then
            Dim Modulo As Integer = DGSeleccaoModulo.Rows(e.RowIndex).Tag
            Dim ModuloNome As String = DGSeleccaoModulo.Rows(e.RowIndex).Cells(dgtModulo.Name).Value
            Dim usanegativas As Boolean = False

            ' Negative grades are considered only when the module belongs to the class's year;
            ' otherwise usanegativas stays False.
            If VerificaSeModuloOferecidoAno(Modulo, _idTurma) Then
                usanegativas = UserHelper.UsaAvaliacoesNegativas
            End If

            ' The module is stored in ReportingHelper beside the professor and class that
            ' MenuClassificacoes set there.
            ReportingHelper.Reporting_ModuloAvaliacoes = Modulo
            NotasPorModulo1.PopulateForm(ModuloNome, Modulo, _idTurma, _idOfertaTurno, _idDisciplina, usanegativas)
        End If
    End Sub

    Private Function VerificaSeModuloOferecidoAno(ByVal modulo As Integer, ByVal idTurma As Integer) As Boolean
        Dim oTurma As New Turma(idTurma)

        ' A class with GlobalX set accepts every module and skips the curriculum lookup.
        If oTurma.GlobalX Then
            Return True
        End If

        ' Finds the curricular matrix behind the stored _idOfertaTurno by joining shift to offer
        ' to matrix.
        Dim oMatrizCurricular = DB.Select().From(MatrizCurricular.Schema).
            InnerJoin(OfertaCurricular.Fk_MatrizCurricularColumn, MatrizCurricular.Pk_MatrizCurricularColumn).
            InnerJoin(OfertaTurno.Fk_OfertaCurricularColumn, OfertaCurricular.Pk_OfertaCurricularColumn).
            Where(OfertaTurno.Columns.Pk_OfertaTurno).IsEqualTo(_idOfertaTurno).
            ExecuteSingle(Of MatrizCurricular)()

        Dim colDis As New DistribuicaoCurricularCollection
        colDis.Where(DistribuicaoCurricular.Columns.Fk_MatrizCurricular, oMatrizCurricular.Pk_MatrizCurricular)
        colDis.Load()

        ' The number of distributions in the matrix decides how many three-module blocks exist.
        ' For example, with 3 distributions and Fk_Ano 15, module 5 returns True and module 2
        ' returns False.
        Select Case colDis.Count
            Case 1
                Return {1, 2, 3}.Contains(modulo)

            Case 2
                    Select Case oTurma.Fk_Ano
                        Case 14
                            Return {1, 2, 3}.Contains(modulo)

                        Case 15
                            Return {4, 5, 6}.Contains(modulo)
                    End Select

            Case 3
                    Select Case oTurma.Fk_Ano
                        Case 14
                            Return {1, 2, 3}.Contains(modulo)

                        Case 15
                            Return {4, 5, 6}.Contains(modulo)

                        Case 16
                            Return {7, 8, 9}.Contains(modulo)
                    End Select
            
        End Select

        ' This is reached when the count is not 1, 2 or 3, or when the Fk_Ano value has no block
        ' in that case, as with 2 distributions and Fk_Ano 16.
        Return False
    End Function
End Class
