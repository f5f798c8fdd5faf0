' Answers schedule and summary ("sumário") questions for the professor service and records audit
' copies of summaries. The two schedule checks first resolve the curricular offering, either from
' the given OfertaTurno or from the first turno returned by CursoService for the discipline, class
' and professor. They then filter HorarioData rows by day, offering and class. Summary changes are
' logged in two steps: RegistaLogSumarioInicial stores the "before" values and returns the log
' key, and RegistaLogSumarioFinal later fills the "after" values on that same log row. The
' remaining methods read or update single summaries and look up professors.
Imports GalmelioDal
Imports TelsaTraDAL.DAL
Imports System.Web
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports System.Collections.Generic
Imports GalmelioMais.Core
Imports SubSonic

Namespace Services

    Partial Public Class ProfessorService

#Region "Sumário"

        ''' <summary>
        ''' Returns True only when a HorarioData row matches the day, the lesson slot's Tempo
        ''' number, the OfertaTurno, the class and the resolved curricular offering. Dia is expected
        ''' in dd-mm-yyyy text, because SQL Server CONVERT style 105 parses that format.
        ''' </summary>
        Public Function VerificaProfessorPodeFazerSumarioPeloHorario(ByVal Dia As String, ByVal IDTempo As Integer, ByVal IDProfessor As Integer, ByVal IDOfertaTurno As Integer, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer) As Boolean

            ' With no lesson slot there is nothing to match, so the method returns before any
            ' database access.
            If IDTempo = 0 Then
                Return False
            End If

            Dim IDOfertaCurricular As Integer = 0
            ' The query compares against the slot's Tempo value, not against IDTempo itself, so
            ' the slot record is loaded to read it.
            Dim tempo As New TelsaTraDAL.DAL.AnoLectivoTempoLectivo(IDTempo)

            ' IDOfertaTurno = 0 means the caller has no turno. The curricular offering is then
            ' taken from the first turno linked to the discipline, class and professor.
            ' IDProfessor is used only for this lookup.
            If IDOfertaTurno = 0 Then
                'tenho que ir buscar a oferta curricular a partir da disciplina, turma e professor
                Dim CService As New CursoService
                Dim ListaIDOfertaTurno As List(Of Integer) = CService.DaListaIDOfertaTurnoDisciplinaComTurnos(IDDisciplina, IDTurma, IDProfessor)
                ' If no turno is found, IDOfertaCurricular stays 0, and the filter then only
                ' matches rows stored with offering 0.
                If ListaIDOfertaTurno.Count > 0 Then
                    Dim OfertaTurno As New TelsaTraDAL.DAL.OfertaTurno(ListaIDOfertaTurno.Item(0))
                    IDOfertaCurricular = OfertaTurno.Fk_OfertaCurricular
                End If
            Else
                Dim OfertaTurno As New TelsaTraDAL.DAL.OfertaTurno(IDOfertaTurno)
                IDOfertaCurricular = OfertaTurno.Fk_OfertaCurricular
            End If

            Dim Sql As String = ""

            Sql = ""
            Sql = "SELECT " & TelsaTraDAL.DAL.HorarioData.Columns.Pk_HorarioDatas & " "
            Sql &= "FROM " & TelsaTraDAL.DAL.Tables.HorarioData & " "
            Sql &= "WHERE ("
            ' Single quotes in Dia are doubled so that the text stays a single SQL string literal.
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Data & " = CONVERT(DATETIME, '" & Replace(Dia, "'", "''") & "', 105)) AND ("
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.TempoLectivo & " = " & tempo.Tempo & ") AND ("
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Fk_OfertaTurno & " = " & IDOfertaTurno & ") AND ("
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Fk_Turma & " = " & IDTurma & ") AND ("
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Fk_OfertaCurricular & " = " & IDOfertaCurricular & ") "
            ' Grouping by the primary key returns one row per matching schedule entry, and only
            ' whether any row exists is used below.
            Sql &= "GROUP BY " & TelsaTraDAL.DAL.HorarioData.Columns.Pk_HorarioDatas

            ' This query gets its connection string from GalmelioMais.Core, while the other queries
            ' here use the SubSonic provider helper.
            Dim ds As DataSet = (New UtilService).GetDataSet(GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.[Shared].BdItem.TelsaTra), Sql)

            ' An empty result or a null key in the first row gives False. Any other first row
            ' gives True.
            If ds.Tables(0).Rows.Count = 0 Then
                Return False
            Else
                If ds.Tables(0).Rows(0)(0) Is DBNull.Value Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Function

        ''' <summary>
        ''' Returns each distinct TempoLectivo that has a HorarioData entry on the given day for the
        ''' turno, class and resolved curricular offering. Offering resolution is the same as in
        ''' VerificaProfessorPodeFazerSumarioPeloHorario. For example, stored rows with tempos 2, 2
        ''' and 3 yield the list 2, 3.
        ''' </summary>
        Public Function DaListaTemposLivresSumarioPeloHorario(ByVal Dia As String, ByVal IDProfessor As Integer, ByVal IDOfertaTurno As Integer, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer) As List(Of Integer)
            Dim ListaTemposLivres As New List(Of Integer)
            Dim IDOfertaCurricular As Integer = 0

            If IDOfertaTurno = 0 Then
                'tenho que ir buscar a oferta curricular a partir da disciplina, turma e professor
                Dim CService As New CursoService
                Dim ListaIDOfertaTurno As List(Of Integer) = CService.DaListaIDOfertaTurnoDisciplinaComTurnos(IDDisciplina, IDTurma, IDProfessor)
                If ListaIDOfertaTurno.Count > 0 Then
                    Dim OfertaTurno As New TelsaTraDAL.DAL.OfertaTurno(ListaIDOfertaTurno.Item(0))
                    IDOfertaCurricular = OfertaTurno.Fk_OfertaCurricular
                End If
            Else
                Dim OfertaTurno As New TelsaTraDAL.DAL.OfertaTurno(IDOfertaTurno)
                IDOfertaCurricular = OfertaTurno.Fk_OfertaCurricular
            End If

            Dim Sql As String = ""

            Sql = ""
            Sql = "SELECT " & TelsaTraDAL.DAL.HorarioData.Columns.TempoLectivo & " "
            Sql &= "FROM " & TelsaTraDAL.DAL.Tables.HorarioData & " "
            Sql &= "WHERE ("
            ' Same dd-mm-yyyy style 105 conversion and quote doubling as in the single-slot check.
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Data & " = CONVERT(DATETIME, '" & Replace(Dia, "'", "''") & "', 105)) AND ("
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Fk_OfertaTurno & " = " & IDOfertaTurno & ") AND ("
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Fk_OfertaCurricular & " = " & IDOfertaCurricular & ") AND ("
            Sql &= TelsaTraDAL.DAL.HorarioData.Columns.Fk_Turma & " = " & IDTurma & ") "
            ' GROUP BY on the slot column removes duplicates, so each tempo appears once in the
            ' list.
            Sql &= "GROUP BY " & TelsaTraDAL.DAL.HorarioData.Columns.TempoLectivo

            Dim ds As DataSet = (New UtilService).GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, Sql)

            ' An empty result set gives an empty list, not Nothing.
            For Each dr As DataRow In ds.Tables(0).Rows
                ListaTemposLivres.Add(CInt(dr("TempoLectivo")))
            Next

            Return ListaTemposLivres

        End Function

        ''' <summary>
        ''' Grouping ProfessorTurno rows by professor yields one row per distinct professor on the
        ''' turno. Two rows for the same professor therefore count as one, and the result is False.
        ''' </summary>
        Public Function VerificaTurnoTemMaisQueUmProfessor(ByVal IDOfertaTurno As Integer) As Boolean

            Dim QRY As SqlQuery = TelsaTraDAL.DAL.DB.Select(New Aggregate(TelsaTraDAL.DAL.ProfessorTurno.Fk_ProfessorColumn, AggregateFunction.GroupBy)).From(TelsaTraDAL.DAL.ProfessorTurno.Schema) _
                .Where(TelsaTraDAL.DAL.ProfessorTurno.Columns.Fk_OfertaTurno).IsEqualTo(IDOfertaTurno)

            Dim dt As DataTable = QRY.ExecuteDataSet.Tables(0)
            Return dt.Rows.Count > 1

        End Function

        ''' <summary>
        ''' Copies the stored summary's fields into a ProfessorSumarioApagado record, together with
        ''' who acted and from which address. The values are read from the stored summary row, so
        ''' this runs while that row still exists.
        ''' </summary>
        Public Sub GuardaRegistoSumarioApagado(ByVal IDSumario As Integer, ByVal IDUtilizador As Integer, ByVal TipoUtilizador As String, ByVal EnderecoIP As String)

            Dim ProSumario As New TelsaTraDAL.DAL.ProfessorSumario(IDSumario)

            Dim ProSumarioApagado As New TelsaTraDAL.DAL.ProfessorSumarioApagado
            With ProSumarioApagado
                .Fk_Sumario = IDSumario
                .Fk_Professor = ProSumario.Fk_Professor
                .DataSumario = ProSumario.DataSumario
                .Fk_TempoLectivo = ProSumario.Fk_TempoLectivo
                .Fk_Turma = ProSumario.Fk_Turma
                .Fk_OfertaTurno = ProSumario.Fk_OfertaTurno
                .Fk_Disciplina = ProSumario.Fk_Disciplina
                .NumeroSumario = ProSumario.NumeroSumario
                .Descricao = ProSumario.DescricaoSumario
                .Fk_DistribuicaoModulo = ProSumario.Fk_DistribuicaoModulo
                .HoraInicio = ProSumario.HoraInicio
                .HoraFim = ProSumario.HoraFim
                .Fk_Utilizador = IDUtilizador
                .TipoUtilizador = TipoUtilizador
                .EnderecoIP = EnderecoIP
            End With
            ProSumarioApagado.Save()

        End Sub

        ''' <summary>
        ''' Creates the "before" half of an audit log and returns its primary key. That key is meant
        ''' to be passed to RegistaLogSumarioFinal once the summary has been saved.
        ''' </summary>
        Public Function RegistaLogSumarioInicial(ByVal IDSumario As Integer, ByVal IDUtilizador As Integer, ByVal TipoUtilizador As String, ByVal EnderecoIP As String) As Integer

            Dim log As New TelsaTraDAL.DAL.ProfessorSumarioLog

            log.Fk_Sumario = IDSumario
            ' IDSumario = 0 stands for a summary not yet created. The initial columns get zeros
            ' and empty strings, and the initial date is marked as having no value, since there is
            ' nothing to copy.
            If IDSumario = 0 Then
                log.Fk_ProfessorInicial = 0
                log.DataSumarioInicialHasValue = False
                log.Fk_TempoLectivoInicial = 0
                log.Fk_TurmaInicial = 0
                log.Fk_OfertaTurnoInicial = 0
                log.Fk_DisciplinaInicial = 0
                log.NumeroSumarioInicial = 0
                log.DescricaoInicial = ""
                log.Fk_DistribuicaoModuloInicial = 0
                log.HoraInicioInicial = ""
                log.HoraFimInicial = ""
            Else
                Dim ProSumario As New TelsaTraDAL.DAL.ProfessorSumario(IDSumario)

                log.Fk_ProfessorInicial = ProSumario.Fk_Professor
                log.DataSumarioInicial = ProSumario.DataSumario
                log.Fk_TempoLectivoInicial = ProSumario.Fk_TempoLectivo
                log.Fk_TurmaInicial = ProSumario.Fk_Turma
                log.Fk_OfertaTurnoInicial = ProSumario.Fk_OfertaTurno
                log.Fk_DisciplinaInicial = ProSumario.Fk_Disciplina
                log.NumeroSumarioInicial = ProSumario.NumeroSumario
                log.DescricaoInicial = ProSumario.DescricaoSumario
                log.Fk_DistribuicaoModuloInicial = ProSumario.Fk_DistribuicaoModulo
                log.HoraInicioInicial = ProSumario.HoraInicio
                log.HoraFimInicial = ProSumario.HoraFim
            End If

            log.Fk_Utilizador = IDUtilizador
            log.TipoUtilizador = TipoUtilizador
            log.EnderecoIP = EnderecoIP
            log.Save()

            ' The key is read after Save, when the inserted row's identity is available on the
            ' object.
            Return log.Pk_ProfessorSumarioLog

        End Function

        ''' <summary>
        ''' Loads the log row created by RegistaLogSumarioInicial and fills its "after" columns from
        ''' the summary as it is now stored.
        ''' </summary>
        Public Sub RegistaLogSumarioFinal(ByVal IDSumarioLog As Integer, ByVal IDSumario As Integer)

            Dim ProSumario As New TelsaTraDAL.DAL.ProfessorSumario(IDSumario)

            Dim log As TelsaTraDAL.DAL.ProfessorSumarioLog = New TelsaTraDAL.DAL.ProfessorSumarioLog(IDSumarioLog)

            ' Fk_Sumario is set again because, for a new summary, the initial log was written with
            ' 0 before the summary had an ID.
            log.Fk_Sumario = IDSumario
            log.Fk_Professor = ProSumario.Fk_Professor
            log.DataSumario = ProSumario.DataSumario
            log.Fk_TempoLectivo = ProSumario.Fk_TempoLectivo
            log.Fk_Turma = ProSumario.Fk_Turma
            log.Fk_OfertaTurno = ProSumario.Fk_OfertaTurno
            log.Fk_Disciplina = ProSumario.Fk_Disciplina
            log.NumeroSumario = ProSumario.NumeroSumario
            log.Descricao = ProSumario.DescricaoSumario
            log.Fk_DistribuicaoModulo = ProSumario.Fk_DistribuicaoModulo
            log.HoraInicio = ProSumario.HoraInicio
            log.HoraFim = ProSumario.HoraFim
            log.Save()

        End Sub

        ''' <summary>
        ''' Returns the description of the highest-numbered summary for the professor, turno, class
        ''' and discipline, or an empty string when there is none or it is null.
        ''' </summary>
        Public Function RecuperaTextoUltimoSumario(ByVal IDProfessor As Integer, ByVal IDOfertaTurno As Integer, ByVal IDTurma As Integer, ByVal IDDisciplina As Integer, ByVal IDDistribuicaoModulo As Integer) As String

            Dim Texto As String = ""

            Dim Sql As String = ""

            Sql = ""
            Sql = "SELECT " & TelsaTraDAL.DAL.ProfessorSumario.Columns.DescricaoSumario & ", " & TelsaTraDAL.DAL.ProfessorSumario.Columns.DataSumario & " "
            Sql &= "FROM " & TelsaTraDAL.DAL.Tables.ProfessorSumario & " "
            Sql &= "WHERE ("
            Sql &= TelsaTraDAL.DAL.ProfessorSumario.Columns.Fk_OfertaTurno & " = " & IDOfertaTurno & ") AND ("
            Sql &= TelsaTraDAL.DAL.ProfessorSumario.Columns.Fk_Disciplina & " = " & IDDisciplina & ") AND ("
            Sql &= TelsaTraDAL.DAL.ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") AND ("
            Sql &= TelsaTraDAL.DAL.ProfessorSumario.Columns.Fk_Professor & " = " & IDProfessor & ") "
            ' The module filter is only added for a non-zero IDDistribuicaoModulo. The parameter
            ' is passed in every case, but it only takes effect when this clause is present.
            If IDDistribuicaoModulo <> 0 Then
                Sql &= "AND (" & TelsaTraDAL.DAL.ProfessorSumario.Columns.Fk_DistribuicaoModulo & " = @distribuicaomodulo) "
            End If
            ' Descending NumeroSumario puts the latest summary in the first row, which is the only
            ' row read.
            Sql &= "ORDER BY " & TelsaTraDAL.DAL.ProfessorSumario.Columns.NumeroSumario & " DESC "

            Dim ds As New DataSet
            ds.Tables.Add(GalmelioMais.Core.SQL.Q(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, Sql, GalmelioMais.Core.SQL.Parameter(Of Integer)("distribuicaomodulo", IDDistribuicaoModulo)))

            If ds.Tables(0).Rows.Count > 0 Then
                If Not ds.Tables(0).Rows(0)(0) Is DBNull.Value Then
                    Texto = CStr(ds.Tables(0).Rows(0)(0))
                End If
            End If

            Return Texto

        End Function

        ''' <summary>
        ''' Reassigns a summary to another module distribution. The IsNew check skips IDs with no
        ''' stored row, so Save never inserts a new blank summary.
        ''' </summary>
        Public Sub AlteraDistribuicaoModuloDoSumario(ByVal idSumario As Integer, ByVal IDDistribuicaoModulo As Integer)
            Dim ProSumario As New TelsaTraDAL.DAL.ProfessorSumario(idSumario)
            If Not ProSumario.IsNew Then
                ProSumario.Fk_DistribuicaoModulo = IDDistribuicaoModulo
                ProSumario.Save()
            End If
        End Sub

#End Region

#Region "Importação"

        ''' <summary>
        ''' True when any professor row has this taxpayer number. Rows flagged as deleted are not
        ''' excluded here.
        ''' </summary>
        Public Function VerificaSeNIFDocenteExiste(ByVal NIF As String) As Boolean

            Return GalmelioDal.DALIDENT.DB.Select(GalmelioDal.DALIDENT.Professor.Columns.Pk_Professor) _
                .From(GalmelioDal.DALIDENT.Professor.Schema) _
                .Where(GalmelioDal.DALIDENT.Professor.Columns.NumeroContribuinte).IsEqualTo(NIF) _
                .ExecuteDataSet.Tables(0).Rows.Count > 0

        End Function

        ''' <summary>
        ''' Loads only professors whose Apagado flag is False and returns them as a list.
        ''' </summary>
        Public Function DaListaProfessores() As List(Of GalmelioDal.DALIDENT.Professor)
            Dim col As New GalmelioDal.DALIDENT.ProfessorCollection
            col = col.Where(GalmelioDal.DALIDENT.Professor.Columns.Apagado, False)
            col.Load()
            Return col.GetList
        End Function

#End Region

        ''' <summary>
        ''' True when the class has any summary on the day given. Only the date part of Dia is used,
        ''' so any time of day matches the same summaries.
        ''' </summary>
        Public Function VerificaJaExisteSumarioTurma_Dia(ByVal Dia As Date, ByVal IDTurma As Integer) As Boolean

            ' SubSonic builds the SELECT and FROM clauses, and the WHERE clause is appended as
            ' text after them.
            Dim Sql As String = TelsaTraDAL.DAL.DB.Select(TelsaTraDAL.DAL.ProfessorSumario.Columns.Pk_ProfessorSumario).From(TelsaTraDAL.DAL.ProfessorSumario.Schema).BuildSqlStatement
            Sql &= "WHERE (" & TelsaTraDAL.DAL.ProfessorSumario.Columns.Fk_Turma & " = " & IDTurma & ") AND ("
            ' dd-MM-yyyy formatting matches CONVERT style 105, so the date text is parsed back in
            ' the same day-month-year order.
            Sql &= TelsaTraDAL.DAL.ProfessorSumario.Columns.DataSumario & " = CONVERT(DATETIME,'" & Dia.ToString("dd-MM-yyyy") & "',105)) "

            Dim ds As DataSet = (New UtilService).GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, Sql)

            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        End Function

    End Class

End Namespace
