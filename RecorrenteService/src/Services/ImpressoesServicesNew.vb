' Builds DataTables that feed printed reports: a one-row identification block for a student, a
' per-subject absence summary for one enrolment over a date range, and a class sheet that lays
' students out six per row. Each method creates its column schema first, then gathers values
' through the DAL objects, other services or hand-built SQL, and finally adds rows positionally.
' The methods share no state and need no call order.
Imports ServiceStack.Text
Imports System.Linq
Imports GalmelioDal
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions.Data
Imports TelsaTraDAL
Imports RecorrenteService.DALDTOs


Namespace Services
Partial Public Class ImpressoesServicesNew
    ''' <summary>
    ''' Returns exactly one row, even for an unknown student, because every field starts as an empty
    ''' string or a default label. Rows.Add fills the columns by position, so the value order at the
    ''' end must follow the column order declared here.
    ''' </summary>
    Public Function ImprimirMapa114(ByVal IDAluno As Integer, ByVal IDTurma As Integer, ByVal AnoLetivo As Integer) As DataTable
        Dim dt As New DataTable()

        dt.Columns.Add("Nome", GetType(String))
        dt.Columns.Add("BI", GetType(String))
        dt.Columns.Add("DataNascimento", GetType(String))
        dt.Columns.Add("Morada", GetType(String))
        dt.Columns.Add("Freguesia", GetType(String))
        dt.Columns.Add("Concelho", GetType(String))
        dt.Columns.Add("CodigoPostal", GetType(String))
        dt.Columns.Add("Escalao", GetType(String))
        dt.Columns.Add("TipoDocIdent", GetType(String))

        dt.AcceptChanges()

        Dim da As New DALIDENT.IdentAluno(IDAluno)

        Dim pNome As String = ""
        Dim pOutroDocIdent As String = ""
        ' Default document label. Only a document type id of 5 replaces it with the C.C. label.
        Dim pTipoDocIdent As String = "B.I. n.º"
        Dim pMorada As String = ""
        Dim pFreguesia As String = ""
        Dim pConcelho As String = ""
        Dim pCodigoPostal As String = ""
        Dim pDataNascimento As String = ""

        'Freguesia e Concelho
        If da.Id_Freguesia_ResidenciaHasValue Then
            ' Parish and municipality are joined by comparing the first four characters of the
            ' parish code with the municipality code. The residence parish id is concatenated
            ' straight into the SQL text.
            Dim s1 As String = "SELECT " & DALMISI.Freguesias_Misi.FreguesiaColumn.QualifiedName & ", " &
                DALMISI.Concelhos_Misi.ConcelhoColumn.QualifiedName & " "
            s1 = s1 & "FROM " & DALMISI.Tables.Freguesias_Misi & " INNER JOIN "
            s1 = s1 & DALMISI.Tables.Concelhos_Misi & " ON LEFT(" & DALMISI.Freguesias_Misi.CodFregColumn.QualifiedName & ", 4) = " & DALMISI.Concelhos_Misi.CodConcColumn.QualifiedName & " "
            s1 = s1 & "WHERE (" & DALMISI.Freguesias_Misi.Pk_FreguesiasMISIColumn.QualifiedName & " = " & da.Id_Freguesia_Residencia & ") "

            Dim td As DataTable = SQL.Q([Shared].BdItem.MISI, s1, SQL.EmptyParam)

            ' Any number of rows is accepted. If several come back the last one wins, and with
            ' none both fields stay empty.
            For Each dr As DataRow In td.Rows
                pFreguesia = dr.Try("Freguesia", "")
                pConcelho = dr.Try("Concelho", "")
            Next
        End If

        'Codigo Postal
        If da.Id_Codigo_PostalHasValue Then pCodigoPostal = Replace(New UtilService().DaDadosCodigoPostal(da.Id_Codigo_Postal), "#", " ")

        If da.NascimentoHasValue Then pDataNascimento = da.Nascimento.ToShortDateString
        If da.Nome IsNot Nothing Then pNome = da.Nome
        If da.OutroDocIdent IsNot Nothing Then pOutroDocIdent = da.OutroDocIdent
        If da.Id_TipoDocIdentHasValue Then
            If da.Id_TipoDocIdent = 5 Then pTipoDocIdent = "C.C. n.º"
        End If
        If da.Residencia IsNot Nothing Then pMorada = da.Residencia

        Dim pEscalao As String = ""
        ' A result of 0 is treated as no enrolment for this student in this class, which leaves
        ' Escalao empty.
        Dim pIDMatricula As Integer = New MatriculaService().DaIDMatriculaAluno(IDAluno, IDTurma)
        If pIDMatricula <> 0 Then
            Dim ma As New DAL.Matricula(pIDMatricula)
            ' EscalaoAse is compared with DBNull.Value before use, so a database null leaves
            ' Escalao as an empty string.
            If ma.EscalaoAse IsNot DBNull.Value Then
                pEscalao = ma.EscalaoAse
            End If
        End If


        ' The "BI" column receives OutroDocIdent. The label chosen above goes to the last column,
        ' TipoDocIdent.
        dt.Rows.Add(pNome, pOutroDocIdent, pDataNascimento, pMorada, pFreguesia, pConcelho, pCodigoPostal, pEscalao, pTipoDocIdent)


        Return dt
    End Function

    ''' <summary>
    ''' Produces one row per distinct subject, holding the total absences, the count with letter I,
    ''' and a list of dated absence entries.
    ''' </summary>
    Public Function ImprimirComunicadoFaltasAluno(ByVal IDAluno As Integer, ByVal IDMatricula As Integer, ByVal DataInicio As DateTime, ByVal DataFim As DateTime) As DataTable
        Dim dt As New DataTable
        Dim ds As New DataSet

        dt.Columns.Add("Disciplina", GetType(String))
        dt.Columns.Add("TotalFaltas", GetType(Integer))
        dt.Columns.Add("FaltasInjustificadas", GetType(Integer))
        dt.Columns.Add("DiasFaltas", GetType(String))

        dt.AcceptChanges()

        Dim s As String = DAL.DB.Select(DAL.LinhaMatriculaFaltum.Columns.DataFalta & " AS Data",
                                        DAL.TipoFaltum.Columns.Letra & " AS Falta",
                                        DAL.Disciplina.Columns.NomeExtenso & " AS Disciplina",
                                        DAL.TempoTipoFaltum.Columns.Pk_TempoTipoFalta & " AS IDTempo",
                                        DAL.MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " AS IDGrupoOpcaoDisciplinar") _
                                        .From(DAL.LinhaMatriculaFaltum.Schema) _
                                        .InnerJoin(DAL.LinhaMatricula.Pk_LinhaMatriculaColumn, DAL.LinhaMatriculaFaltum.Fk_LinhaMatriculaColumn) _
                                        .InnerJoin(DAL.TempoTipoFaltum.Fk_LinhaMatriculaFaltaColumn, DAL.LinhaMatriculaFaltum.Pk_LinhaMatriculaFaltaColumn) _
                                        .InnerJoin(DAL.TipoFaltum.Pk_TipoFaltaColumn, DAL.TempoTipoFaltum.Fk_TipoFaltaColumn) _
                                        .InnerJoin(DAL.OfertaTurno.Pk_OfertaTurnoColumn, DAL.LinhaMatricula.Fk_OfertaTurnoColumn) _
                                        .InnerJoin(DAL.OfertaCurricular.Pk_OfertaCurricularColumn, DAL.OfertaTurno.Fk_OfertaCurricularColumn) _
                                        .InnerJoin(DAL.MatrizCurricular.Pk_MatrizCurricularColumn, DAL.OfertaCurricular.Fk_MatrizCurricularColumn) _
                                        .InnerJoin(DAL.Disciplina.Pk_DisciplinaColumn, DAL.MatrizCurricular.Fk_DisciplinaColumn) _
                                        .BuildSqlStatement()
        ' Keeps rows for this enrolment whose enrolment line situation is not 5, with absence
        ' dates inclusively between the two bounds. Both dates are written as dd-MM-yyyy to match
        ' SQL Server conversion style 105, and their time of day is dropped.
        s = s & "WHERE (" & DAL.LinhaMatricula.Columns.Fk_Matricula & " = " & IDMatricula & ") AND (" & DAL.LinhaMatricula.Columns.Fk_SituacaoMatricula & " <> 5) AND (" & DAL.LinhaMatriculaFaltum.Columns.DataFalta &
            " BETWEEN CONVERT(DATETIME,'" & DataInicio.ToString("dd-MM-yyyy") & "',105) AND CONVERT(DATETIME,'" & DataFim.ToString("dd-MM-yyyy") & "',105)) "
        ' Grouping on every selected column collapses duplicates from the joins. Because the
        ' time-slot id is one of the grouped columns, each slot of an absence still counts
        ' separately.
        s = s & "GROUP BY " & DAL.LinhaMatriculaFaltum.Columns.DataFalta & ", " &
                DAL.TipoFaltum.Columns.Letra & ", " &
                DAL.Disciplina.Columns.NomeExtenso & ", " &
                DAL.TempoTipoFaltum.Columns.Pk_TempoTipoFalta & ", " &
                DAL.MatrizCurricular.Columns.Fk_GrupoOpcaoDisciplinar & " "
        s = s & "ORDER BY " & DAL.LinhaMatriculaFaltum.Columns.DataFalta & " "

        ds = New UtilService().GetDataSet(SubSonicHelper.ConnString.SubsonicProviderHelpers.Recorrente, s)


        Dim lista As New List(Of String)
        ' Sorting the default view by subject name means the distinct list, and therefore the
        ' output rows, come out in alphabetical subject order.
        Dim dv As DataView = ds.Tables(0).DefaultView
        dv.Sort = "Disciplina"
        For Each drv As DataRowView In dv
            If Not lista.Contains(drv("Disciplina")) Then
                lista.Add(drv("Disciplina"))
            End If
        Next

        For i As Integer = 0 To lista.Count - 1
            ' Apostrophes are doubled so that subject names containing a quote remain valid
            ' DataTable.Select filter strings. For example, 3 rows for a subject, two of them with
            ' letter I, give TotalFaltas 3 and FaltasInjustificadas 2.
            Dim totalFaltas As Integer = ds.Tables(0).Select("Disciplina = '" & lista(i).Replace("'", "''") & "'").Length
            Dim totalFaltasInj As Integer = ds.Tables(0).Select("Disciplina = '" & lista(i).Replace("'", "''") & "' AND Falta = 'I'").Length

            Dim diasFaltas As String = ""
            ' Entries are joined as date[letter] separated by " ; ", for example "d1[I] ; d2[J]".
            ' The date text comes from the default conversion of the Data value.
            For Each dr As DataRow In ds.Tables(0).Select("Disciplina = '" & lista(i).Replace("'", "''") & "'")
                If Trim(diasFaltas) = "" Then
                    diasFaltas = dr("Data") & "[" & dr("Falta") & "]"
                Else
                    diasFaltas = diasFaltas & " ; " & dr("Data") & "[" & dr("Falta") & "]"
                End If
            Next

            dt.Rows.Add(lista(i), totalFaltas, totalFaltasInj, diasFaltas)

            dt.AcceptChanges()
        Next


        Return dt
    End Function

    ''' <summary>
    ''' Creates 24 columns, four groups of six slots, and fills one row for every six students. The
    ''' SituacaoAluno columns are always left as empty strings.
    ''' </summary>
    Public Function ImprimirMapa039(ByVal IDTurma As Integer, ByVal NumPautaTurmaProcesso As Boolean, ByVal OrdemAlfabetica As Boolean) As DataTable
        Dim ts As New TurmaService
        Dim dt As New DataTable
        Dim lista As List(Of DTOListaAlunosDirectorTurma)

        For i As Integer = 1 To 6
            dt.Columns.Add("NumAluno_" & i, GetType(Integer))
            dt.AcceptChanges()
        Next
        For i As Integer = 1 To 6
            dt.Columns.Add("Foto_" & i, GetType(Byte()))
            dt.AcceptChanges()
        Next
        For i As Integer = 1 To 6
            dt.Columns.Add("NomeAluno_" & i, GetType(String))
            dt.AcceptChanges()
        Next
        For i As Integer = 1 To 6
            dt.Columns.Add("SituacaoAluno_" & i, GetType(String))
            dt.AcceptChanges()
        Next

        lista = ts.DaListaAlunosTurma(IDTurma)
        ' Alphabetical order takes priority. Otherwise the list is sorted by process number or by
        ' order number, matching whichever number is printed in NumAluno.
        If OrdemAlfabetica Then
            lista.Sort(New ComparadorDTOAlunosTurma)
        Else
            If NumPautaTurmaProcesso Then
                lista.Sort(New ComparadorDTOAlunosTurmaProcesso)
            Else
                lista.Sort(New ComparadorDTOAlunosTurmaOrdem)
            End If

        End If


        ' With 14 students this loop runs for i = 0, 6 and 12, giving three rows. The last row
        ' holds two students, and its four remaining slots are padded with 0, Nothing and "".
        For i As Integer = 0 To lista.Count - 1 Step 6
            Dim listaNumPauta As New List(Of Integer)
            Dim listaFotos As New List(Of Byte())
            Dim listaNomes As New List(Of String)

            For j As Integer = i To i + 5
                If j <= lista.Count - 1 Then
                    If NumPautaTurmaProcesso Then
                        listaNumPauta.Add(lista(j).Processo)
                    Else
                        listaNumPauta.Add(lista(j).NumOrdem)
                    End If

                    ' The image record is looked up by the student's foreign key, and its ImagemX
                    ' bytes go into the matching Foto slot.
                    Dim imgAluno As New DALIMAGENS.Imagem(DALIMAGENS.Imagem.Columns.Fk_Aluno, lista(j).FK_Aluno)
                    listaFotos.Add(imgAluno.ImagemX)

                    ' Only the first and last space-separated words of the trimmed name are kept.
                    ' A one-word name therefore appears twice, separated by a space.
                    Dim NomeAluno() As String = Split(Trim(lista(j).NomeAluno), " ")
                    listaNomes.Add(NomeAluno(0) & " " & NomeAluno(UBound(NomeAluno)))

                Else
                    listaNumPauta.Add(0)
                    listaFotos.Add(Nothing)
                    listaNomes.Add("")

                End If
            Next

            ' All 24 values are passed by position: six numbers, six images, six names, then six
            ' empty situation strings.
            dt.Rows.Add(listaNumPauta(0), listaNumPauta(1), listaNumPauta(2), listaNumPauta(3), listaNumPauta(4), listaNumPauta(5),
                        listaFotos(0), listaFotos(1), listaFotos(2), listaFotos(3), listaFotos(4), listaFotos(5),
                        listaNomes(0), listaNomes(1), listaNomes(2), listaNomes(3), listaNomes(4), listaNomes(5),
                        "", "", "", "", "", "")
            dt.AcceptChanges()

        Next

        Return dt
    End Function

End Class
End Namespace
