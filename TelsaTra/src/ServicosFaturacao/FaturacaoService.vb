' Builds billing data for every student, keyed by student Id, for one school year. GetDcAlunos
' reads all students from the InoIdent database. It then calls DevDcMatriculaRecorrente for class,
' year and enrolment situation from InoMatriculas, and DevDcCodigosPostais for postal codes from
' InoMisi. The three results are joined in memory by student Id and postal-code Id. A student with
' no matching enrolment or postal code still gets an entry, with those fields left as empty
' strings.
Imports Faturacao.ExternalServices.Domain
Imports GalmelioDal
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Collections
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports GalmelioServices.GLOBAL_.UtilService
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services

Namespace ServicosFaturacao
Public Class FaturacaoService
    Public Function GetDcAlunos(AnoLetivo As Integer) As Dictionary(Of Integer, DadosAluno)
        Dim cols0 As String() = {IdentAluno.Columns.Pk_IdentAluno _
                                 , IdentAluno.Columns.Nome _
                                 , IdentAluno.Columns.Residencia _
                                 , IdentAluno.Columns.Id_Codigo_Postal _
                                 , IdentAluno.Columns.NFiscal _
                                 , IdentAluno.Columns.NumeroProcesso}

        ' No WHERE clause: every student row is read, and every Id read is sent on to the
        ' enrolment lookup.
        Dim strSql As String = DB.Select(cols0).From(IdentAluno.Schema).BuildSqlStatement()
        Dim SqlDataTable As DataTable = SQL.Q(SQL.BD.InoIdent, strSql, SQL.EmptyParam)
        Dim listaIdsAlunos As List(Of Integer) = SqlDataTable.ColumnAsList(Of Integer)(IdentAluno.Columns.Pk_IdentAluno)

        Dim dcMatriculas As Dictionary(Of Integer, Tuple(Of String, String, String, Date)) = DevDcMatriculaRecorrente(AnoLetivo, listaIdsAlunos)

        ' Starts as {-1} so the IN list built in DevDcCodigosPostais is never empty when the
        ' student table has no rows.
        Dim lstIDsCodigoPostal As New List(Of Integer) From {-1}
        If SqlDataTable.Rows.Count > 0 Then
            lstIDsCodigoPostal = SqlDataTable.Select.Distinct("ID_Codigo_Postal").ToList
        End If

        Dim dcCodigosPostais As Dictionary(Of Integer, DTOCodigoPostal) = DevDcCodigosPostais(lstIDsCodigoPostal)

        Dim dcAlunos As New Dictionary(Of Integer, DadosAluno)

        For Each row As DataRow In SqlDataTable.Rows
            ' Rows whose Id reads as 0 are skipped entirely, so they appear in neither result.
            Dim IDAluno As Integer = row.Try(IdentAluno.Columns.Pk_IdentAluno, 0)

            If IDAluno <> 0 Then
                Dim NomeAluno As String = row.Try(Of String)(IdentAluno.Columns.Nome, "")
                Dim MoradaFiscal As String = row.Try(Of String)(IdentAluno.Columns.Residencia, "")
                Dim IDCodigoPostal As Integer = row.Try(IdentAluno.Columns.Id_Codigo_Postal, 0)
                Dim dtoCP As DTOCodigoPostal = dcCodigosPostais.Try(IDCodigoPostal, Nothing)
                Dim LocalidadeFiscal As String = ""
                Dim CodigoPostalFiscal As String = ""
                If dtoCP IsNot Nothing Then
                    LocalidadeFiscal = dtoCP.Localidade
                    ' Postal code is rebuilt as CP4 and CP3 joined by a hyphen, e.g. "1000" and
                    ' "001" give "1000-001".
                    CodigoPostalFiscal = dtoCP.CP4 & "-" & dtoCP.CP3
                End If
                Dim NIF As String = row.Try(Of String)(IdentAluno.Columns.NFiscal, "")
                Dim NumProcesso As Integer = row.Try(IdentAluno.Columns.NumeroProcesso, 0)

                Dim Turma As String = ""
                Dim nAno As String = ""
                Dim paramsmatricula As Tuple(Of String, String, String, Date) = dcMatriculas.Try(IDAluno, Nothing)
                Dim SituacaoAbr As String = ""
                Dim DataSituacao As Date?

                If paramsmatricula IsNot Nothing Then
                    Turma = paramsmatricula.Item1
                    nAno = paramsmatricula.Item2
                    SituacaoAbr = paramsmatricula.Item3
                    ' A null DataSituacao in the database arrives here as Date.MinValue, so the
                    ' nullable property gets that value rather than Nothing.
                    DataSituacao = paramsmatricula.Item4
                End If

                Dim dtoAluno As New DadosAluno(IDAluno, NomeAluno, MoradaFiscal, LocalidadeFiscal, CodigoPostalFiscal, "", NIF, NumProcesso, Turma, nAno, NIF)

                dtoAluno.SituacaoAbr = SituacaoAbr
                dtoAluno.DataSituacao = DataSituacao
                ' Appends the ordinal suffix, e.g. AnoEscolar "11" becomes "11º Ano"; an empty
                ' year stays empty.
                dtoAluno.AnoEscolarDescricao = If(Not String.IsNullOrEmpty(dtoAluno.AnoEscolar), dtoAluno.AnoEscolar & "º Ano", "")

                ' Dictionary.Add throws on a repeated key, so student Ids must be unique in the
                ' table.
                dcAlunos.Add(IDAluno, dtoAluno)
            End If
        Next
        Return dcAlunos
    End Function

    ''' <summary>
    ''' Obtém um dicionário CP->DTO para os Ids passados
    ''' </summary>
    Public Function DevDcCodigosPostais(ListaIdsCodigosPostal As List(Of Integer)) As Dictionary(Of Integer, DTOCodigoPostal)
        Dim strSql As String = TelsaTraDAL.DAL.DB.Select.From(DALMISI.T_Codigos_Postai.Schema).BuildSqlStatement()
        ' The filter is appended as raw text after the generated SELECT, so the caller's list is
        ' the only restriction on the rows returned.
        strSql &= " WHERE " & DALMISI.T_Codigos_Postai.Columns.Id & " IN " & BuildIN(ListaIdsCodigosPostal, "")

        Dim sdt As DataTable = SQL.Q(SQL.BD.InoMisi, strSql, SQL.EmptyParam)

        Dim dc As New Dictionary(Of Integer, DTOCodigoPostal)
        For Each row As DataRow In sdt.Rows
            Dim IdCodigoPostal As Integer = row.Try(DALMISI.T_Codigos_Postai.Columns.Id, 0)

            Dim CP3 As String = row.Try(Of String)(DALMISI.T_Codigos_Postai.Columns.CP3, "")
            Dim CP As String = row.Try(Of String)(DALMISI.T_Codigos_Postai.Columns.Codigo, "")
            Dim Localidade As String = row.Try(Of String)(DALMISI.T_Codigos_Postai.Columns.Localidade, "")

            ' Rows with Id 0 are dropped. A repeated Id would make Add throw.
            If IdCodigoPostal <> 0 Then
                Dim dto As New DTOCodigoPostal(CP3, CP, Localidade)
                dc.Add(IdCodigoPostal, dto)
            End If
        Next
        Return dc
    End Function

    ''' <summary>
    ''' Obtém um dicionário IDALUNO/Tuple(Of Turma, AnoEscolar, Situação, DataSituacao) para o anoLetivo e Lista de IDs passados
    ''' </summary>    
    Public Function DevDcMatriculaRecorrente(anoLetivo As Integer, listaIdsAlunos As List(Of Integer)) As Dictionary(Of Integer, Tuple(Of String, String, String, Date))

        ' * Construir o SQL
        ' * * Há DB limit quanto ao número de items em IN (...). Nos servidores SQL Server atuais, com a configuração actual,
        '     diria que este limite é próximo de 2100/2500. Assim que a lista ultrapassa 2100 items, temos de vigiar
        '     No caso de ser necessário, para já, por prevenção, faremos este limite em 2000
        If listaIdsAlunos.Count = 0 Then Return New Dictionary(Of Integer, Tuple(Of String, String, String, Date))

        ' Lists above 2000 Ids go through GetSplittedList with size 2000, and each piece runs as
        ' its own query. This stays under the IN-list limit described above.
        Dim lOfIdsAluno As New List(Of List(Of Integer))
        If listaIdsAlunos.Count > 2000 Then
            lOfIdsAluno = UtilService.GetSplittedList(listaIdsAlunos, 2000)
        Else
            lOfIdsAluno.Add(listaIdsAlunos)
        End If

        ' * Executar SQL, fragmentando por 2000 
        Dim sdt As New DataTable
        For Each l As List(Of Integer) In lOfIdsAluno
            Dim strSql As String
            strSql = "SELECT M_Matricula.FK_Aluno, M_Turma.Designacao AS TURMA, M_Turma.FK_Ano, M_LinhaMatricula.FK_SituacaoMatricula, M_LinhaMatricula.DataSituacao "
            strSql &= "FROM M_Turma INNER JOIN "
            strSql &= "M_OfertaCurricular ON M_Turma.PK_Turma = M_OfertaCurricular.FK_Turma INNER JOIN "
            strSql &= "M_OfertaTurno ON M_OfertaCurricular.PK_OfertaCurricular = M_OfertaTurno.FK_OfertaCurricular INNER JOIN "
            strSql &= "M_LinhaMatricula ON M_OfertaTurno.PK_OfertaTurno = M_LinhaMatricula.FK_OfertaTurno INNER JOIN "
            strSql &= "M_Matricula ON M_LinhaMatricula.FK_Matricula = M_Matricula.PK_Matricula "
            ' The school year is a bound parameter, while the Ids are inlined through BuildIN.
            strSql &= "WHERE (M_Turma.AnoLectivo = @ano) AND (M_Matricula.FK_Aluno IN " & BuildIN(l, "") & ") "
            ' Grouping by every selected column removes duplicate rows. A student can still return
            ' several rows if they have more than one class, year or situation.
            strSql &= "GROUP BY M_Matricula.FK_Aluno, M_Turma.Designacao, M_Turma.FK_Ano, M_LinhaMatricula.FK_SituacaoMatricula, M_LinhaMatricula.DataSituacao "

            Dim sqdt As DataTable = SQL.Q(SQL.BD.InoMatriculas, strSql, SQL.Parameter("ano", anoLetivo))

            If sqdt.Rows.Count > 0 Then
                ' Merge appends each chunk's rows. The first merge also gives the empty sdt its
                ' columns.
                sdt.Merge(sqdt)
            End If
        Next

        If sdt.Rows.Count = 0 Then Return New Dictionary(Of Integer, Tuple(Of String, String, String, Date))


        ' Loads the whole situation table as Id to abbreviation on every call. Unknown situation
        ' Ids end up as "".
        Dim dcSituacoes As Dictionary(Of Integer, String) = TelsaTraDAL.DAL.DB.Select(TelsaTraDAL.DAL.SituacaoMatricula.Columns.Pk_SituacaoMatricula, TelsaTraDAL.DAL.SituacaoMatricula.Columns.Abreviatura).From(TelsaTraDAL.DAL.SituacaoMatricula.Schema).ExecuteDataSet().Tables(0).ToDictionary(TelsaTraDAL.DAL.SituacaoMatricula.Columns.Pk_SituacaoMatricula, TelsaTraDAL.DAL.SituacaoMatricula.Columns.Abreviatura)

        ' Translates year Ids to school-year numerals: 14, 15 and 16 become "10", "11" and "12".
        ' Any other Fk_Ano yields "" through the Try default.
        Dim dcNAno As New Dictionary(Of Integer, String)
        dcNAno.Add(14, "10")
        dcNAno.Add(15, "11")
        dcNAno.Add(16, "12")

        Dim dc As New Dictionary(Of Integer, Tuple(Of String, String, String, Date))
        For Each row As DataRow In sdt.Rows
            Dim IDAluno As Integer = row.Try("Fk_Aluno", 0)
            Dim minhaTurma As String = row.Try(Of String)("TURMA", "")
            Dim IdAno As Integer = row.Try("Fk_Ano", 0)

            Dim IDSituacao As Integer = row.Try("FK_SituacaoMatricula", 0)

            Dim SituacaoAbr As String = ""

            If dcSituacoes.ContainsKey(IDSituacao) Then
                SituacaoAbr = dcSituacoes(IDSituacao)
            End If

            Dim DataSituacao As Date = row.Try(Of Date)("DataSituacao", Date.MinValue)
            ' * Passagem do Id do Ano para o numeral correspondente do Ano
            Dim nAno As String = dcNAno.Try(IdAno, "")
            ' Only the first row seen for a student is kept. The SQL has no ORDER BY, so which of
            ' several rows wins is decided by the database's row order.
            If Not dc.ContainsKey(IDAluno) Then dc.Add(IDAluno, New Tuple(Of String, String, String, Date)(minhaTurma, nAno, SituacaoAbr, DataSituacao))
        Next

        Return dc
    End Function

End Class
End Namespace
