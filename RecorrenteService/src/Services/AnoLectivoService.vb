' Manages a school's academic years and their numbered class periods through SubSonic queries and
' active-record objects from TelsaTraDAL. A year is found by school key plus year number, such as
' 2023. Key lookups return 0 when nothing matches, and callers treat 0 as "no record". Period
' lists always go through DaListaTemposLectivos, which supplies a default 15-period timetable when
' none is stored. That list can be returned as a DataSet whose column names match what
' GravaDadosAnoLectivo reads back, so a client can edit the rows and return them for saving.
Imports RecorrenteService.DALDTOs
Imports System
Imports System.Security.Cryptography
Imports SubSonic
Imports TelsaTraDAL.DAL

Namespace Services
    Public Class AnoLectivoService

#Region "Ano Lectivo Admite"

        Sub New()

        End Sub

#Region "Funções Privadas"


        ''' <summary>
        ''' Because DaListaTemposLectivos fills in defaults, a year with no stored periods still
        ''' yields 15 unsaved entries with key 0.
        ''' </summary>
        Public Function DaListaTemposLectivosByAnoLectivo(IDEscola As Integer, AnoLectivo As Integer) As List(Of DTOTemposLectivos)
            ' The argument is a year number such as 2023. It is resolved to the key of the school's
            ' record by the Fk_Escola and Ano columns before the periods are listed.
            Return DaListaTemposLectivos(DB.Select(TelsaTraDAL.DAL.AnoLectivo.Columns.Pk_AnoLectivo) _
                          .From(TelsaTraDAL.DAL.AnoLectivo.Schema) _
                          .Where(TelsaTraDAL.DAL.AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                          .And(TelsaTraDAL.DAL.AnoLectivo.Columns.Ano).IsEqualTo(AnoLectivo) _
                          .ExecuteScalar(Of Integer))
        End Function

#End Region

#Region "Servicos de Apoio Ano Lectivo"

        ''' <summary>
        ''' Daolistadosanoslectivosactivosdaescola
        ''' </summary>
        Public Function DaListaAnosLectivosFiltros(IDEscola As Integer) As List(Of AnoLectivo)
            ' Returns every year record of the school, active or not, with the highest Ano first.
            Return (From c In DB.Select() _
                          .From(AnoLectivo.Schema) _
                          .Where(AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                          .OrderDesc(AnoLectivo.Columns.Ano) _
                          .ExecuteAsCollection(Of AnoLectivoCollection)).ToList

        End Function

        ''' <summary>
        ''' Daolistadosanoslectivosdaescola
        ''' </summary>
        Public Function DaListaAnosLectivos(IDEscola As Integer) As DataSet
            ' Runs the same query and ordering as DaListaAnosLectivosFiltros, but returns the raw
            ' DataSet instead of entity objects.
            Return DB.Select() _
                            .From(AnoLectivo.Schema) _
                            .Where(AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                            .OrderDesc(AnoLectivo.Columns.Ano) _
                            .ExecuteDataSet()

        End Function

        ''' <summary>
        ''' Gravadadosanolectivo
        ''' </summary>
        Public Function GravaDadosAnoLectivo(IDEscola As Integer, Ano As Integer, Periodo As Integer, Inicio1 As String, Fim1 As String, Inicio2 As String, Fim2 As String, Inicio3 As String, Fim3 As String, DSTempos As DataSet) As Integer
            ' Stays 0 when the school has no record for this year. The AnoLectivo constructor
            ' below then yields a new record, and Save inserts it.
            Dim pkanolectivo As Integer = 0
            Dim pksanoletivo As DataTable = DB.Select(AnoLectivo.Columns.Pk_AnoLectivo) _
                          .From(AnoLectivo.Schema) _
                          .Where(AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                          .And(AnoLectivo.Columns.Ano).IsEqualTo(Ano) _
                          .ExecuteDataSet.Tables(0)

            ' Only the first matching row is used if several records share the same school and
            ' year.
            If pksanoletivo.Rows.Count <> 0 Then pkanolectivo = pksanoletivo.Rows(0)(0)

            Dim aLetivoN As New AnoLectivo(pkanolectivo)
            ' Identity fields are set only when creating. An existing year keeps its Ano, school,
            ' label and Activo flag, and only its period and dates are overwritten.
            If aLetivoN.IsNew Then
                'ano lectivo
                aLetivoN.Ano = Ano
                aLetivoN.Fk_Escola = IDEscola
                ' Builds the display label from the year and the last two digits of the next year.
                ' For example, Ano 2023 gives Mid("2024", 3, 2) = "24", so the label is "2023/24".
                aLetivoN.AnoLectivoX = Ano & "/" & Mid(Ano + 1, 3, 2)
                ' New years start inactive. Only ActivarAnoLectivo sets Activo to True.
                aLetivoN.Activo = False

            End If
            aLetivoN.PeriodoActivo = Periodo


            ' 1
            If Inicio1 = "" Then
                ' An empty string clears the stored date rather than leaving the previous value,
                ' so the caller must resend every date it wants to keep. The other five date
                ' fields follow the same rule.
                aLetivoN.P1DataInicioHasValue = False
            Else
                aLetivoN.P1DataInicio = CDateMinha(Inicio1)
            End If
            If Fim1 = "" Then
                aLetivoN.P1DataFimHasValue = False
            Else
                aLetivoN.P1DataFim = CDateMinha(Fim1)
            End If

            ' 2
            If Inicio2 = "" Then
                aLetivoN.P2DataInicioHasValue = False
            Else
                aLetivoN.P2DataInicio = CDateMinha(Inicio2)
            End If
            If Fim2 = "" Then
                aLetivoN.P2DataFimHasValue = False
            Else
                aLetivoN.P2DataFim = CDateMinha(Fim2)
            End If

            ' 3
            If Inicio3 = "" Then
                aLetivoN.P3DataInicioHasValue = False
            Else
                aLetivoN.P3DataInicio = CDateMinha(Inicio3)
            End If
            If Fim3 = "" Then
                aLetivoN.P3DataFimHasValue = False
            Else
                aLetivoN.P3DataFim = CDateMinha(Fim3)
            End If

            ' The year must be saved before the periods so that a newly inserted record has its
            ' Pk_AnoLectivo to use as their foreign key.
            aLetivoN.Save()

            ' tempos lectivos
            If (Not DSTempos Is Nothing) Then
                Dim lista As New List(Of DTOTemposLectivos)
                ' Only the first table is read. It needs the five columns named below, which are
                ' the same ones DaListaTemposLectivosDataSet produces.
                For Each row As DataRow In DSTempos.Tables(0).Rows
                    lista.Add(New DTOTemposLectivos(row("PK_AnoLectivoTempoLectivo"), row("FK_AnoLectivo"), row("Tempo"), row("HoraInicio"), row("HoraTermo")))
                Next
                ' Each period is re-pointed at this year's key, whatever FK_AnoLectivo the
                ' incoming row carried.
                GravaTemposLectivos(aLetivoN.Pk_AnoLectivo, lista)
            End If


            Return aLetivoN.Pk_AnoLectivo
        End Function


        ''' <summary>
        ''' grava listo de temspos letivos recebidos do cliente
        ''' </summary>
        Public Sub GravaTemposLectivos(PKAnoLectivo As Integer, Lista As List(Of DTOTemposLectivos))
            ' Each entry is loaded by its own key. Default entries with key 0 become new rows,
            ' while existing keys are updated in place, so resending an unchanged list does not
            ' duplicate periods.
            For Each obj As DTOTemposLectivos In Lista
                Dim tempolectivoBD As New AnoLectivoTempoLectivo(obj.PK_AnoLectivoTempoLectivo)
                tempolectivoBD.Fk_AnoLectivo = PKAnoLectivo
                tempolectivoBD.Tempo = obj.Tempo
                ' A time equal to two spaces followed by a colon is stored as an empty string, the
                ' same form the default list uses for its blank periods.
                tempolectivoBD.HoraInicio = If(obj.HoraInicio = "  :", "", obj.HoraInicio)
                tempolectivoBD.HoraTermo = If(obj.HoraTermo = "  :", "", obj.HoraTermo)
                tempolectivoBD.Save()
            Next
        End Sub

        ''' <summary>
        ''' Activaranoletivo
        ''' </summary>
        Public Sub ActivarAnoLectivo(IDEscola As Integer, Ano As Integer)
            ' The method does nothing when the school has no record for the requested year, so the
            ' current active year stays active.
            Dim pkAnoLectivo As Integer = DaPKAnoLectivoAno(IDEscola, Ano)
            If pkAnoLectivo = 0 Then Exit Sub
            Dim dt As DataTable = DB.Select() _
                          .From(AnoLectivo.Schema) _
                          .Where(AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                          .OrderAsc(AnoLectivo.Columns.Ano) _
                          .ExecuteDataSet.Tables(0)


            ' Every year of the school is set inactive and saved one by one. This happens before
            ' the target year is reactivated below, so at most one year per school is left active
            ' by this method.
            For Each row As DataRow In dt.Rows
                Dim aLectivo As New AnoLectivo(row(AnoLectivo.Columns.Pk_AnoLectivo))
                If aLectivo.Ano = Ano Then pkAnoLectivo = aLectivo.Pk_AnoLectivo
                aLectivo.Activo = False
                aLectivo.Save()
            Next

            ' The record is reloaded after the loop, so setting Activo to True is not overwritten
            ' by the False saved for it inside the loop.
            Dim aLetivoN As New AnoLectivo(pkAnoLectivo)
            aLetivoN.Activo = True
            aLetivoN.Save()
        End Sub

        ''' <summary>
        ''' Da ultimo ano lectivo com dados introduzidos numa escola
        ''' </summary>
        Public Function DaUltimoAnoLectivo(IDEscola As Integer) As Integer
            ' Takes the maximum Ano grouped by school. Because the filter leaves one school, there
            ' is at most one row, and column 0 holds that maximum.
            Dim dt As DataTable = DB.Select(New Aggregate(AnoLectivo.AnoColumn, "Ano", AggregateFunction.Max), _
             New Aggregate(AnoLectivo.Fk_EscolaColumn, AggregateFunction.GroupBy)) _
                                     .From(AnoLectivo.Schema) _
                                     .Where(AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                                     .ExecuteDataSet().Tables(0)

            If dt.Rows.Count <> 0 Then
                Return dt.Rows(0)(0)
            Else
                ' With no year recorded, it falls back to the previous calendar year. For example,
                ' a call made during 2024 returns 2023.
                Return Year(Date.Now) - 1
            End If
        End Function

        ''' <summary>
        ''' Dadolistadetemposletivosdeumano
        ''' </summary>
        Public Function DaListaTemposLectivos(IDAnoLectivo As Integer) As List(Of DTOTemposLectivos)


            ' verifica se ja existe um ano lectivo, caso contrario, vai criar todos os tempos lectivos tipicos
            Dim ds As DataTable = DB.Select() _
               .From(AnoLectivoTempoLectivo.Schema) _
               .Where(AnoLectivoTempoLectivo.Columns.Fk_AnoLectivo).IsEqualTo(IDAnoLectivo) _
               .ExecuteDataSet.Tables(0)

            ' The default periods are only added to the in-memory table and are not saved. Each
            ' has key 0, so they are inserted only when later passed to GravaTemposLectivos.
            If (ds.Rows.Count = 0) Then
                'cria novos tempos lectivos
                ds.Rows.Add(0, IDAnoLectivo, 1, "08:20", "09:05")
                ds.Rows.Add(0, IDAnoLectivo, 2, "09:05", "09:50")
                ds.Rows.Add(0, IDAnoLectivo, 3, "10:10", "10:55")
                ds.Rows.Add(0, IDAnoLectivo, 4, "10:55", "11:40")

                ds.Rows.Add(0, IDAnoLectivo, 5, "11:50", "12:35")
                ds.Rows.Add(0, IDAnoLectivo, 6, "12:35", "13:20")

                ds.Rows.Add(0, IDAnoLectivo, 7, "13:25", "14:10")
                ds.Rows.Add(0, IDAnoLectivo, 8, "14:10", "14:55")

                ds.Rows.Add(0, IDAnoLectivo, 9, "15:05", "15:50")
                ds.Rows.Add(0, IDAnoLectivo, 10, "15:50", "16:35")

                ds.Rows.Add(0, IDAnoLectivo, 11, "16:50", "17:35")
                ds.Rows.Add(0, IDAnoLectivo, 12, "17:35", "18:20")

                ' Periods 13 to 15 are placeholders with empty times.
                ' DaListaTemposLectivosComHoras leaves them out until times are filled in.
                ds.Rows.Add(0, IDAnoLectivo, 13, "", "")
                ds.Rows.Add(0, IDAnoLectivo, 14, "", "")
                ds.Rows.Add(0, IDAnoLectivo, 15, "", "")
                ' Marks the added rows as unchanged, so the table looks like loaded data rather
                ' than pending inserts.
                ds.AcceptChanges()

            End If

            Dim listatempos As New List(Of DTOTemposLectivos)
            For Each row As DataRow In ds.Rows
                ' Fields are read by column name, so this depends on the table holding columns
                ' with exactly these names.
                listatempos.Add(New DTOTemposLectivos(row("PK_AnoLectivoTempoLectivo"), row("FK_AnoLectivo"), row("Tempo"), row("HoraInicio"), row("HoraTermo")))
            Next
            Return listatempos

        End Function

        ''' <summary>
        ''' Dadolistadetemposletivosdeumanoemdataset
        ''' </summary>
        Public Function DaListaTemposLectivosDataSet(IDAnoLectivo As Integer) As DataSet
            ' Column names and types mirror what GravaDadosAnoLectivo reads, so the returned
            ' DataSet can round-trip through a client and back.
            Dim DTTempos As New DataTable
            DTTempos.Columns.Add("PK_AnoLectivoTempoLectivo", GetType(Integer))
            DTTempos.Columns.Add("FK_AnoLectivo", GetType(Integer))
            DTTempos.Columns.Add("Tempo", GetType(Integer))
            DTTempos.Columns.Add("HoraInicio", GetType(String))
            DTTempos.Columns.Add("HoraTermo", GetType(String))
            DTTempos.AcceptChanges()

            Dim listatempos As List(Of DTOTemposLectivos) = DaListaTemposLectivos(IDAnoLectivo)
            For Each tempo As DTOTemposLectivos In listatempos
                DTTempos.Rows.Add(tempo.PK_AnoLectivoTempoLectivo, tempo.FK_AnoLectivo, tempo.Tempo, tempo.HoraInicio, tempo.HoraTermo)
            Next

            Dim ds As New DataSet
            ds.Tables.Add(DTTempos)
            Return ds
        End Function

        ''' <summary>
        ''' Returns only the key and number of periods whose start and end times are both non-empty.
        ''' Rows with NULL times are also left out, because NOT LIKE on NULL is not true in SQL.
        ''' </summary>
        Public Function DaListaTemposLectivosComHoras(IDEscola As Integer, Anolectivo As Integer) As DataSet

            Dim ds As DataSet = DB.Select(AnoLectivoTempoLectivo.Columns.Pk_AnoLectivoTempoLectivo, AnoLectivoTempoLectivo.Columns.Tempo) _
                 .From(AnoLectivoTempoLectivo.Schema) _
                 .InnerJoin(TelsaTraDAL.DAL.AnoLectivo.Pk_AnoLectivoColumn, AnoLectivoTempoLectivo.Fk_AnoLectivoColumn) _
                 .Where(TelsaTraDAL.DAL.AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                 .And(TelsaTraDAL.DAL.AnoLectivo.Columns.Ano).IsEqualTo(Anolectivo) _
                 .And(AnoLectivoTempoLectivo.Columns.HoraInicio).NotLike("") _
                 .And(AnoLectivoTempoLectivo.Columns.HoraTermo).NotLike("") _
                 .ExecuteDataSet

            Return ds
        End Function

        Public Function AnoLetivoInteiro(idescola As Integer) As Integer

            Dim PKAno As Integer = 2009
            ' The active year's key is 0 when the school has none. The object is then built from
            ' key 0, and its Ano is returned as it stands.
            Dim ano As New AnoLectivo(DaPKAnoLectivoActivo(idescola))
            PKAno = ano.Ano

            Return PKAno
        End Function

        ''' <summary>
        ''' Returns the key of the school's active year, or the first one found if several are
        ''' flagged active.
        ''' </summary>
        Public Function DaPKAnoLectivoActivo(IDEscola As Integer) As Integer
            Dim pkAnoLectivo As Integer
            Dim ds As DataSet = DB.Select(AnoLectivo.Columns.Pk_AnoLectivo) _
                  .From(AnoLectivo.Schema) _
                  .Where(AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                  .And(AnoLectivo.Columns.Activo).IsEqualTo(True) _
                  .ExecuteDataSet

            If ds.Tables(0).Rows.Count <> 0 Then
                pkAnoLectivo = ds.Tables(0).Rows(0)(0)
            Else
                pkAnoLectivo = 0 ' significa que nao existe activo.
            End If


            Return pkAnoLectivo

        End Function

        ''' <summary>
        ''' Returns 0 when the school has no record for that year. ActivarAnoLectivo depends on this
        ''' to stop early.
        ''' </summary>
        Public Function DaPKAnoLectivoAno(IDEscola As Integer, Ano As Integer) As Integer
            Dim pkAnoLectivo As Integer
            Dim ds As DataSet = DB.Select(AnoLectivo.Columns.Pk_AnoLectivo) _
                  .From(AnoLectivo.Schema) _
                  .Where(AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                  .And(AnoLectivo.Columns.Ano).IsEqualTo(Ano) _
                  .ExecuteDataSet

            If ds.Tables(0).Rows.Count <> 0 Then
                pkAnoLectivo = ds.Tables(0).Rows(0)(0)
            Else
                pkAnoLectivo = 0
            End If


            Return pkAnoLectivo

        End Function


        ''' <summary>
        ''' The period is matched through its year's school and Ano. The local variable holds the
        ''' period's key, not a year key, and is 0 when no such period exists.
        ''' </summary>
        Public Function DaPKTempoLectivo(IDEscola As Integer, AnoLectivo As Integer, Tempo As Integer) As Integer
            Dim pkAnoLectivo As Integer

            Dim ds As DataSet = DB.Select(AnoLectivoTempoLectivo.Columns.Pk_AnoLectivoTempoLectivo) _
                  .From(AnoLectivoTempoLectivo.Schema) _
                  .InnerJoin(TelsaTraDAL.DAL.AnoLectivo.Pk_AnoLectivoColumn, AnoLectivoTempoLectivo.Fk_AnoLectivoColumn) _
                  .Where(TelsaTraDAL.DAL.AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                  .And(TelsaTraDAL.DAL.AnoLectivo.Columns.Ano).IsEqualTo(AnoLectivo) _
                  .And(AnoLectivoTempoLectivo.Columns.Tempo).IsEqualTo(Tempo) _
                  .ExecuteDataSet

            If ds.Tables(0).Rows.Count <> 0 Then
                pkAnoLectivo = ds.Tables(0).Rows(0)(0)
            Else
                pkAnoLectivo = 0
            End If


            Return pkAnoLectivo

        End Function


        ''' <summary>
        ''' Both entries default to "00:00". They keep that value when no period matches or when a
        ''' stored time is NULL, so callers always get exactly two strings.
        ''' </summary>
        Public Function DaHoraInicioFimTempoLectivo(IDEscola As Integer, AnoLectivo As Integer, Tempo As Integer) As List(Of String)
            Dim lstring As New List(Of String)
            lstring.Add("00:00")
            lstring.Add("00:00")

            Dim ds As DataSet = DB.Select(AnoLectivoTempoLectivo.Columns.HoraInicio, AnoLectivoTempoLectivo.Columns.HoraTermo) _
                  .From(AnoLectivoTempoLectivo.Schema) _
                  .InnerJoin(TelsaTraDAL.DAL.AnoLectivo.Pk_AnoLectivoColumn, AnoLectivoTempoLectivo.Fk_AnoLectivoColumn) _
                  .Where(TelsaTraDAL.DAL.AnoLectivo.Columns.Fk_Escola).IsEqualTo(IDEscola) _
                  .And(TelsaTraDAL.DAL.AnoLectivo.Columns.Ano).IsEqualTo(AnoLectivo) _
                  .And(AnoLectivoTempoLectivo.Columns.Tempo).IsEqualTo(Tempo) _
                  .ExecuteDataSet

            If ds.Tables(0).Rows.Count <> 0 Then
                ' An empty-string time is copied as it is, so a placeholder period returns empty
                ' strings rather than "00:00".
                If Not ds.Tables(0).Rows(0)(0) Is DBNull.Value Then lstring(0) = ds.Tables(0).Rows(0)(0)
                If Not ds.Tables(0).Rows(0)(1) Is DBNull.Value Then lstring(1) = ds.Tables(0).Rows(0)(1)
            End If

            Return lstring

        End Function

        ''' <summary>
        ''' da hora inicio e fim de um tempo
        ''' </summary>
        Public Function DaHoraInicioFimTempoLectivo(IDTempoLectivo As Integer) As List(Of String)
            Dim lstring As New List(Of String)
            lstring.Add("00:00")
            lstring.Add("00:00")

            ' A key with no matching row gives a new, unsaved object. In that case the "00:00"
            ' defaults are returned and the object is never saved.
            Dim tempo As New AnoLectivoTempoLectivo(IDTempoLectivo)
            If Not tempo.IsNew Then
                lstring(0) = tempo.HoraInicio
                lstring(1) = tempo.HoraTermo
            End If
            Return lstring

        End Function


#End Region

#End Region


    End Class

End Namespace
