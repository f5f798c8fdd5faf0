' Reads and writes module grades for enrolment lines. DaRegistoParaAvaliacao builds one
' RegistoAvaliacaoModulo per enrolment line of a class offering for a given module, saving a blank
' module row where none exists so each record has a row key to edit. GuardaAvaliacoes writes
' edited grades back, then recomputes discipline final classifications from the saved module
' grades.
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core.Extensions
Imports SubSonic
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs

Public Class GestorAvaliacoes

  ''' <summary>
  ''' Returns at most one record per enrolment line; a line without a row for nModulo gets a newly
  ''' saved LinhaMatriculaModulo, so this read also writes to the database.
  ''' </summary>
  Public Function DaRegistoParaAvaliacao(idOfertaTurno As Integer, nModulo As Integer) As List(Of RegistoAvaliacaoModulo)
    Dim l As New List(Of RegistoAvaliacaoModulo)

    Dim lMatriculas = (New LinhaMatriculaCollection()). _
                      Where(LinhaMatricula.Columns.Fk_OfertaTurno, idOfertaTurno). _
                      Load().GetList

    Dim lMatriculasRE As List(Of LinhaMatricula)
    lMatriculasRE = lMatriculas.FindAll(Function(x) {6, 7}.Contains(x.Fk_SituacaoMatricula))
    ' The left join keeps enrolment lines with no module rows, giving one row per line and module,
    ' or a single row with empty module columns.
    Dim dt As DataTable = TelsaTraDAL.DAL.DB.Select(Matricula.Columns.Fk_Aluno, LinhaMatricula.Columns.Pk_LinhaMatricula, LinhaMatriculaModulo.Columns.Pk_LinhaMatriculaModulo, LinhaMatriculaModulo.Columns.Fk_Modulo, LinhaMatriculaModulo.Columns.Nota, LinhaMatriculaModulo.Columns.Data).
        From(Matricula.Schema).
        InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
        LeftOuterJoin(LinhaMatriculaModulo.Fk_LinhaMatriculaColumn, LinhaMatricula.Pk_LinhaMatriculaColumn).
        Where(LinhaMatricula.Columns.Fk_OfertaTurno).IsEqualTo(idOfertaTurno).ExecuteDataSet.Tables(0)

    Dim lAlunos As List(Of Integer) = Data.DataTables.Distinct(dt, Matricula.Columns.Fk_Aluno)
    Dim lID As List(Of IdentAluno) = GalmelioDal.DALIDENT.DB.Select().From(IdentAluno.Schema).
                                      Where(IdentAluno.Columns.Pk_IdentAluno).In(lAlunos).ExecuteAsCollection(Of IdentAlunoCollection)().GetList

    ' Enrolment lines that already have a row for nModulo, so the main loop can drop their rows
    ' for other modules.
    Dim lComModulo As New HashSet(Of Integer)
    For Each r As DataRow In dt.Rows
      If Data.DataRows.Try(r, LinhaMatriculaModulo.Columns.Fk_Modulo, 0) = nModulo Then lComModulo.Add(Data.DataRows.Try(r, LinhaMatricula.Columns.Pk_LinhaMatricula, 0))
    Next
    Dim lVistas As New HashSet(Of Integer)

    For Each dr As DataRow In dt.Rows
      Dim IdLinhaMatricula As Integer = Data.DataRows.Try(dr, LinhaMatricula.Columns.Pk_LinhaMatricula, 0)
      Dim IDModuloLinhaMatricula As Integer = Data.DataRows.Try(dr, LinhaMatriculaModulo.Columns.Pk_LinhaMatriculaModulo, 0)
      Dim IDModulo As Integer = Data.DataRows.Try(dr, LinhaMatriculaModulo.Columns.Fk_Modulo, nModulo)
      Dim Nota As String = Data.DataRows.Try(dr, LinhaMatriculaModulo.Columns.Nota, "")
      Dim Data_ As Date = Data.DataRows.Try(dr, LinhaMatriculaModulo.Columns.Data, New Date(1900, 1, 1))
      If IdLinhaMatricula <> 0 Then
        If IDModulo <> nModulo Then
          If lComModulo.Contains(IdLinhaMatricula) Then Continue For
          IDModuloLinhaMatricula = 0
          IDModulo = nModulo
          Nota = ""
          Data_ = New Date(1900, 1, 1)
        End If
        ' A line with several other-module rows would otherwise be emitted once per row.
        If Not lVistas.Add(IdLinhaMatricula) Then Continue For
        If IDModuloLinhaMatricula = 0 Then
          Dim modLine As New LinhaMatriculaModulo With {.Fk_Modulo = nModulo, .Fk_LinhaMatricula = IdLinhaMatricula}
          modLine.Save()
          IDModuloLinhaMatricula = modLine.Pk_LinhaMatriculaModulo
        End If

        l.Add(New RegistoAvaliacaoModulo(IDModuloLinhaMatricula, IdLinhaMatricula, IDModulo, Nota, Data_))
      End If
    Next

    Return l
  End Function

  Public Sub GuardaAvaliacoes(lista As List(Of DTOAvaliacaoNew))
    ' lDist supplies the discipline keys whose final classification is recomputed after the module
    ' grades are saved.
    Dim lDist = lista.Distinct("Fk_HabDisciplina")

    Dim waux As New HabilitacoesRecorrenteDisciplinasModuloCollection

    For Each dto_l In lista
      Dim ob As New HabilitacoesRecorrenteDisciplinasModulo(dto_l.Pk_HabilitacaoModulo)

      ob.Nota = dto_l.Nota
      ob.DataNota = dto_l.DataNota
      ob.Fk_Alinea = dto_l.Fk_Alinea

      waux.Add(ob)
    Next
    waux.BatchSave()

    ' Reloaded after BatchSave so the average sees the grades just written plus the untouched
    ' modules of the same disciplines.
    Dim lCol = TelsaTraDAL.DAL.DB.Select().From(HabilitacoesRecorrenteDisciplinasModulo.Schema).
               Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas).In(lDist).
               ExecuteAsCollection(Of HabilitacoesRecorrenteDisciplinasModuloCollection)().GetList

    Dim waux_notas As New HabilitacoesRecorrenteDisciplinaCollection

    For Each disc In lDist
      Dim lDisc = lCol.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disc)

      ' A final classification is written only when no module of the discipline still has a zero
      ' grade.
      If lDisc.FindAll(Function(x) x.Nota <> 0).Count = lDisc.Count Then
        ' Mean rounded half away from zero, e.g. grades 10 and 11 give 10.5, stored as 11.
        Dim NotaFinal As Double = Math.Round((lDisc.Sum(Function(x) x.Nota) / lDisc.Count), 0, MidpointRounding.AwayFromZero)

        Dim o As New HabilitacoesRecorrenteDisciplina(disc)
        o.ClassificacaoFinal = NotaFinal
        waux_notas.Add(o)
      End If
    Next
    waux_notas.BatchSave()
  End Sub

  ''' <summary>
  ''' One module grade for an enrolment line; Nota is empty and Data is 1 Jan 1900 when the line had
  ''' no row for the module.
  ''' </summary>
  Public Class RegistoAvaliacaoModulo

    Public Sub New(IDLinhaMatriculaModulo As Integer, IDLinhaMatricula As Integer, IDModulo As Integer, Nota As String, Data As Date)
      Me.IDLinhaMatriculaModulo = IDLinhaMatriculaModulo
      Me.IDLinhaMatricula = IDLinhaMatricula
      Me.IDModulo = IDModulo
      Me.Nota = Nota
      Me.Data = Data
    End Sub

    Public Property IDLinhaMatriculaModulo As Integer
    Public Property IDLinhaMatricula As Integer
    Public Property IDModulo As Integer
    Public Property Nota As String
    Public Property Data As Date
  End Class
End Class
