' Builds and saves the list of disciplines in a course's curriculum matrix, along with each
' discipline's maximum hour load for years 1 to 3. GetDisciplinas reads the course's matrix rows.
' It then fetches their disciplines and yearly distributions in two batch IN queries and joins
' them in memory. Loads travel as text, with "--" standing for zero or for no row, and SaveCargas
' turns them back into numbers on distribution rows that already exist. SaveAtivo writes only the
' active flag of each matrix row.
Imports GalmelioMais.Core.Extensions.Collections

Imports GalmelioMais.Core.Extensions.Collections.Lists
Imports TelsaTraDAL.DAL
Imports SubSonic

''' <summary>
''' Operacoes sobre as disciplinas de um determinado curso.
''' </summary>
Public Class GestorDeDisciplinasCurso

  ''' <summary>
  ''' Mapeia as disciplinas que o curso possui
  ''' </summary>
  ''' <param name="idCurso"></param>
  ''' <returns></returns>
  Public Function GetDisciplinas(ByVal idCurso As Integer) As List(Of DisciplinaCurso)

    Dim lRet As New List(Of DisciplinaCurso)

    Dim lMatriz As List(Of MatrizCurricular) = New MatrizCurricularCollection() _
                                        .Where(MatrizCurricular.Columns.Fk_Curso, idCurso).Load().GetList()

    'carga das disciplinas
    Dim idsDisp = lMatriz.Distinct(MatrizCurricular.Columns.Fk_Disciplina)

    ' Loading everything up front lets the loop below use in-memory lookups instead of one query
    ' per matrix row.
    Dim lDisciplinas As List(Of Disciplina) = New DisciplinaCollection().Where(Disciplina.Columns.Pk_Disciplina, Comparison.In, idsDisp) _
                                    .Load().GetList()

    ' carga das disciplinas (ANO)
    Dim lDistribs = lMatriz.Distinct(MatrizCurricular.Columns.Pk_MatrizCurricular)

    Dim lDist As List(Of DistribuicaoCurricular) = New DistribuicaoCurricularCollection() _
                                      .Where(DistribuicaoCurricular.Columns.Fk_MatrizCurricular, Comparison.In, lDistribs) _
                                      .Load().GetList()

    ' Rows are visited in Ordem order, and only rows with MatrizOficial set reach the result.
    For Each mx As MatrizCurricular In lMatriz.OrderBy(Function(x) x.Ordem)
      If mx.MatrizOficial Then

        Dim idDisc As Integer = mx.Fk_Disciplina

        Dim disc As Disciplina = lDisciplinas.Find(Function(x) x.Pk_Disciplina = idDisc)
        Dim dis10 As List(Of DistribuicaoCurricular) = lDist.FindAll(Function(x) x.Fk_MatrizCurricular = mx.Pk_MatrizCurricular)

        ' A year with no distribution row keeps "--".
        Dim car10 As String = "--", car11 As String = "--", car12 As String = "--"

        For Each distrib As DistribuicaoCurricular In dis10
          ' Only years 1, 2 and 3 are mapped, and other Ano values are ignored. If two rows share
          ' a year, the later one wins. A load of 0 becomes "--", and a load of 4 becomes "4".
          Select Case distrib.Ano
            Case 1
              car10 = If(distrib.CargaHorariaMaxima <> 0, distrib.CargaHorariaMaxima.ToString(), "--")
            Case 2
              car11 = If(distrib.CargaHorariaMaxima <> 0, distrib.CargaHorariaMaxima.ToString(), "--")
            Case 3
              car12 = If(distrib.CargaHorariaMaxima <> 0, distrib.CargaHorariaMaxima.ToString(), "--")
          End Select
        Next

        lRet.Add(New DisciplinaCurso With {
          .idMatriz = mx.Pk_MatrizCurricular, .idDisciplina = mx.Fk_Disciplina, .idGrupo = mx.Fk_GrupoOpcaoDisciplinar,
                 .disciplina = disc.NomeExtenso, .ativa = mx.Ativo, .ordem = mx.Ordem, .carga10 = car10,
                 .carga11 = car11, .carga12 = car12
                })
      End If
    Next

    Return lRet


  End Function

  Public Sub SaveCargas(ByVal lista As List(Of DisciplinaCurso))
    For Each disc As DisciplinaCurso In lista

      ' Unlike GetDisciplinas, this runs one query per list item.
      Dim lDist As List(Of DistribuicaoCurricular) = New DistribuicaoCurricularCollection() _
                                                          .Where(DistribuicaoCurricular.Columns.Fk_MatrizCurricular, disc.idMatriz) _
                                                          .Load().GetList()

      ' Find takes the first row for each year. A year without a row is not created, so any load
      ' entered for it is discarded.
      Dim d1 As DistribuicaoCurricular = lDist.Find(Function(x) x.Ano = 1)
      Dim d2 As DistribuicaoCurricular = lDist.Find(Function(x) x.Ano = 2)
      Dim d3 As DistribuicaoCurricular = lDist.Find(Function(x) x.Ano = 3)

      If d1 IsNot Nothing Then
        ' "--" is how GetDisciplinas shows a load of 0: Val reads it back as 0.
        d1.CargaHorariaMaxima = CInt(Val(disc.carga10))
        d1.Save()
      End If

      If d2 IsNot Nothing Then
        d2.CargaHorariaMaxima = CInt(Val(disc.carga11))
        d2.Save()
      End If

      If d3 IsNot Nothing Then
        d3.CargaHorariaMaxima = CInt(Val(disc.carga12))
        d3.Save()
      End If

    Next

  End Sub

  Public Sub SaveAtivo(ByVal lDisciplinas As List(Of DisciplinaCurso))
    For Each disc As DisciplinaCurso In lDisciplinas
      ' Each matrix row is built from idMatriz and saved with only Ativo set from the item.
      Dim mx As New MatrizCurricular(disc.idMatriz)
      mx.Ativo = disc.ativa
      mx.Save()
    Next
  End Sub

#Region "classes"

  ''' <summary>
  ''' carga10, carga11 and carga12 hold the year 1, 2 and 3 loads as text, so strings from
  ''' GetDisciplinas can be edited and passed straight back to SaveCargas.
  ''' </summary>
  Public Class DisciplinaCurso
    Public Property idMatriz As Integer
    Public Property idDisciplina As Integer
    Public Property idGrupo As Integer
    Public Property disciplina As String
    Public Property ativa As Boolean
    Public Property ordem As Integer
    Public Property carga10 As String
    Public Property carga11 As String
    Public Property carga12 As String
  End Class

#End Region

End Class
