' Builds fixed-width text records for the students of a school year. DaListaAlunosExportarEnes
' picks the student/turma pairs through a SubSonic query. ExpAlunos and ExpAlunosMora take that
' list and write one padded line per student, reading PK_Aluno and FK_Turma from each DTO. They
' re-read identity data from I_IdentAluno with parameterised SQL and look up course, matrícula,
' parish and postal-code rows. Each field is cut with Left and padded to a set width so every
' value keeps its position in the line. Students with no I_IdentAluno row produce no line.
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core
Imports GalmelioMais.Core.SQL
Imports GalmelioMais.Core.[Shared]
Imports TelsaTraDAL.DAL
Imports SubSonic
Imports RecorrenteService.DALDTOs

Namespace Services
Public Class ENESService

    ''' <summary>
    ''' Returns one DTO per distinct student and turma that passes the filters, with the turma
    ''' designation and id taken from the query row and the student data loaded through Entidade.
    ''' </summary>
    Public Function DaListaAlunosExportarEnes(ByVal AnoLectivo As Integer, ByVal IDEscola As Integer) As List(Of DTOProcuraAlunos)

        Dim Uts As New UtilService
        Dim DTAlunos As DataTable
        Dim AlunoEntidade As Entidade
        Dim AlunoDTO As DTOProcuraAlunos
        Dim Lista As New List(Of DTOProcuraAlunos)

        ' Grouping by every selected column removes duplicate rows, since a student has one row
        ' per enrolment line. A student enrolled in two qualifying turmas still gives two rows.
        ' The filters keep the given AnoLectivo, the fixed Fk_Ano and Fk_SistemaEnsino values, and
        ' turmas that have an OfertaCurricular for IDEscola.
        DTAlunos = DB.Select(New Aggregate(Matricula.Fk_AlunoColumn, "FK_Aluno", AggregateFunction.GroupBy),
                             New Aggregate(Turma.DesignacaoColumn, "Turma", AggregateFunction.GroupBy),
                             New Aggregate(NomeAnoEscolar.DesignacaoColumn, "Ano", AggregateFunction.GroupBy),
                             New Aggregate(Turma.AnoLectivoColumn, AggregateFunction.GroupBy),
                             New Aggregate(OfertaCurricular.Fk_TurmaColumn, "IDTurma", AggregateFunction.GroupBy),
                             New Aggregate(Curso.Fk_SistemaEnsinoColumn, AggregateFunction.GroupBy),
                             New Aggregate(Turma.Fk_AnoColumn, AggregateFunction.GroupBy)).From(Matricula.Schema).
                        InnerJoin(LinhaMatricula.Fk_MatriculaColumn, Matricula.Pk_MatriculaColumn).
                        InnerJoin(OfertaTurno.Pk_OfertaTurnoColumn, LinhaMatricula.Fk_OfertaTurnoColumn).
                        InnerJoin(OfertaCurricular.Pk_OfertaCurricularColumn, OfertaTurno.Fk_OfertaCurricularColumn).
                        InnerJoin(Turma.Pk_TurmaColumn, OfertaCurricular.Fk_TurmaColumn).
                        InnerJoin(MatrizCurricular.Pk_MatrizCurricularColumn, OfertaCurricular.Fk_MatrizCurricularColumn).
                        InnerJoin(Curso.Pk_CursoColumn, MatrizCurricular.Fk_CursoColumn).
                        InnerJoin(NomeAnoEscolar.Pk_NomeAnoEscolarColumn, Turma.Fk_AnoColumn).
                         Where(Turma.Columns.AnoLectivo).IsEqualTo(AnoLectivo).
                         And(Turma.Columns.Fk_Ano).IsEqualTo(16).
                          And(OfertaCurricular.Columns.Fk_Turma).In(DB.Select(OfertaCurricular.Columns.Fk_Turma).From(OfertaCurricular.Schema).
                          Where(OfertaCurricular.Columns.Fk_Escola).IsEqualTo(IDEscola)).
                        And(Curso.Columns.Fk_SistemaEnsino).IsEqualTo(2).
                          ExecuteDataSet().Tables(0)


        For Each ROWAluno As DataRow In DTAlunos.Rows

            ' A new Entidade is loaded for each row, so this costs one student load per returned
            ' row.
            AlunoEntidade = New Entidade
            AlunoEntidade.LoadAluno(CInt(ROWAluno("FK_Aluno")))

            ' The third and fifth arguments are left empty. Only the turma designation and turma
            ' id come from the grouped query.
            AlunoDTO = New DTOProcuraAlunos(AlunoEntidade.PK_Alunos, AlunoEntidade.Processo, "",
                                     AlunoEntidade.Nome, "", CStr(ROWAluno("Turma")), CInt(ROWAluno("IDTurma")))

            Lista.Add(AlunoDTO)
        Next

        Return Lista

    End Function

    ''' <summary>
    ''' Produces one 136-character line per student that has an I_IdentAluno row, in the order of
    ''' the input list.
    ''' </summary>
    Public Function ExpAlunos(ByVal lista As List(Of DTOProcuraAlunos), ByVal anoLectivo As Integer) As List(Of String)
        Dim Uts As New UtilService
        Dim Exportar As String = ""
        Dim Lst As New List(Of String)

        For Each ROWAluno As DTOProcuraAlunos In lista

            Dim SQL = "SELECT NOME, SEXO, NASCIMENTO, BI, NumeroProcesso, OutroDocIdent, Cedula, Passaporte, ID_TipoDocIdent " &
                "FROM I_IdentAluno WHERE Pk_IdentAluno = @alunopk"

            Dim DTAluno As DataTable = Q(BdItem.DbERPprodMatricula, SQL, Parameter("alunopk", ROWAluno.PK_Aluno))

            ' A missing identity row jumps to the label just before Next, so that student is
            ' skipped without adding an entry.
            If DTAluno.Rows.Count = 0 Then GoTo proximo

            ' Defaults used when no document case overrides them: nine blanks for the number, four
            ' blanks for the code, and type "1".
            Dim Cl_Numero_Beneficiario As String = Left("", 9).PadLeft(9, " ") '1-9
            Dim Cl_Codigo_Beneficiario As String = Left("", 4).PadRight(4, " ") '10-13
            Dim Cl_TipoDocIdentsfc As String = Left("1", 1).PadRight(1, " ") '14


            Dim ID_TipoDocIdent As Integer = DTAluno.Rows(0).Try("ID_TipoDocIdent", 0)

            ' The document type decides both the number fields and the one-character type field.
            ' Any unlisted type, including the fallback 0, blanks the type and keeps the blank
            ' number.
            Select Case ID_TipoDocIdent
                Case 1 ' BI
                    If DTAluno.Rows(0).Try("OutroDocIdent") <> "" Then
                        ' Example: OutroDocIdent "12345678X" gives Left 8 = "12345678",
                        ' left-padded to " 12345678".
                        Cl_Numero_Beneficiario = Left(DTAluno.Rows(0).Try("OutroDocIdent"), 8).PadLeft(9, " ") '1-9
                    End If
                Case 2 ' Cédula
                    Cl_Numero_Beneficiario = Left("", 8).PadLeft(9, " ") '1-9
                    Cl_TipoDocIdentsfc = " " '14
                Case 3 ' Passaporte
                    Cl_Numero_Beneficiario = Left("", 8).PadLeft(9, " ") '1-9
                    Cl_TipoDocIdentsfc = " " '14
                Case 5 ' ID Nacional
                    If DTAluno.Rows(0).Try("OutroDocIdent") <> "" Then
                        Cl_Numero_Beneficiario = Left(DTAluno.Rows(0).Try("OutroDocIdent"), 8).PadLeft(9, " ") '1-9
                        ' Example: "123456789ABC" (12 characters) gives " 12345678" for positions
                        ' 1-9 and Right 4 = "9ABC" for positions 10-13. A value of 8 characters or
                        ' fewer keeps the four blanks.
                        If DTAluno.Rows(0).Try("OutroDocIdent").Length > 8 Then
                            Cl_Codigo_Beneficiario = Right(DTAluno.Rows(0).Try("OutroDocIdent"), 4).PadRight(4, " ") '10-13
                        End If
                    End If
                Case 9 ' Autorização de residência
                    Cl_TipoDocIdentsfc = Left("9", 1).PadRight(1, " ") '14
                    If DTAluno.Rows(0).Try("OutroDocIdent") <> "" Then
                        Cl_Numero_Beneficiario = Left(DTAluno.Rows(0).Try("OutroDocIdent"), 8).PadLeft(9, " ") '1-9
                    End If
                Case Else
                    Cl_TipoDocIdentsfc = " " '14
            End Select


            ' Splitting on single spaces and keeping only non-blank parts collapses repeated
            ' spaces. For example, "  Ana   Maria " becomes "Ana Maria", which is then cut and
            ' padded to exactly 60 characters.
            Dim Cl_Nome_Beneficiario As String = DTAluno.Rows(0).Try("NOME") '15-74
            Dim aux_nome() = Cl_Nome_Beneficiario.Split(" ")
            Dim Tmp_Nome = ""
            For wNb = 0 To aux_nome.Length - 1
                If Trim(aux_nome(wNb)) <> "" Then Tmp_Nome = Tmp_Nome + Trim(aux_nome(wNb)) + " "
            Next
            Cl_Nome_Beneficiario = Left(Trim(Tmp_Nome), 60).PadRight(60, " ")

            ' A missing or unparsable date becomes the 1900-01-01 sentinel, which the next line
            ' turns into an empty string and so into eight blanks. A real date of 5 March 2010
            ' becomes "20100305".
            Dim Cl_DtNasc As Date = If(IsDate(DTAluno.Rows(0)("NASCIMENTO")), CDate(DTAluno.Rows(0)("NASCIMENTO")), #1/1/1900#) '80-87
            Dim tmpNasc = If(Cl_DtNasc = #1/1/1900#, "", Cl_DtNasc.Year.ToString + Cl_DtNasc.Month.ToString.PadLeft(2, "0") + Cl_DtNasc.Day.ToString.PadLeft(2, "0")) '80-87
            Dim Cl_DtNasc2 As String = tmpNasc
            Dim Cl_DtNasc3 As String = Left(Trim(Cl_DtNasc2), 8).PadRight(8, " ") '80-87

            ' Only the first character of Sexo is kept. An empty value gives one blank.
            Dim Cl_Sexo As String = Left(DTAluno.Rows(0).Try("Sexo"), 1).PadRight(1, " ") '88

            ' The course is found through the student's turma, not through the student.
            Dim IDCurso = (New CursoService).DaIDCursoPelaTurma(ROWAluno.FK_Turma)
            Dim CursoDA As New Curso(IDCurso)

            Dim Cl_CodCurso As String = Left(CursoDA.Nome, 6).PadRight(6, " ") '89-94

            Dim Cl_CodConcelho As String = ""
            ' Only the four listed CodigoInterno values get a three-character code. Any other
            ' value gives three blanks.
            Select Case CursoDA.CodigoInterno
                Case "1"
                    Cl_CodConcelho = Left("C80", 3).PadRight(3, " ") '95-97
                Case "2"
                    Cl_CodConcelho = Left("C81", 3).PadRight(3, " ") '95-97
                Case "20"
                    Cl_CodConcelho = Left("C82", 3).PadRight(3, " ") '95-97
                Case "5"
                    Cl_CodConcelho = Left("C84", 3).PadRight(3, " ") '95-97
                Case Else
                    Cl_CodConcelho = Left("", 3).PadRight(3, " ") '95-97
            End Select

            ' Example: 2023 gives "2023". A shorter number is right-padded with blanks, and a
            ' longer one is cut to four characters.
            Dim Cl_Ano_letivo As String = Left(Trim(anoLectivo.ToString), 4).PadRight(4, " ") '98-101
            Dim Cl_Esp_5 As String = Left("", 20).PadRight(20, " ") '102-121
            Dim Cl_Id_Beneficiario_Jardim As String = Left(Trim(DTAluno.Rows(0).Try("NumeroProcesso")), 10).PadRight(10, " ") '122-131
            Dim Cl_ID473_1 As String = Left("", 9).PadRight(9, " ") '132-140

            Dim Cl_ID473_1_compl As String = ""

            ' The matrícula is found by student and turma, and its EscalaoAse decides the final
            ' one-character field.
            Dim MatriculaAno As Integer = (New MatriculaService).DaIDMatriculaAluno(ROWAluno.PK_Aluno, ROWAluno.FK_Turma)
            Dim MatriculaEntidade As New Matricula(MatriculaAno)
            Dim EscalaoFinal As String = MatriculaEntidade.EscalaoAse

            ' Matching is exact and case-sensitive. "POPH A" gives "A", "POPHB" gives "B", and
            ' anything else, including lower case or null, stays "N".
            Dim ComplN As String = "N"
            Dim AseA As String() = {"A", "POPHA", "POPH A"}
            If AseA.Contains(EscalaoFinal) Then ComplN = "A"
            Dim AseB As String() = {"B", "POPHB", "POPH B"}
            If AseB.Contains(EscalaoFinal) Then ComplN = "B"

            Cl_ID473_1_compl = Left(ComplN, 1).PadRight(1, " ")

            ' Field widths add up to 9+4+1+60+8+1+3+4+6+20+10+9+1 = 136 characters, in this
            ' concatenation order.
            Exportar = Cl_Numero_Beneficiario & Cl_Codigo_Beneficiario & Cl_TipoDocIdentsfc & Cl_Nome_Beneficiario & Cl_DtNasc3 &
                Cl_Sexo & Cl_CodConcelho & Cl_Ano_letivo & Cl_CodCurso & Cl_Esp_5 & Cl_Id_Beneficiario_Jardim &
                Cl_ID473_1 & Cl_ID473_1_compl

            Lst.Add(Exportar)
            Exportar = ""
proximo:
        Next
        Return Lst

    End Function
    ''' <summary>
    ''' Produces one 379-character address and filiation line per student with an I_IdentAluno row.
    ''' It uses the same document-type rules as ExpAlunos for the number and type fields.
    ''' </summary>
    Public Function ExpAlunosMora(ByVal lista As List(Of DTOProcuraAlunos), ByVal anoLectivo As Integer) As List(Of String)
        Dim Uts As New UtilService
        Dim Exportar As String = ""
        Dim Lst As New List(Of String)
        For Each ROWAluno As DTOProcuraAlunos In lista

            Dim SQL = "SELECT BI, DATA_BI, ID_Arquivo, PAI, MAE, ID_Freguesia_Residencia, ID_Codigo_Postal, RESIDENCIA, TELEFONE1, OutroDocIdent, ID_TipoDocIdent, Passaporte " &
                "FROM I_IdentAluno WHERE Pk_IdentAluno = @pkaluno"

            Dim DTAluno As DataTable = Q(BdItem.DbERPprodMatricula, SQL, Parameter("pkaluno", ROWAluno.PK_Aluno))

            If DTAluno.Rows.Count = 0 Then GoTo proximo

            Dim Cl_1_9 As String = Left("", 9).PadRight(9, " ")
            Dim Cl_10_13 As String = Left("", 4).PadRight(4, " ")
            Dim Cl_14 As String = Left("1", 1).PadRight(1, " ")

            ' The document-type cases match ExpAlunos. Only the number in the first nine positions
            ' and the type character reach the output line.
            Dim ID_TipoDocIdent As Integer = DTAluno.Rows(0).Try("ID_TipoDocIdent", 0)

            Select Case ID_TipoDocIdent
                Case 1 ' BI
                    If DTAluno.Rows(0).Try("OutroDocIdent") <> "" Then
                        Cl_1_9 = Left(DTAluno.Rows(0).Try("OutroDocIdent"), 8).PadLeft(9, " ") '1-9
                    End If
                Case 2 ' Cédula
                    Cl_1_9 = Left("", 8).PadLeft(9, " ") '1-9
                    Cl_14 = " " '14
                Case 3 ' Passaporte
                    Cl_1_9 = Left("", 8).PadLeft(9, " ") '1-9
                    Cl_14 = " " '14
                Case 5 ' ID Nacional
                    If DTAluno.Rows(0).Try("OutroDocIdent") <> "" Then
                        Cl_1_9 = Left(DTAluno.Rows(0).Try("OutroDocIdent"), 8).PadLeft(9, " ") '1-9
                        If CStr(DTAluno.Rows(0)("OutroDocIdent")).Length > 8 Then
                            Cl_10_13 = Right(DTAluno.Rows(0).Try("OutroDocIdent"), 4).PadRight(4, " ") '10-13
                        End If
                    End If
                Case 9 ' Autorização de residência
                    Cl_14 = Left("9", 1).PadRight(1, " ") '14
                    If DTAluno.Rows(0).Try("OutroDocIdent") <> "" Then
                        Cl_1_9 = Left(DTAluno.Rows(0).Try("OutroDocIdent"), 8).PadLeft(9, " ") '1-9
                    End If
                Case Else
                    Cl_14 = " " '14
            End Select
            ' Same sentinel rule as the birth date: an invalid DATA_BI becomes eight blanks, and a
            ' valid one becomes yyyyMMdd.
            Dim Cl_15_25 As DateTime = If(IsDate(DTAluno.Rows(0)("DATA_BI")), CDate(DTAluno.Rows(0)("DATA_BI")), #1/1/1900#)
            Dim Cl_15_25_str As String = Left(Trim(If(Cl_15_25 = #1/1/1900#, "", Cl_15_25.Year.ToString + Cl_15_25.Month.ToString.PadLeft(2, "0") + Cl_15_25.Day.ToString.PadLeft(2, "0"))), 8).PadRight(8, " ")

            ' A missing archive id falls back to 0. The lookup still runs, but its description is
            ' only used when the id is non-zero.
            Dim Cl_26_45 As Integer = Uts.TryGetValue(DTAluno.Rows(0)("ID_Arquivo"), 0)
            SQL = "SELECT Descr FROM D_ArquivoIdentificacao WHERE PK_ArquivoIdentificacao = @idarquiv"
            Dim DTArquivo As DataTable = Q(BdItem.DbERPprodGeral, SQL, Parameter("idarquiv", Cl_26_45))
            Dim Cl_26_45_str As String = Left("", 20).PadRight(20, " ")
            If DTArquivo.Rows.Count > 0 Then
                If Cl_26_45 <> 0 Then Cl_26_45_str = Left(Uts.TryGetValue(DTArquivo.Rows(0)("Descr"), ""), 20).PadRight(20, " ")
            End If
            ' Father and mother names are each cut and padded to 60 characters without collapsing
            ' inner spaces.
            Dim Cl_46_105 As String = Left(Uts.TryGetValue(DTAluno.Rows(0)("PAI"), ""), 60).PadRight(60, " ")
            Dim Cl_106_166 As String = Left(Uts.TryGetValue(DTAluno.Rows(0)("MAE"), ""), 60).PadRight(60, " ")
            Dim Cl_167_206 As String = Left("", 40).PadRight(40, " ")
            Dim Cl_207_210 As String = Left("", 4).PadRight(4, " ")
            ' Parish data is looked up only for a non-zero id. The first column (CodFreg) gives a
            ' four-character code and Freguesia gives a 40-character name; otherwise both stay
            ' blank.
            Dim Cl_Cod_Freguesia_Res As Integer = Uts.TryGetValue(DTAluno.Rows(0)("ID_Freguesia_Residencia"), 0)
            If Cl_Cod_Freguesia_Res <> 0 Then
                SQL = "SELECT CodFreg, Freguesia FROM D_FreguesiasMISI WHERE Pk_FreguesiasMISI = @idfreg"
                Dim DTFreg As DataTable = Q(BdItem.DbERPprodGeral, SQL, Parameter("idfreg", Cl_Cod_Freguesia_Res))
                If DTFreg.Rows.Count > 0 Then
                    Cl_207_210 = Left(Mid(DTFreg.Rows(0)(0), 1, 4), 4).PadRight(4, " ")
                    Cl_167_206 = Left(Trim(DTFreg.Rows(0).Try("Freguesia")), 40).PadRight(40, " ")
                End If
            End If
            ' The substitution runs after the lookup, so it applies only when the looked-up code
            ' was exactly "9901".
            If Cl_207_210 = "9901" Then Cl_207_210 = "9999"
            ' Replace runs after padding. Each two-character line break becomes two spaces, so the
            ' field stays 40 characters wide.
            Dim Cl_211_250 As String = Left(Uts.TryGetValue(DTAluno.Rows(0)("RESIDENCIA"), ""), 40).PadRight(40, " ").Replace(vbCrLf, "  ")
            Dim Cl_251_290 As String = Left("", 40).PadRight(40, " ")
            Dim Cl_Cod_Postal As Integer = Uts.TryGetValue(DTAluno.Rows(0)("ID_Codigo_Postal"), 0)
            Dim Cl_291_294 As String = Left("", 4).PadRight(4, " ")
            Dim Cl_295_297 As String = Left("", 3).PadRight(3, " ")
            Dim Cl_298_337 As String = Left("", 40).PadRight(40, " ")
            ' A non-zero postal id fills the four-digit code, the three-character CP3 suffix and
            ' the 40-character locality. A zero id or no row leaves all three blank.
            If Cl_Cod_Postal <> 0 Then
                SQL = "SELECT * FROM T_CODIGOS_POSTAIS WHERE ID = @idcp"
                Dim DTFreg As DataTable = Q(BdItem.DbERPprodGeral, SQL, Parameter("idcp", Cl_Cod_Postal))
                If DTFreg.Rows.Count > 0 Then
                    Cl_291_294 = Left(DTFreg.Rows(0)("Codigo"), 4).PadRight(4, " ")
                    Cl_295_297 = Left(Uts.TryGetValue(DTFreg.Rows(0)("CP3"), ""), 3).PadRight(3, " ")
                    Cl_298_337 = Left(Uts.TryGetValue(DTFreg.Rows(0)("Localidade"), ""), 40).PadRight(40, " ")
                End If
            End If
            Dim Cl_338_347 As String = Left("", 10).PadRight(10, " ")
            Dim Cl_348_387 As String = Left(Uts.TryGetValue(DTAluno.Rows(0)("TELEFONE1"), ""), 40).PadRight(40, " ")

            ' Widths add up to 9+1+8+20+60+60+4+40+40+40+4+3+40+10+40 = 379 characters. The parish
            ' code is written before the parish name.
            Exportar = Cl_1_9 & Cl_14 & Cl_15_25_str & Cl_26_45_str & Cl_46_105 & Cl_106_166 & Cl_207_210 & Cl_167_206 &
                Cl_211_250 & Cl_251_290 & Cl_291_294 & Cl_295_297 & Cl_298_337 & Cl_338_347 & Cl_348_387
            Lst.Add(Exportar)
            Exportar = ""
proximo:
        Next
        Return Lst
    End Function
End Class
End Namespace
