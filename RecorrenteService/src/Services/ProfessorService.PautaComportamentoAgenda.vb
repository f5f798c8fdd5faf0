' Serves a teacher's daily work. It lists the students a teacher has in a class and discipline,
' and it saves and lists behaviour records per enrolment. It also reads, creates and deletes
' agenda entries for a class on a given day, saves lesson summaries and renumbers them, and lists
' pedagogical team minutes with their agenda items and extra members. Reads either run a SubSonic
' query directly or build its SQL text and append WHERE/ORDER BY clauses by hand; writes load an
' entity by key, set its fields and call Save. Summary numbers written by GavaSumarioProfessor are
' later overwritten by GravaNumeracaoSumarios, which recounts them by date and period.
Imports GalmelioDal
Imports TelsaTraDAL
Imports TelsaTraDAL.DAL
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Extensions

Namespace Services
  Partial Public Class ProfessorService

#Region "Consulta Pauta"
    ''' <summary>
    ''' Returns one DTO per enrolment line of the teacher's turno in the class and discipline,
    ''' joined from ProfessorTurno through OfertaTurno, OfertaCurricular, MatrizCurricular and
    ''' Disciplina to LinhaMatricula, Matricula and SituacaoMatricula. Every selected column is a
    ''' GroupBy aggregate, so identical joined rows collapse into one, as with DISTINCT. Name, age
    ''' and process come from a separate Entidade load per student.
    ''' </summary>
    Public Function DaListaAlunosProfessor(IDProfessor As Integer, IDTurma As Integer, IDDisciplina As Integer, IDOfertaTurno As Integer, periodo As Integer, Optional dataSumario As Date = Nothing) As List(Of DTOAlunosDaDisciplinaDoProfessor)

      Dim lres As New List(Of DTOAlunosDaDisciplinaDoProfessor)

      Dim sq = DB.Select(
        New SubSonic.Aggregate(Matricula.NumeroOrdemTurmaColumn, "NumeroOrdem", SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(Matricula.Fk_AlunoColumn, "IDAluno", SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(SituacaoMatricula.AbreviaturaColumn, "Situacao", SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(Matricula.Pk_MatriculaColumn, "IDMatricula", SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(LinhaMatricula.Pk_LinhaMatriculaColumn, "IDLinhaMatricula", SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(OfertaTurno.NumeroColumn, "NumeroTurno", SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(ProfessorTurno.Fk_ProfessorColumn, SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(OfertaCurricular.Fk_TurmaColumn, SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(Disciplina.Pk_DisciplinaColumn, SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(MatrizCurricular.Fk_GrupoOpcaoDisciplinarColumn, "Fk_GrupoOpcaoDisciplinar", SubSonic.AggregateFunction.GroupBy),
        New SubSonic.Aggregate(OfertaTurno.Pk_OfertaTurnoColumn, SubSonic.AggregateFunction.GroupBy)).
      From(ProfessorTurno.Schema).
      InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, ProfessorTurno.Fk_OfertaTurnoColumn).
      InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
      InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
      InnerJoin(Disciplina.Pk_DisciplinaColumn, MatrizCurricular.Fk_DisciplinaColumn).
      InnerJoin(LinhaMatricula.Fk_OfertaTurnoColumn, OfertaTurno.Pk_OfertaTurnoColumn).
      InnerJoin(Matricula.Pk_MatriculaColumn, LinhaMatricula.Fk_MatriculaColumn).
      InnerJoin(SituacaoMatricula.Pk_SituacaoMatriculaColumn, LinhaMatricula.Fk_SituacaoMatriculaColumn)

      ' An IDOfertaTurno of 0 means no turno filter, so every turno of the teacher in that class
      ' and discipline is included; any other value restricts the list to that one turno. Both
      ' branches drop rows whose situation abbreviation matches the pattern "NF" and keep only
      ' enrolments whose Presencial is nonzero.
      If IDOfertaTurno = 0 Then
        sq = sq.Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).
          And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).
          And(Disciplina.Columns.Pk_Disciplina).IsEqualTo(IDDisciplina).
          And(SituacaoMatricula.Columns.Abreviatura).NotLike("NF").
          And(Matricula.Columns.Presencial).IsNotEqualTo(0)
      Else

        sq = sq.Where(ProfessorTurno.Columns.Fk_Professor).IsEqualTo(IDProfessor).
          And(OfertaCurricular.Columns.Fk_Turma).IsEqualTo(IDTurma).
          And(Disciplina.Columns.Pk_Disciplina).IsEqualTo(IDDisciplina).
          And(OfertaTurno.Columns.Pk_OfertaTurno).IsEqualTo(IDOfertaTurno).
          And(SituacaoMatricula.Columns.Abreviatura).NotLike("NF").
          And(Matricula.Columns.Presencial).IsNotEqualTo(0)
      End If

      ' The optional date defaults to Date's Nothing (year 1), which skips this filter; the Year >
      ' 1900 test also skips placeholder dates from 1900 or earlier. When applied, only enrolments
      ' dated on or before the summary date are listed.
      If dataSumario <> Nothing AndAlso dataSumario.Year > 1900 Then
        sq = sq.And(Matricula.Columns.DataMatricula).IsLessThanOrEqualTo(dataSumario.ToSqlDate)
      End If

      ' Loaded once outside the loop because every row needs the same Fk_Ano for the situation
      ' lookup.
      Dim t As New DAL.Turma(IDTurma)

      Dim ds = sq.ExecuteDataSet()

      For Each row As DataRow In ds.Tables(0).Rows
        ' One Entidade load per row, so the cost grows with the number of students.
        Dim e As New Entidade
        e.LoadAluno(CInt(row("IDAluno")))
        ' Falls back to 0 when the row has no usable option group value, and that 0 is what
        ' GetSitacao then receives.
        Dim idGrupoOpcao As Integer = row.Try(MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar, 0)
        ' The Integer result is tested directly by If, so any nonzero value counts as True. For
        ' example, a result of 5 replaces the abbreviation with that of SituacaoMatricula 5. A
        ' result of 0 keeps the abbreviation read from the enrolment line.
        Dim sit As Integer = SituacaoModuloService.GetSitacao(CInt(row("IDAluno")), IDDisciplina, idGrupoOpcao, t.Fk_Ano, periodo)
        Dim strSit As String = CStr(row("Situacao"))
        If sit Then
          strSit = New SituacaoMatricula(sit).Abreviatura
        End If

        lres.Add(New DTOAlunosDaDisciplinaDoProfessor(CInt(row("NumeroOrdem")), CInt(row("IDAluno")), e.Nome, e.Idade, strSit, e.Processo, CInt(row("IDMatricula")), CInt(row("IDLinhaMatricula")), CInt(row("NumeroTurno"))))
      Next

      Return lres

    End Function

#End Region

#Region "Consulta Perfil"

    ''' <summary>
    ''' Loads the record with IDMatriculaComportamento, overwrites every listed field and saves.
    ''' Data arrives as text and CDate converts it using the current culture, so text that isn't a
    ''' valid date throws before anything is saved.
    ''' </summary>
    Public Sub GravaMatriculaComportamentoAluno(IDMatriculaComportamento As Integer, IDMatricula As Integer, IDProfessor As Integer, IDDisciplina As Integer, IDTurma As Integer, Data As String, Grau As Integer, Comportamento As String)

      Dim p As New MatriculaComportamentoAluno(IDMatriculaComportamento)
      With p
        .Fk_Matricula = IDMatricula
        .Comportamento = Comportamento
        .Grau = Grau
        .Data = CDate(Data)
        .Fk_Professor = IDProfessor
        .Fk_Disciplina = IDDisciplina
        .Fk_Turma = IDTurma
        .Save()
      End With

    End Sub

#End Region

    ''' <summary>
    ''' Returns every behaviour record of one enrolment, oldest first. Each record carries its date,
    ''' a separate time string, the teacher's short name and the discipline's full name.
    ''' </summary>
    Public Function DaListaComportamentosAluno(IDMatricula As Integer) As List(Of DTOComportamentoAlunoMatricula)


      Dim ListaPerfis As New List(Of DTOComportamentoAlunoMatricula)
      Dim ds As New DataSet
      ds = DB.Select(MatriculaComportamentoAluno.Columns.Pk_MatriculaComportamentoAluno,
                     MatriculaComportamentoAluno.Columns.Fk_Matricula,
                     MatriculaComportamentoAluno.Columns.Comportamento,
                     MatriculaComportamentoAluno.Columns.Grau,
                     MatriculaComportamentoAluno.Columns.Data,
                     MatriculaComportamentoAluno.Columns.Fk_Professor,
                     MatriculaComportamentoAluno.Columns.Fk_Disciplina).
                     From(MatriculaComportamentoAluno.Schema).
                     Where(MatriculaComportamentoAluno.Columns.Fk_Matricula).IsEqualTo(IDMatricula).
                     OrderAsc(MatriculaComportamentoAluno.Columns.Data).ExecuteDataSet()

      ' Distinct teacher keys are collected first so all teachers load in one IN query rather than
      ' one query per row. Each row then looks its teacher up in memory.
      Dim ProfessoresDT As List(Of Integer) = DataTables.Distinct(ds.Tables(0), MatriculaComportamentoAluno.Columns.Fk_Professor)
      Dim ProfessoresList = (New DALIDENT.ProfessorCollection).
          Where(DALIDENT.Professor.Columns.Pk_Professor, SubSonic.Comparison.In, ProfessoresDT).Load.GetList

      For Each row As DataRow In ds.Tables(0).Rows

        ' The discipline is still loaded once per row.
        Dim objDisciplina As New Disciplina(CInt(row("FK_Disciplina")))
        Dim hora As String = ""
        ' The date is turned into text and split on spaces. When there are exactly two parts, for
        ' example text ending in " 10:15:00", the second part becomes hora ("10:15:00"). Text with
        ' no space, or with extra parts such as an AM/PM suffix, leaves hora empty.
        Dim LeData() As String = Split(CStr(row("Data")), " ")
        If LeData.Length = 2 Then
          hora = LeData(1)
        End If

        Dim IDProfessor As Integer = row.Try(MatriculaComportamentoAluno.Columns.Fk_Professor, 0)
        ' A teacher key with no matching teacher, including the fallback 0, gives an empty name
        ' rather than an error.
        Dim P = ProfessoresList.Find(Function(x) x.Pk_Professor = IDProfessor)


        ListaPerfis.Add(New DTOComportamentoAlunoMatricula(CInt(row("Pk_MatriculaComportamentoAluno")), CInt(row("Fk_Matricula")), CStr(row("Comportamento")), CInt(row("Grau")),
                                                           UtilService.CDateMinha(CStr(row("Data")), True), hora, IDProfessor, If(P Is Nothing, "", P.NomeReduzido), CInt(row("FK_Disciplina")), objDisciplina.NomeExtenso))
      Next


      Return ListaPerfis


    End Function

    ''' <summary>
    ''' Lists the class's agenda entries for one day, ordered by discipline name. The select is
    ''' built as SQL text and the filter is appended as a string.
    ''' </summary>
    Public Function DaDadosAgendaProfessorDia(Dia As Date, IDTurma As Integer, IDEscola As Integer, AnoLectivo As Integer) As List(Of DTOAgendaProfessor)


      Dim ListaAgenda As New List(Of DTOAgendaProfessor)
      Dim strSql As String = DB.Select(ProfessorAgenda.Columns.Descricao,
                                    ProfessorAgenda.Columns.Pk_ProfessorAgenda,
                                    Disciplina.Columns.NomeExtenso,
                                    ProfessorAgenda.Columns.Data,
                                    ProfessorAgenda.Columns.Fk_Turma,
                                    ProfessorAgenda.Columns.Fk_Professor,
                                    ProfessorAgenda.Columns.Fk_Disciplina,
                                    ProfessorAgenda.Columns.HoraInicio,
                                    ProfessorAgenda.Columns.HoraTermo,
                                    ProfessorAgenda.Columns.Descricao,
                                    ProfessorAgenda.Columns.CreatedOn).From(ProfessorAgenda.Schema).
                                    InnerJoin(Disciplina.Pk_DisciplinaColumn, ProfessorAgenda.Fk_DisciplinaColumn).BuildSqlStatement

      ' The class id goes in as the @idturma parameter, while the day is embedded as dd-MM-yyyy
      ' text. CONVERT style 105 reads text in that same day-month-year order. The converted value
      ' is midnight of that day, so the equality only matches rows whose Data holds no time part.
      strSql += "WHERE(" + ProfessorAgenda.Columns.Fk_Turma + " = @idturma) AND (" + ProfessorAgenda.Columns.Data + " = CONVERT(DATETIME,'" & Dia.ToString("dd-MM-yyyy") & "',105)) "
      strSql += "ORDER BY " + Disciplina.Columns.NomeExtenso

      Dim dt = SQL.Q(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, strSql, SQL.Parameter(Of Integer)("idturma", IDTurma))

      For Each row As DataRow In dt.Rows

        ' Missing or null columns become 0, empty text, or the current time for the two date
        ' fields.
        ListaAgenda.Add(New DTOAgendaProfessor(row.Try(ProfessorAgenda.Columns.Pk_ProfessorAgenda, 0),
                                                       row.Try(Of String)(Disciplina.Columns.NomeExtenso, ""),
                                                       row.Try(ProfessorAgenda.Columns.Fk_Disciplina, 0),
                                                       row.Try(ProfessorAgenda.Columns.Fk_Professor, 0),
                                                       row.Try(Of String)(ProfessorAgenda.Columns.Descricao, ""),
                                                       row.Try(ProfessorAgenda.Columns.Fk_Turma, 0),
                                                       row.Try(Of Date)(ProfessorAgenda.Columns.Data, Now),
                                                       row.Try(Of String)(ProfessorAgenda.Columns.HoraInicio, ""),
                                                       row.Try(Of String)(ProfessorAgenda.Columns.HoraTermo, ""),
                                                       row.Try(Of Date)(ProfessorAgenda.Columns.CreatedOn, Now)))

      Next

      Return ListaAgenda
    End Function
    ''' <summary>
    ''' Creates a new entry from key 0 with class, teacher, discipline, lesson period and day.
    ''' Description and hours are left unset here.
    ''' </summary>
    Public Sub GravaMarcacaoAgendaProfessor(Dia As Date, IDTurma As Integer, IDDisciplina As Integer, IDProfessor As Integer, IDTempo As Integer)

      Dim pa As New ProfessorAgenda(0)
      pa.Fk_Turma = IDTurma
      pa.Fk_Professor = IDProfessor
      pa.Fk_Disciplina = IDDisciplina
      pa.Fk_AnoLectivoTempoLectivo = IDTempo
      pa.Data = Dia
      pa.Save()


    End Sub
    ''' <summary>
    ''' Deletes the agenda entry with that key.
    ''' </summary>
    Public Sub ApagaMarcacaoAgendaProfessor(IDProfessorAgenda As Integer)

      ProfessorAgenda.Delete(IDProfessorAgenda)

    End Sub
    ''' <summary>
    ''' Saves a lesson summary and returns its key. A start log entry is written first, and its id
    ''' is passed to the end log along with the saved key once both saves finish.
    ''' </summary>
    Public Function GavaSumarioProfessor(IDSumario As Integer, FK_Professor As Integer,
                                  DataSumario As DateTime, FK_TempoLectivo As Integer,
                                  FK_Turma As Integer, FK_OfertaTurno As Integer,
                                  FK_Disciplina As Integer, NumeroSumario As Integer,
                                  DescricaoSumario As String, HoraInicio As String, HoraFim As String,
                                  AulasConjuntas As String, IDUtilizador As Integer, TipoUtilizador As String, EnderecoIP As String) As Integer

      Dim idlog = RegistaLogSumarioInicial(IDSumario, IDUtilizador, TipoUtilizador, EnderecoIP)

      Dim ps As New ProfessorSumario(IDSumario)
      ps.Fk_Professor = FK_Professor
      ps.DataSumario = DataSumario
      ps.Fk_TempoLectivo = FK_TempoLectivo
      ps.Fk_Turma = FK_Turma
      ps.Fk_OfertaTurno = FK_OfertaTurno
      ps.Fk_Disciplina = FK_Disciplina
      ps.NumeroSumario = NumeroSumario
      ps.DescricaoSumario = DescricaoSumario
      ' DataGravacao holds the summary date only until the second save below replaces it.
      ps.DataGravacao = DataSumario
      ps.HoraInicio = HoraInicio
      ps.HoraFim = HoraFim
      ps.SumarioAulasConjuntas = AulasConjuntas
      ps.Save()

      ' The record is reloaded by the key the first save produced, so ModifiedOn holds the stored
      ' value. Copying it into DataGravacao and saving again leaves the recording date equal to
      ' that first save's timestamp.
      Dim ps2 As New ProfessorSumario(ps.Pk_ProfessorSumario)
      ps2.DataGravacao = ps2.ModifiedOn
      ps2.Save()

      RegistaLogSumarioFinal(idlog, ps.Pk_ProfessorSumario)

      Return ps.Pk_ProfessorSumario

    End Function
    ''' <summary>
    ''' Renumbers the class's summaries in one discipline, within the date range and the given
    ''' turnos, as 1, 2, 3… by date and then by lesson period.
    ''' </summary>
    Public Sub GravaNumeracaoSumarios(DataInicio As DateTime, DataFim As DateTime, IDProfessor As Integer, ListaIDOfertaTurno As List(Of Integer), IDDisciplina As Integer, IDTurma As Integer)

      Dim strIN As String = UtilService.BuildIN(ListaIDOfertaTurno, "")
      Dim strSql As String = DB.Select(ProfessorSumario.Columns.Pk_ProfessorSumario,
                   ProfessorSumario.Columns.DataSumario,
                   AnoLectivoTempoLectivo.Columns.Tempo,
                   AnoLectivoTempoLectivo.Columns.HoraInicio,
                   AnoLectivoTempoLectivo.Columns.HoraTermo,
                   ProfessorSumario.Columns.NumeroSumario,
                   ProfessorSumario.Columns.DescricaoSumario,
                   ProfessorSumario.Columns.DataGravacao,
                   ProfessorSumario.Columns.Fk_Professor).From(ProfessorSumario.Schema).
 InnerJoin(AnoLectivoTempoLectivo.Pk_AnoLectivoTempoLectivoColumn, ProfessorSumario.Fk_TempoLectivoColumn).BuildSqlStatement

      ' The dates are embedded as dd-MM-yyyy with style 105, so both bounds are midnight values
      ' and BETWEEN includes them. The turno list is inserted as the IN text built above.
      strSql += "WHERE (" & ProfessorSumario.Columns.Fk_Disciplina & " = " & IDDisciplina & ") AND (" & ProfessorSumario.Columns.DataSumario & " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) AND (" & ProfessorSumario.Columns.Fk_OfertaTurno & " IN " & strIN & ") AND (" & ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") "
      ' The order decides the numbers. For example, two summaries on one day in periods 2 and 1,
      ' plus one on a later day, become 2, 1 and 3 respectively.
      strSql += "ORDER BY " & ProfessorSumario.Columns.DataSumario & " ASC, " & AnoLectivoTempoLectivo.Columns.Tempo & " ASC"

      Dim dsSumarios = (New UtilService).GetDataSet(SQL.GetConnectionString([Shared].BdItem.RecorrenteDB), strSql)
      Dim contador As Integer = 0
      For Each row As DataRow In dsSumarios.Tables(0).Rows

        contador += 1

        ' Each summary is reloaded and saved on its own, so there is one save per row, and an
        ' error part-way leaves earlier rows already renumbered.
        Dim ps As New ProfessorSumario(CInt(row("Pk_ProfessorSumario")))
        ps.NumeroSumario = contador
        ps.Save()

      Next

    End Sub

#Region "Equipas Pedagogicas"

    ''' <summary>
    ''' Lists a class's minutes oldest first. President and secretary names come from two teacher
    ''' loads per row.
    ''' </summary>
    Public Function DaListaActasEquipaPedagogica(IDTurma As Integer) As List(Of DTOActasEquipaPedagogica)

      Dim listaActas As New List(Of DTOActasEquipaPedagogica)
      Dim ds = DB.Select.From(EquipaPedagogicaActa.Schema).
        Where(EquipaPedagogicaActa.Columns.Fk_Turma).IsEqualTo(IDTurma).OrderAsc(EquipaPedagogicaActa.Columns.Data).
        ExecuteDataSet()

      For Each row As DataRow In ds.Tables(0).Rows

        Dim p As New DALIDENT.Professor(row("FK_Presidente"))
        Dim s As New DALIDENT.Professor(row("FK_Secretario"))

        Dim Bloqueio As Boolean = False
        ' A null ActaBloqueada counts as not locked.
        If row("ActaBloqueada") IsNot DBNull.Value Then
          Bloqueio = CBool(row("ActaBloqueada"))
        End If

        listaActas.Add(New DTOActasEquipaPedagogica(CInt(row("Pk_EquipaPedagogicaActas")), CStr(row("Data")), CStr(row("Hora")), CInt(row("FK_Presidente")), p.Nome, CInt(row("FK_Secretario")), s.Nome, Bloqueio))

      Next

      Return listaActas

    End Function
    ''' <summary>
    ''' Returns the agenda items of one minutes record, in the order the database returns them,
    ''' since no ordering is requested.
    ''' </summary>
    Public Function DaListaActasOrdemTrabalhos(IDActa As Integer) As List(Of DTOActasOrdemTrabalho)

      Dim listaOrdens As New List(Of DTOActasOrdemTrabalho)

      Dim ds = DB.Select.From(EquipaPedagogicaActasOrdemTrabalho.Schema).
        Where(EquipaPedagogicaActasOrdemTrabalho.Columns.Fk_EquipaPedagogicaActas).IsEqualTo(IDActa).ExecuteDataSet()

      For Each row As DataRow In ds.Tables(0).Rows

        listaOrdens.Add(New DTOActasOrdemTrabalho(CInt(row("PK_EquipaPedagogicaActasOrdemTrabalhos")), CStr(row("OrdemTrabalhos"))))

      Next

      Return listaOrdens

    End Function
    ''' <summary>
    ''' Returns the extra members recorded for one minutes record, ordered by discipline text. The
    ''' member is kept as stored text rather than as a teacher key.
    ''' </summary>
    Public Function DaListaActasOutrosElementos(IDActa As Integer) As List(Of DTOActasOutrosElementos)

      Dim lista As New List(Of DTOActasOutrosElementos)

      Dim ds = DB.Select.From(EquipaPedagogicaActasOutrosElemento.Schema).
        Where(EquipaPedagogicaActasOutrosElemento.Columns.Fk_EquipaPedagogicaActas).IsEqualTo(IDActa).
        OrderAsc(EquipaPedagogicaActasOutrosElemento.Columns.Disciplina).ExecuteDataSet()

      For Each row As DataRow In ds.Tables(0).Rows

        lista.Add(New DTOActasOutrosElementos(CInt(row("PK_EquipaPedagogicaActasOutrosElementos")), CStr(row("Disciplina")), CStr(row("Professor"))))

      Next

      Return lista

    End Function

#End Region


  End Class
End Namespace
