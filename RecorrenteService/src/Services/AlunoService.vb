' Looks up and maintains student records: searching students, adding each match's school year and
' class, checking for duplicate names and process numbers, handing out the next process number,
' and reading or writing vaccinations, photos, documents, the school path and transfer status.
' Most reads use SubSonic query builders over the DAL, DALIDENT and DALIMAGENS schemas. Raw SQL
' goes through UtilService.GetDataSet with an explicit connection such as Ident, Basico or Misi.
' Both DaAnoTurmaAluno overloads encode each enrolment as "Ano#Turma#IDTurma", and
' DaListaAlunosProcura splits those strings on '#'. GravaAluno holds a per-instance lock while it
' takes the next process number and saves the student.
Imports System.ServiceModel
Imports RecorrenteService.DALDTOs
Imports System.Data.SqlClient
Imports RecorrenteService.Services.UtilService
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioDal
Imports TelsaTraDAL
Imports SubSonic
Imports System.Drawing
Imports System.Linq

Namespace Services
Public Class AlunoService
    ''' <summary>
    ''' Shared helper used for raw SQL datasets, byte-to-image conversion, age calculation and
    ''' tolerant value parsing (TryGetValue).
    ''' </summary>
    Dim ServicoUtil As New UtilService
    ''' <summary>
    ''' Only GravaAluno locks on this object. Because it is an instance field, two separate
    ''' AlunoService instances do not block each other.
    ''' </summary>
    Private lockObj As New Object


    Public Function DaListaAlunosProcura(IDEscola As Integer, TodosNiveisEnsino As Boolean, ValorPesquisaNumero As Boolean, TextoProcura As String, AnoLectivo As Integer) As List(Of DTOProcuraAlunos)
        Dim listaAlunos As New List(Of DTOProcuraAlunos)
        Dim ds As New DataSet
        Dim EntProcura As New Entidade


        If TodosNiveisEnsino = True Then
            If ValorPesquisaNumero Then
                ds = EntProcura.DaDataSetListaPK_AlunosFiltroNumero(TextoProcura, IDEscola)
            Else
                ds = EntProcura.DaDataSetListaPK_AlunosFiltroTexto(TextoProcura, IDEscola)
            End If
        Else
            Dim Query As String = ""
            If ValorPesquisaNumero Then
                Query = EntProcura.DaQueryListaPK_AlunosFiltroNumero(TextoProcura, IDEscola)
            Else
                Query = EntProcura.DaQueryListaPK_AlunosFiltroTexto(TextoProcura, IDEscola)
            End If
            ds = ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, Query)
        End If

        ' Loads year and class for all distinct students in batches instead of querying once per
        ' row. A student with no enrolment in AnoLectivo gets no key in the dictionary.
        Dim dict As Dictionary(Of Integer, List(Of String)) = DaAnoTurmaAluno(DataTables.Distinct(ds.Tables(0), "FK_Aluno"), AnoLectivo)

        For Each rowAluno As DataRow In ds.Tables(0).Rows
            Dim Ano As String = ""
            Dim Turma As String = ""
            Dim IDTurma As Integer = 0

            ' EntProcura is reused for every row. LoadAluno overwrites its properties, so
            ' everything read from it below belongs to the current row's student.
            EntProcura.LoadAluno(CInt(rowAluno("FK_Aluno")))

            Dim lista As New List(Of String)
            ' A missing key gives an empty list, which leaves Ano and Turma as "" and IDTurma as
            ' 0.
            lista = Dictionaries.Try(dict, EntProcura.PK_Alunos, New List(Of String))
            ' Several enrolments are joined with " / ". For example, "10#A#5" then "11#B#7" give
            ' Ano "10 / 11" and Turma "A / B". IDTurma keeps only the last entry, 7.
            For i = 0 To lista.Count - 1
                Dim Valores() As String = Split(lista.Item(i), "#")
                If Trim(Ano) = "" Then
                    Ano = Valores(0)
                Else
                    Ano = Ano & " / " & Valores(0)
                End If
                If Trim(Turma) = "" Then
                    Turma = Valores(1)
                Else
                    Turma = Turma & " / " & Valores(1)
                End If
                IDTurma = CInt(Valores(2))
            Next i


            Dim Nome As String = EntProcura.Nome
            ' Select Case True appends only the first identifier that equals the searched number.
            ' If BI and NFiscal both match, only the BI line is added.
            If ValorPesquisaNumero Then
                Select Case True
                    Case EntProcura.BI = CInt(TextoProcura)
                        Nome = Nome & vbCrLf & "     BI: " & EntProcura.BI
                    Case EntProcura.NFiscal = CInt(TextoProcura)
                        Nome = Nome & vbCrLf & "     Nº Contrib.: " & EntProcura.NFiscal
                    Case EntProcura.NFiscalPai = CInt(TextoProcura)
                        Nome = Nome & vbCrLf & "     Nº Contrib. (Pai): " & EntProcura.NFiscalPai
                    Case EntProcura.NFiscalMae = CInt(TextoProcura)
                        Nome = Nome & vbCrLf & "     Nº Contrib. (Mãe): " & EntProcura.NFiscalMae
                End Select
            Else
                ' InStr returns 0 when the text is absent, and CompareMethod.Text ignores case.
                ' Each of these fields that contains the search text adds its own labelled line,
                ' so several lines can be appended.
                If InStr(EntProcura.Pai, TextoProcura, CompareMethod.Text) <> 0 Then Nome = Nome & vbCrLf & "     Pai: " & EntProcura.Pai
                If InStr(EntProcura.Mae, TextoProcura, CompareMethod.Text) <> 0 Then Nome = Nome & vbCrLf & "     Mãe: " & EntProcura.Mae
                If InStr(EntProcura.N_Benef, TextoProcura, CompareMethod.Text) <> 0 Then Nome = Nome & vbCrLf & "     Nº Benef.: " & EntProcura.N_Benef
                If InStr(EntProcura.Cedula, TextoProcura, CompareMethod.Text) <> 0 Then Nome = Nome & vbCrLf & "     Cédula: " & EntProcura.Cedula
                If InStr(EntProcura.Passaporte, TextoProcura, CompareMethod.Text) <> 0 Then Nome = Nome & vbCrLf & "     Passaporte: " & EntProcura.Passaporte
                If InStr(EntProcura.NIB, TextoProcura, CompareMethod.Text) <> 0 Then Nome = Nome & vbCrLf & "     NIB: " & EntProcura.NIB
            End If


            ' Receives both the annotated display name and the plain name, so callers can show the
            ' matched field and still use the bare name.
            listaAlunos.Add(New DTOProcuraAlunos(EntProcura.PK_Alunos, EntProcura.Processo, Nome, EntProcura.Nome, Ano, Turma, IDTurma))
        Next

        Return listaAlunos
    End Function

    ''' <summary>
    ''' Single-student form of the year/class lookup. Every selected column is a GroupBy aggregate,
    ''' which collapses the repeated rows produced by several enrolment lines in the same class.
    ''' Each remaining row becomes one "Ano#Turma#IDTurma" string.
    ''' </summary>
    Public Function DaAnoTurmaAluno(PKAluno As Integer, AnoLectivo As Integer) As List(Of String)
        Dim Lista As New List(Of String)
        ' These are inner joins, so only classes that have a curricular offer, shift, curriculum,
        ' course, enrolment line and school-year name are returned.
        Dim ds As DataSet = DAL.DB.Select(New Aggregate(DAL.NomeAnoEscolar.DesignacaoColumn, "Ano", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Turma.DesignacaoColumn, "Turma", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Matricula.Fk_AlunoColumn, SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Turma.AnoLectivoColumn, SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Turma.Pk_TurmaColumn, "IDTurma", SubSonic.AggregateFunction.GroupBy)
                                      ).
        From(DAL.Turma.Schema).InnerJoin(DAL.OfertaCurricular.Fk_TurmaColumn, DAL.Turma.Pk_TurmaColumn).
        InnerJoin(DAL.OfertaTurno.Fk_OfertaCurricularColumn, DAL.OfertaCurricular.Pk_OfertaCurricularColumn).
        InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).
        InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn).
        InnerJoin(DAL.LinhaMatricula.Fk_OfertaTurnoColumn, DAL.OfertaTurno.Pk_OfertaTurnoColumn).
        InnerJoin(DAL.Matricula.Pk_MatriculaColumn, DAL.LinhaMatricula.Fk_MatriculaColumn).
        InnerJoin(DAL.NomeAnoEscolar.Pk_NomeAnoEscolarColumn, DAL.Turma.Fk_AnoColumn).
        Where(DAL.Matricula.Columns.Fk_Aluno).IsEqualTo(PKAluno).
        And(DAL.Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo).
        ExecuteDataSet

        For Each row As DataRow In ds.Tables(0).Rows
            Lista.Add(row("Ano") & "#" & row("Turma") & "#" & row("IDTurma"))
        Next

        Return Lista
    End Function

    ''' <summary>
    ''' Batch form used by DaListaAlunosProcura. GetSplittedList breaks the IDs into sublists, each
    ''' sublist becomes one IN query, and all results are gathered into one table before being
    ''' grouped by student.
    ''' </summary>
    Public Function DaAnoTurmaAluno(listaPKAluno As List(Of Integer), AnoLectivo As Integer) As Dictionary(Of Integer, List(Of String))
        Dim result As DataTable = Nothing

        For Each lst As List(Of Integer) In GetSplittedList(listaPKAluno)
            Dim Query As SqlQuery = DAL.DB.Select(New Aggregate(DAL.NomeAnoEscolar.DesignacaoColumn, "Ano", SubSonic.AggregateFunction.GroupBy),
                                              New Aggregate(DAL.Turma.DesignacaoColumn, "Turma", SubSonic.AggregateFunction.GroupBy),
                                              New Aggregate(DAL.Matricula.Fk_AlunoColumn, "FK_Aluno", SubSonic.AggregateFunction.GroupBy),
                                              New Aggregate(DAL.Turma.AnoLectivoColumn, SubSonic.AggregateFunction.GroupBy),
                                              New Aggregate(DAL.Turma.Pk_TurmaColumn, "IDTurma", SubSonic.AggregateFunction.GroupBy)
                                              ).
                From(DAL.Turma.Schema).InnerJoin(DAL.OfertaCurricular.Fk_TurmaColumn, DAL.Turma.Pk_TurmaColumn).
                InnerJoin(DAL.OfertaTurno.Fk_OfertaCurricularColumn, DAL.OfertaCurricular.Pk_OfertaCurricularColumn).
                InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).
                InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn).
                InnerJoin(DAL.LinhaMatricula.Fk_OfertaTurnoColumn, DAL.OfertaTurno.Pk_OfertaTurnoColumn).
                InnerJoin(DAL.Matricula.Pk_MatriculaColumn, DAL.LinhaMatricula.Fk_MatriculaColumn).
                InnerJoin(DAL.NomeAnoEscolar.Pk_NomeAnoEscolarColumn, DAL.Turma.Fk_AnoColumn).
                Where(DAL.Matricula.Columns.Fk_Aluno).In(lst).
                And(DAL.Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo)

            ' The first batch's table becomes the accumulator and later batch tables are merged
            ' into it. If no batch runs, result stays Nothing and an empty dictionary is returned.
            If result Is Nothing Then
                result = Query.ExecuteDataSet.Tables(0)
            Else
                result.Merge(Query.ExecuteDataSet.Tables(0))
            End If
        Next

        Dim res As New Dictionary(Of Integer, List(Of String))
        If result Is Nothing Then Return res

        For Each row As DataRow In result.Rows
            ' A row whose FK_Aluno cannot be read is filed under key 0.
            Dim FK_Aluno As Integer = DataRows.Try(row, "FK_Aluno", 0)
            If res.ContainsKey(FK_Aluno) Then
                res(FK_Aluno).Add(row("Ano") & "#" & row("Turma") & "#" & row("IDTurma"))
            Else
                ' The first entry for a student starts a new one-element list, and later rows
                ' append to it.
                res(FK_Aluno) = {CStr(row("Ano") & "#" & row("Turma") & "#" & row("IDTurma"))}.ToList
            End If
        Next

        Return res
    End Function

    ''' <summary>
    ''' Returns the process number of the first student at the school whose name matches Nome with
    ''' Like, or 0 when none does. A non-zero Processo is excluded, so a student being edited does
    ''' not match its own record.
    ''' </summary>
    Public Function VerificaAlunoJaExiste(Processo As Integer, Nome As String, IDEscola As Integer) As Integer
        Dim ds As New DataSet
        If Processo = 0 Then
            ds = DALIDENT.DB.Select(DALIDENT.IdentAluno.Columns.NumeroProcesso).
            From(DALIDENT.IdentAluno.Schema).
            Where(DALIDENT.IdentAluno.Columns.Nome).Like(Nome).
            And(DALIDENT.IdentAluno.Columns.Fk_Escola).IsEqualTo(IDEscola).
            ExecuteDataSet
        Else
            ds = DALIDENT.DB.Select(DALIDENT.IdentAluno.Columns.NumeroProcesso).
            From(DALIDENT.IdentAluno.Schema).
            Where(DALIDENT.IdentAluno.Columns.Nome).Like(Nome).
            And(DALIDENT.IdentAluno.Columns.NumeroProcesso).IsNotEqualTo(Processo).
            And(DALIDENT.IdentAluno.Columns.Fk_Escola).IsEqualTo(IDEscola).
            ExecuteDataSet
        End If

        ' Zero rows mean no other student with that name, and 0 is returned.
        If ds.Tables(0).Rows.Count = 0 Then
            Return 0
        Else
            Return CInt(ds.Tables(0).Rows(0)(0))
        End If
    End Function

    ''' <summary>
    ''' Returns True when a student other than IDAluno at the same school already uses this process
    ''' number. A missing row or a null value both count as free.
    ''' </summary>
    Public Function VerificaJaExisteProcesso(IDAluno As Integer, Processo As Integer, IDEscola As Integer) As Boolean
        Dim ds As DataSet = DALIDENT.DB.Select(DALIDENT.IdentAluno.Columns.NumeroProcesso).
            From(DALIDENT.IdentAluno.Schema).
            Where(DALIDENT.IdentAluno.Columns.NumeroProcesso).IsEqualTo(Processo).
            And(DALIDENT.IdentAluno.Columns.Pk_IdentAluno).IsNotEqualTo(IDAluno).
            And(DALIDENT.IdentAluno.Columns.Fk_Escola).IsEqualTo(IDEscola).
            ExecuteDataSet
        If ds.Tables(0).Rows.Count = 0 Then Return False
        If ds.Tables(0).Rows(0)(0) Is DBNull.Value Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Builds the identification record from its primary key and returns it to the caller without
    ''' changes.
    ''' </summary>
    Public Function LerIdentificacao(PKAluno As Integer) As DALIDENT.IdentAluno
        Dim rec As New DALIDENT.IdentAluno(PKAluno)
        Return rec
    End Function

    ''' <summary>
    ''' Returns the student's vaccination rows with both dose dates as text. A null date becomes "",
    ''' and any other value keeps the first ten characters of its string form, which drops a
    ''' trailing time part when the date part is ten characters long.
    ''' </summary>
    Public Function LoadVacinasAluno(PK_Aluno As Integer) As List(Of DTOAlunoVacinas)
        Dim ds As DataSet = DALIDENT.DB.Select().From(DALIDENT.BoletimVacina.Schema).
            Where(DALIDENT.BoletimVacina.Columns.Id_Aluno).IsEqualTo(PK_Aluno).
            ExecuteDataSet
        Dim ListaVacinas As New List(Of DTOAlunoVacinas)
        For Each rowVac As DataRow In ds.Tables(0).Rows
            Dim DataUltimaNFormatada As String = ""
            Dim DataProximaNFormatada As String = ""
            If rowVac(DALIDENT.BoletimVacina.Columns.Ultima_Dose) IsNot DBNull.Value Then
                DataUltimaNFormatada = Mid(CStr(rowVac(DALIDENT.BoletimVacina.Columns.Ultima_Dose)), 1, 10)
            End If
            If rowVac(DALIDENT.BoletimVacina.Columns.Proxima_Dose) IsNot DBNull.Value Then
                DataProximaNFormatada = Mid(CStr(rowVac(DALIDENT.BoletimVacina.Columns.Proxima_Dose)), 1, 10)
            End If

            ' Loads the vaccine type once per row to get its name and the Obrigatoria flag for the
            ' DTO.
            Dim tipoVac As New DALIDENT.TipoVacina(rowVac(DALIDENT.BoletimVacina.Columns.Id_Vacina))

            ListaVacinas.Add(New DTOAlunoVacinas(CInt(rowVac(DALIDENT.BoletimVacina.Columns.Pk_BoletimVacina)), _
                                                 CInt(rowVac(DALIDENT.BoletimVacina.Columns.Id_Vacina)), tipoVac.Vacina, _
                                                 DataUltimaNFormatada, DataProximaNFormatada, tipoVac.Obrigatoria))
        Next
        Return ListaVacinas
    End Function

    ''' <summary>
    ''' Deletes the vaccination row by key and returns True once Delete returns. An exception from
    ''' Delete propagates to the caller.
    ''' </summary>
    Public Function ApagaVacina(PKBoletimVacinas As Integer) As Boolean
        DALIDENT.BoletimVacina.Delete(PKBoletimVacinas)
        Return True
    End Function

    ''' <summary>
    ''' Writes each DTO to the vaccination record found by its PK_BoletimVacinas, sets the owning
    ''' student and vaccine, and saves it. Dates are set or cleared from their text forms.
    ''' </summary>
    Public Sub GravaVacinas(Lista As List(Of DTOAlunoVacinas), PKAluno As Integer)
        For Each DTORec As DTOAlunoVacinas In Lista
            Dim rec As DALIDENT.BoletimVacina = New DALIDENT.BoletimVacina(DTORec.PK_BoletimVacinas)
            rec.Id_Aluno = PKAluno
            rec.Id_Vacina = DTORec.FK_Vacina
            ' The literal "  -  -" or blank text clears the date through HasValue = False. Any
            ' other text is converted with CDateMinha.
            If DTORec.DataTexto = "  -  -" Or Trim(DTORec.DataTexto) = "" Then
                rec.Ultima_DoseHasValue = False
            Else
                rec.Ultima_Dose = CDateMinha(DTORec.DataTexto)
            End If
            If DTORec.ProximaDoseTexto = "  -  -" Or Trim(DTORec.ProximaDoseTexto) = "" Then
                rec.Proxima_DoseHasValue = False
            Else
                rec.Proxima_Dose = CDateMinha(DTORec.ProximaDoseTexto)
            End If
            rec.Save()
        Next

    End Sub

    ''' <summary>
    ''' Despite the name, returns the next process number for the school, which is MAX + 1. The CASE
    ''' turns a null MAX into 0, so a school with no students gets 1, and a maximum of 57 gives 58.
    ''' </summary>
    Public Function DaUltimoNumeroProcesso(IDEscola As Integer) As Integer
        Dim SQL As String = ""

        SQL = "SELECT CASE WHEN (MAX(" & DALIDENT.IdentAluno.Columns.NumeroProcesso & ") IS NULL) THEN 0 ELSE MAX(" & DALIDENT.IdentAluno.Columns.NumeroProcesso & ") END AS Ultimo "
        SQL = SQL & "FROM " & DALIDENT.Tables.IdentAluno & " "
        SQL = SQL & "WHERE (" & DALIDENT.IdentAluno.Columns.Fk_Escola & " = " & IDEscola & ")"

        ' Runs the built SQL on the Ident connection, where the identification table lives.
        Dim ds As DataSet = ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, SQL)
        If ds.Tables(0).Rows.Count = 0 Then
            Return 1
        Else
            Return CInt(ds.Tables(0).Rows(0)(0)) + 1
        End If
    End Function


    ''' <summary>
    ''' A non-zero Processo is treated as True and selects the student with that exact process
    ''' number. Zero selects by name Like Letra instead. Both branches sort by name and are limited
    ''' to the school.
    ''' </summary>
    Public Function DaListaAlunosFotos(Processo As Integer, Letra As String, IDEscola As Integer) As List(Of DTOFotosAlunos)
        Dim ds As New DataSet
        If Processo Then
            ds = DALIDENT.DB.Select(DALIDENT.IdentAluno.Columns.Pk_IdentAluno,
                             DALIDENT.IdentAluno.Columns.NumeroProcesso,
                             DALIDENT.IdentAluno.Columns.Nome).
                                From(DALIDENT.IdentAluno.Schema).
                                Where(DALIDENT.IdentAluno.Columns.NumeroProcesso).IsEqualTo(Processo).
                                And(DALIDENT.IdentAluno.Columns.Fk_Escola).IsEqualTo(IDEscola).
                                OrderAsc(DALIDENT.IdentAluno.Columns.Nome).
                                ExecuteDataSet
        Else
            ds = DALIDENT.DB.Select(DALIDENT.IdentAluno.Columns.Pk_IdentAluno,
                             DALIDENT.IdentAluno.Columns.NumeroProcesso,
                             DALIDENT.IdentAluno.Columns.Nome).
                                From(DALIDENT.IdentAluno.Schema).
                                Where(DALIDENT.IdentAluno.Columns.Nome).Like(Letra).
                                And(DALIDENT.IdentAluno.Columns.Fk_Escola).IsEqualTo(IDEscola).
                                OrderAsc(DALIDENT.IdentAluno.Columns.Nome).
                                ExecuteDataSet
        End If

        Dim ListaFotos As New List(Of DTOFotosAlunos)
        For Each row As DataRow In ds.Tables(0).Rows
            ' Loads the image record by the student's key, which costs one query per student, and
            ' converts its bytes into an Image for the DTO.
            Dim dalImag As New DALIMAGENS.Imagem(DALIMAGENS.Imagem.Fk_AlunoColumn.ColumnName, row.Item("PK_IdentAluno"))
            ListaFotos.Add(New DTOFotosAlunos(row.Item("PK_IdentAluno"), row.Item("NumeroProcesso"), row.Item("Nome"), row.Item("Nome"),
                                              ServicoUtil.ConvertByteArrayToImage(dalImag.ImagemX), dalImag.Pk_Imagem))
        Next
        Return ListaFotos
    End Function

    ''' <summary>
    ''' Copies the photo DTOs into a DataTable with a fixed column schema and adds a readable
    ''' TemFoto text column. The schema is defined before any row is added, so the positional
    ''' Rows.Add below must keep the same column order.
    ''' </summary>
    Public Function DaListaAlunosFotosDataTable(Processo As Integer, Letra As String, IDEscola As Integer) As DataTable
        Dim result As New DataTable
        result.Columns.Add("PK_Aluno", GetType(Integer))
        result.Columns.Add("Processo", GetType(Integer))
        result.Columns.Add("Nome", GetType(String))
        result.Columns.Add("NomeAluno", GetType(String))
        result.Columns.Add("Foto", GetType(System.Drawing.Image))
        result.Columns.Add("PK_Imagem", GetType(Integer))
        result.Columns.Add("TemFoto", GetType(String))
        result.AcceptChanges()

        Dim rows As List(Of DTOFotosAlunos) = DaListaAlunosFotos(Processo, Letra, IDEscola)

        For Each row As DTOFotosAlunos In rows
            Dim TemFoto As String = "Sem Foto"
            ' A non-zero PK_Imagem means an image record was found, and the row is marked "Com
            ' Foto".
            If row.PK_Imagem Then
                TemFoto = "Com Foto"
            End If
            result.Rows.Add(row.PK_Aluno, row.Processo, row.Nome, row.NomeAluno, row.Foto, row.PK_Imagem, TemFoto)
        Next

        Return result
    End Function

    ''' <summary>
    ''' IsNew is True when no image row exists for the student, which is reported as no photo.
    ''' </summary>
    Public Function VerificaAlunoTemFoto(IDAluno As Integer) As Boolean
        Dim rec As New DALIMAGENS.Imagem(DALIMAGENS.Imagem.Columns.Fk_Aluno, IDAluno)
        If rec.IsNew = True Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' For a new student, the next process number is read and the record saved inside one lock, so
    ''' two calls on this instance cannot both read the same MAX before either saves. Existing
    ''' students keep their current number.
    ''' </summary>
    Public Function GravaAluno(AlunoIdent As DALIDENT.IdentAluno, IDEscola As Integer, NovoAluno As Boolean) As DALIDENT.IdentAluno
        SyncLock lockObj
            If NovoAluno = True Then AlunoIdent.NumeroProcesso = DaUltimoNumeroProcesso(IDEscola)
            AlunoIdent.Save()
            Return AlunoIdent
        End SyncLock
    End Function

    ''' <summary>
    ''' Lists students enrolled in AnoLectivo in classes that the school offers, limited to courses
    ''' with Fk_SistemaEnsino equal to 2. A student appears once for each distinct class, year and
    ''' course-system combination left after grouping.
    ''' </summary>
    Public Function DaListagemGeralAlunosRecorrente(AnoLectivo As Integer, IDEscola As Integer) As List(Of DTOProcuraAlunos)
        Dim listaAlunos As New List(Of DTOProcuraAlunos)
        Dim ds As DataSet = DAL.DB.Select(New Aggregate(DAL.Matricula.Fk_AlunoColumn, "FK_Aluno", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Turma.DesignacaoColumn, "Turma", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.NomeAnoEscolar.DesignacaoColumn, "Ano", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Turma.AnoLectivoColumn, SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.OfertaCurricular.Fk_TurmaColumn, "IDTurma", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Curso.Fk_SistemaEnsinoColumn, SubSonic.AggregateFunction.GroupBy)
                                      ).
        From(DAL.Matricula.Schema).
        InnerJoin(DAL.LinhaMatricula.Fk_MatriculaColumn, DAL.Matricula.Pk_MatriculaColumn).
        InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.LinhaMatricula.Fk_OfertaTurnoColumn).
        InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn).
        InnerJoin(DAL.Turma.Pk_TurmaColumn, DAL.OfertaCurricular.Fk_TurmaColumn).
        InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn).
        InnerJoin(DAL.Curso.Pk_CursoColumn, DAL.MatrizCurricular.Fk_CursoColumn).
        InnerJoin(DAL.NomeAnoEscolar.Pk_NomeAnoEscolarColumn, DAL.Turma.Fk_AnoColumn).
        Where(DAL.Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo).
        And(DAL.OfertaCurricular.Columns.Fk_Turma).In(DAL.DB.Select(DAL.OfertaCurricular.Columns.Fk_Turma).
                                                      From(DAL.OfertaCurricular.Schema).
                                                      Where(DAL.OfertaCurricular.Columns.Fk_Escola).IsEqualTo(IDEscola)).
        And(DAL.Curso.Columns.Fk_SistemaEnsino).IsEqualTo(2).
        ExecuteDataSet

        For Each row As DataRow In ds.Tables(0).Rows
            Dim Ano As String = ""
            Dim EntAluno As New Entidade
            EntAluno.LoadAluno(CInt(row("FK_Aluno")))
            If EntAluno.DataNascimento IsNot DBNull.Value AndAlso EntAluno.DataNascimento <> "" Then
                ServicoUtil.CalculaIdade(CDateMinha(EntAluno.DataNascimento), DateTime.Now)
            End If
            ' Only the designations "10", "11" and "12" are relabelled, for example "11" becomes
            ' "11(2)". Any other designation leaves Ano empty.
            Select Case CStr(row("Ano"))
                Case "10"
                    Ano = "10(1)"
                Case "11"
                    Ano = "11(2)"
                Case "12"
                    Ano = "12(3)"
            End Select
            listaAlunos.Add(New DTOProcuraAlunos(CInt(row("FK_Aluno")), EntAluno.Processo, EntAluno.Nome, EntAluno.Nome, Ano, CStr(row("Turma")), CInt(row("IDTurma"))))
        Next

        Return listaAlunos
    End Function

    ''' <summary>
    ''' Returns the student's documents ordered by date. A null Documento stays Nothing. Entidade,
    ''' Assunto and NomeFicheiro go through CStr, so a null in any of them throws.
    ''' </summary>
    Public Function DaListaDocumentosAluno(IDAluno As Integer) As List(Of DTODocumentoAluno)
        Dim ListaDocumentos As New List(Of DTODocumentoAluno)
        Dim ds As DataSet = DALIMAGENS.DB.Select().From(DALIMAGENS.DocumentosAluno.Schema).
            Where(DALIMAGENS.DocumentosAluno.Columns.Fk_Aluno).IsEqualTo(IDAluno).
            OrderAsc(DALIMAGENS.DocumentosAluno.Columns.DataDocumento).
            ExecuteDataSet

        For Each row As DataRow In ds.Tables(0).Rows
            ' The stored date is read back as text and converted with CDateMinha, then shown as a
            ' short date in the current culture.
            Dim DataTexto As String = CDateMinha(CStr(row("DataDocumento"))).ToShortDateString
            Dim Documento() As Byte = Nothing
            If row("Documento") IsNot DBNull.Value Then
                Documento = DirectCast(row("Documento"), Byte())
            End If
            ListaDocumentos.Add(New DTODocumentoAluno(CInt(row("PK_DocumentoAluno")), CInt(row("FK_Aluno")), DataTexto,
                                                      CStr(row("Entidade")), CStr(row("Assunto")), CStr(row("NomeFicheiro")), Documento))
        Next

        Return ListaDocumentos
    End Function

    Public Sub ApagaDocumentoAluno(IDDocumento As Integer)
        DALIMAGENS.DocumentosAluno.Delete(IDDocumento)
    End Sub

    ''' <summary>
    ''' Fills the document record found by IDDocumento and saves it. When Documento is Nothing the
    ''' stored bytes are left untouched, so metadata can change without re-sending the file. Returns
    ''' the record's key as it stands after Save.
    ''' </summary>
    Public Function GravaDocumentoAluno(IDDocumento As Integer, IDAluno As Integer, Data As Date, Entidade As String, Assunto As String, NomeFicheiro As String, Documento() As Byte) As Integer
        Dim rec As New DALIMAGENS.DocumentosAluno(IDDocumento)
        rec.Fk_Aluno = IDAluno
        rec.DataDocumento = Data
        rec.Entidade = Entidade
        rec.Assunto = Assunto
        rec.NomeFicheiro = NomeFicheiro
        If Documento IsNot Nothing Then
            rec.Documento = Documento
        End If
        rec.Save()
        Return rec.Pk_DocumentoAluno
    End Function

    'Retorna o Percurso Escolar do Aluno ------------------------------------
    Public Function DaListaPercursoEscolarAluno(pkAluno As Integer, NomeEscola As String) As List(Of DTOPercursoEscolarAluno)
        ' Both builders append into this same list, and only after both have run is it sorted with
        ' ComparadorDTOPercursoEscolarAluno.
        Dim ListaPercurso As New List(Of DTOPercursoEscolarAluno)
        DaListaPercursoEscolarAluno_InovarAlunos(pkAluno, ListaPercurso)
        DaListaPercursoEscolarAluno_Profissional(pkAluno, NomeEscola, ListaPercurso)
        ListaPercurso.Sort(New ComparadorDTOPercursoEscolarAluno)
        Return ListaPercurso
    End Function

    ''' <summary>
    ''' Appends two kinds of path entries to lPercurso and returns that same list. The first kind is
    ''' pre-existing records for academic years that have no enrolment. The second is one entry per
    ''' enrolment. Lookup tables for level, year and school names are loaded once and reused for
    ''' every row.
    ''' </summary>
    Public Function DaListaPercursoEscolarAluno_InovarAlunos(pkAluno As Integer, lPercurso As List(Of DTOPercursoEscolarAluno)) As List(Of DTOPercursoEscolarAluno)
        'Inovar Alunos da escola
        Dim SQL As String
        ' One row per class, enrolment and TransitaAno value. Within a year, the DESC ordering
        ' places a TransitaAno of 1 before 0.
        SQL = "SELECT M_Turma.PK_Turma, M_Turma.AnoLectivo, M_Turma.FK_Escola, M_Matricula.FK_Nivel, M_Matricula.FK_AnoNaTurma, M_Matricula.PK_Matricula, M_LinhaMatricula.TransitaAno "
        SQL &= "FROM M_Turma INNER JOIN M_Matricula ON M_Turma.PK_Turma = M_Matricula.FK_Turma INNER JOIN M_LinhaMatricula ON M_Matricula.PK_Matricula = M_LinhaMatricula.FK_Matricula "
        SQL &= "WHERE (M_Matricula.FK_Aluno = " & pkAluno & ") "
        SQL &= "GROUP BY M_Turma.PK_Turma, M_Turma.AnoLectivo, M_Turma.FK_Escola, M_Matricula.FK_Nivel, M_Matricula.FK_AnoNaTurma, M_Matricula.PK_Matricula, M_LinhaMatricula.TransitaAno "
        SQL &= "ORDER BY M_Turma.AnoLectivo, M_LinhaMatricula.TransitaAno DESC"
        Dim percursoInovar As DataTable = ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Basico, SQL).Tables(0)

        'Restantes alunos sem dados no Inovar Alunos (percurso pre-existente)
        Dim strListaAnosInovar As String = BuildIN(DataTables.Distinct(percursoInovar, "AnoLectivo"), "")
        SQL = "SELECT D_PercursoEscolarAluno.PK_PercursoEscolarAluno, D_PercursoEscolarAluno.AnoLectivo, D_PercursoEscolarAluno.AnoLectivoTexto, D_PercursoEscolarAluno.NomeEscola, D_PercursoEscolarAluno.FK_AnoEscolar, D_PercursoEscolarAluno.NomeAnoEscolar, D_PercursoEscolarAluno.FK_NivelEscolar, I_IdentAluno.NOME "
        SQL &= "FROM D_PercursoEscolarAluno INNER JOIN I_IdentAluno ON D_PercursoEscolarAluno.FK_Aluno = I_IdentAluno.PK_IdentAluno "
        SQL &= "WHERE (I_IdentAluno.PK_IdentAluno = " & pkAluno & ") AND (NOT (D_PercursoEscolarAluno.AnoLectivo IN " & strListaAnosInovar & ")) "
        SQL &= "ORDER BY D_PercursoEscolarAluno.AnoLectivo"
        Dim percursoPreExistente As DataTable = ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, SQL).Tables(0)

        ' Level names come from the Misi connection. If a key repeats, the first name is kept.
        Dim dictMisi As New Dictionary(Of Integer, String)
        SQL = "SELECT PK_NivelEnsino, Designacao FROM NivelEnsino"
        For Each rw As DataRow In ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Misi, SQL).Tables(0).Rows
            If dictMisi.ContainsKey(rw("PK_NivelEnsino")) = False Then
                dictMisi.Add(rw("PK_NivelEnsino"), rw("Designacao"))
            End If
        Next

        ' TransitaAno per year-in-class for this student, with higher values first, so the first
        ' match for a year is 1 whenever any row for that year has it.
        SQL = "SELECT M_LinhaMatricula.TransitaAno, M_Matricula.FK_AnoNaTurma "
        SQL &= "FROM M_LinhaMatricula INNER JOIN M_Matricula ON M_LinhaMatricula.FK_Matricula = M_Matricula.PK_Matricula "
        SQL &= "WHERE (M_Matricula.FK_Aluno = " & pkAluno & ") "
        SQL &= "GROUP BY M_Matricula.FK_AnoNaTurma, M_LinhaMatricula.TransitaAno "
        SQL &= "ORDER BY M_LinhaMatricula.TransitaAno DESC"
        Dim dtTransita As DataTable = ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Basico, SQL).Tables(0)

        'Adiciona percursos do inovar alunos sem info do inovar aluno nestes anos      
        For Each rw As DataRow In percursoPreExistente.Rows
            Dim nivelEscolar As Integer = ServicoUtil.TryGetValue(Of Integer)(rw("FK_NivelEscolar"), 0)
            Dim desigNiv As String = ""
            Dim anoEscolar As Integer = ServicoUtil.TryGetValue(Of Integer)(rw("FK_AnoEscolar"), 0)
            Dim trans As Boolean = False
            Dim rowsTrans() As DataRow
            If dictMisi.ContainsKey(nivelEscolar) Then desigNiv = dictMisi(nivelEscolar)

            ' Only the first matching row is read. For example, year 5 rows with TransitaAno 1 and
            ' 0 give trans = True, and no match leaves it False.
            rowsTrans = dtTransita.Select("Fk_AnoNaTurma = " & anoEscolar)
            For i = 0 To rowsTrans.Length - 1
                Dim rwTrans As DataRow = rowsTrans(i)
                trans = ServicoUtil.TryGetValue(Of Boolean)(rwTrans("TransitaAno"), False)
                Exit For
            Next
            ' Pre-existing entries carry their own record key, the flag True, and 0 for class and
            ' enrolment.
            lPercurso.Add(New DTOPercursoEscolarAluno(rw("PK_PercursoEscolarAluno"), pkAluno, nivelEscolar, desigNiv,
                                          anoEscolar, ServicoUtil.TryGetValue(Of String)(rw("NomeAnoEscolar"), ""),
                                          ServicoUtil.TryGetValue(Of Integer)(rw("AnoLectivo"), 0), ServicoUtil.TryGetValue(Of String)(rw("AnoLectivoTexto"), ""),
                                          ServicoUtil.TryGetValue(Of String)(rw("NomeEscola"), ""), True, 0, 0, trans))
        Next

        ' Maps each school-year key to a list of its level key and its designation, which are read
        ' back below by index 0 and index 1.
        Dim dictRecorrente As New Dictionary(Of Integer, List(Of String))
        For Each rw As DataRow In ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, "SELECT * FROM D_NomeAnoEscolar").Tables(0).Rows
            Dim lInfo As New List(Of String)
            lInfo.Add(rw("FK_NivelEnsino"))
            lInfo.Add(rw("Designacao"))
            If dictRecorrente.ContainsKey(rw("PK_NomeAnoEscolar")) = False Then dictRecorrente.Add(rw("PK_NomeAnoEscolar"), lInfo)
        Next

        Dim dictEscola As New Dictionary(Of Integer, String)
        For Each rw As DataRow In ServicoUtil.GetDataSet(TelsaTraDAL.SubSonicHelper.ConnString.SubsonicProviderHelpers.Ident, "SELECT * FROM D_EscolasAgrupamento").Tables(0).Rows
            If dictEscola.ContainsKey(rw("PK_EscolaAgrupamento")) = False Then dictEscola.Add(rw("PK_EscolaAgrupamento"), rw("NomeEscola"))
        Next

        ' An enrolment can appear on several rows, one per TransitaAno value. Only the first is
        ' kept, and because of the ordering that row has the highest TransitaAno.
        Dim lMatriculasAdicionadas As New List(Of Integer)
        For Each row As DataRow In percursoInovar.Rows
            Dim pkmatricula As Integer = row("Pk_Matricula")
            If Not lMatriculasAdicionadas.Contains(pkmatricula) Then
                lMatriculasAdicionadas.Add(pkmatricula)
                Dim anoEscola As Integer = row("Fk_AnoNaTurma")
                Dim anoLectivo As Integer = row("AnoLectivo")
                Dim pkTurma As Integer = row("Pk_Turma")
                Dim fkEscola As Integer = row("Fk_Escola")
                ' Builds the "N/NN" label from the third and fourth digits of the next year. For
                ' example, 1999 gives "1999/00".
                Dim anoLectivoText As String = anoLectivo & "/" & Mid(anoLectivo + 1, 3, 2)
                Dim desigAnoEscola As String = ""
                Dim desigEscola As String = ""
                Dim desigNivel As String = ""

                Dim Fk_NivelEscolar As Integer = ServicoUtil.TryGetValue(Of Integer)(row("FK_Nivel"), 0)

                If dictRecorrente.ContainsKey(anoEscola) Then desigAnoEscola = dictRecorrente(anoEscola)(1)
                If dictEscola.ContainsKey(fkEscola) Then desigEscola = dictEscola(fkEscola)
                ' The level name is looked up through the year's level key, while Fk_NivelEscolar
                ' from the enrolment row is what fills the DTO's level key.
                If dictRecorrente.ContainsKey(anoEscola) Then If dictMisi.ContainsKey(dictRecorrente(anoEscola)(0)) Then desigNivel = dictMisi(dictRecorrente(anoEscola)(0))
                lPercurso.Add(New DTOPercursoEscolarAluno(0, pkAluno, Fk_NivelEscolar, desigNivel, anoEscola, desigAnoEscola, anoLectivo, anoLectivoText,
                                              desigEscola, False, pkTurma, pkmatricula, ServicoUtil.TryGetValue(Of Boolean)(row("TransitaAno"), False)))
            End If
        Next

        Return lPercurso
    End Function

    ''' <summary>
    ''' Appends one entry per distinct class, year and enrolment among the student's active
    ''' enrolments (MatriculaActiva not 0). Each entry uses the fixed level text, the given school
    ''' name, level key 0 and TransitaAno True. Returns the same list it was given.
    ''' </summary>
    Public Function DaListaPercursoEscolarAluno_Profissional(IDAluno As Integer, NomeEscola As String, LP As List(Of DTOPercursoEscolarAluno)) As List(Of DTOPercursoEscolarAluno)
        Dim ds As DataSet = DAL.DB.Select(New Aggregate(DAL.Turma.Pk_TurmaColumn, "IDTurma", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Turma.Fk_AnoColumn, "IDAno", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Turma.AnoLectivoColumn, "AnoLectivo", SubSonic.AggregateFunction.GroupBy),
                                      New Aggregate(DAL.Matricula.Pk_MatriculaColumn, "IDMatricula", SubSonic.AggregateFunction.GroupBy)
                                      ).
        From(DAL.Turma.Schema).InnerJoin(DAL.OfertaCurricular.Fk_TurmaColumn, DAL.Turma.Pk_TurmaColumn).
        InnerJoin(DAL.OfertaTurno.Fk_OfertaCurricularColumn, DAL.OfertaCurricular.Pk_OfertaCurricularColumn).
        InnerJoin(DAL.LinhaMatricula.Fk_OfertaTurnoColumn, DAL.OfertaTurno.Pk_OfertaTurnoColumn).
        InnerJoin(DAL.Matricula.Pk_MatriculaColumn, DAL.LinhaMatricula.Fk_MatriculaColumn).
        Where(DAL.Matricula.Columns.Fk_Aluno).IsEqualTo(IDAluno).
        And(DAL.Matricula.Columns.MatriculaActiva).IsNotEqualTo(0).
        ExecuteDataSet

        For Each row As DataRow In ds.Tables(0).Rows
            Dim AnoTexto As String = ""
            ' Year keys 14, 15 and 16 get the labels shown. Any other key leaves AnoTexto empty.
            Select Case CInt(row("IDAno"))
                Case 14
                    AnoTexto = "1 (10)"
                Case 15
                    AnoTexto = "2 (11)"
                Case 16
                    AnoTexto = "3 (12)"
            End Select
            Dim AnoLectivoTexto As String = row("AnoLectivo") & "/" & Mid(CInt(row("AnoLectivo")) + 1, 3, 2)
            LP.Add(New DTOPercursoEscolarAluno(0, IDAluno, 0, "Ensino Secundário - Profissional", CInt(row("IDAno")),
                       AnoTexto, CInt(row("AnoLectivo")), AnoLectivoTexto, NomeEscola, False, CInt(row("IDTurma")), CInt(row("IDMatricula")), True))
        Next

        Return LP
    End Function

    ''' <summary>
    ''' Returns "date#school" for the transferred enrolment with the highest Pk_Matricula, where the
    ''' date is the enrolment line's DataSituacao as a short date. It returns "#" when there is no
    ''' transfer, a column is null, no line is found, or the line has no date, so callers can always
    ''' split on '#'.
    ''' </summary>
    Public Function DaSituacaoAlunoSeTransferido(IDAluno As Integer) As String
        Dim Descricao As String = "#"
        Dim ds As DataSet = DAL.DB.Select(New Aggregate(DAL.MatriculaTransferida.NomeEscolaColumn, "NomeEscola", SubSonic.AggregateFunction.GroupBy),
                                          New Aggregate(DAL.Matricula.Pk_MatriculaColumn, "IDMatricula", SubSonic.AggregateFunction.GroupBy)
            ).
            From(DAL.Matricula.Schema).
            InnerJoin(DAL.MatriculaTransferida.Fk_MatriculaColumn, DAL.Matricula.Pk_MatriculaColumn).
            Where(DAL.Matricula.Columns.Fk_Aluno).IsEqualTo(IDAluno).
            OrderDesc(DAL.Matricula.Columns.Pk_Matricula).ExecuteDataSet

        If ds.Tables(0).Rows.Count = 0 Then
            Return Descricao
        Else
            If ds.Tables(0).Rows(0)(0) Is DBNull.Value Then
                Return Descricao
            End If
            If ds.Tables(0).Rows(0)(1) Is DBNull.Value Then
                Return Descricao
            End If
            ' Loads the enrolment line by the enrolment key found above. Its situation date
            ' supplies the date half of the result.
            Dim linhaMatr As New DAL.LinhaMatricula(DAL.LinhaMatricula.Columns.Fk_Matricula, CInt(ds.Tables(0).Rows(0)(1)))
            If linhaMatr.IsNew = False Then
                If linhaMatr.DataSituacaoHasValue = False Then Return Descricao
                Descricao = linhaMatr.DataSituacao.ToShortDateString & "#" & ds.Tables(0).Rows(0)(0)
            End If
        End If

        Return Descricao
    End Function

End Class
End Namespace
