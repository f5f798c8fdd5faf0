Imports RecorrenteService.Services
Imports DataLayer = GalmelioMais.Core
Imports Base = GalmelioMais.Core.[Shared].BdItem

''' <summary>
''' Creates a guardian (EE) for each enrolment of one school year that has none. Run selects those
''' enrolments, and for each one the chosen creator builds a guardian record from the student's
''' identification data and writes the new key back to the enrolment.
''' </summary>
Public Class CriaEE
    ''' <summary>
    ''' Reads the student's identification record in CriaEEProprio.
    ''' </summary>
    Dim ServicoAluno As AlunoService = new AlunoService
    ''' <summary>
    ''' Selects whose data becomes the guardian: mother, father or the student. Run dispatches on
    ''' this value.
    ''' </summary>
    Public Enum TipoEE
        pai
        Mãe
        proprio
    End Enum
    ''' <summary>
    ''' The query reaches the class's school year through enrolment line, turn offer, curricular
    ''' offer and class. It keeps only enrolments whose guardian field is 0 or NULL, so running
    ''' again for the same year skips enrolments already linked. GROUP BY folds the many lines of
    ''' one enrolment into a single row, so each enrolment gets at most one guardian per run.
    ''' </summary>
    Public Sub Run(anoLetivo As Integer, tipo As TipoEE)
        Dim Query As String = ""
        Query = "SELECT M_Matricula.PK_Matricula, M_Matricula.FK_Aluno "
        Query = Query & "FROM M_LinhaMatricula INNER JOIN "
        Query = Query & "M_OfertaTurno ON M_LinhaMatricula.FK_OfertaTurno = M_OfertaTurno.PK_OfertaTurno INNER JOIN "
        Query = Query & "M_OfertaCurricular ON M_OfertaTurno.FK_OfertaCurricular = M_OfertaCurricular.PK_OfertaCurricular INNER JOIN "
        Query = Query & "M_Turma ON M_OfertaCurricular.FK_Turma = M_Turma.PK_Turma INNER JOIN "
        Query = Query & "M_Matricula ON M_LinhaMatricula.FK_Matricula = M_Matricula.PK_Matricula "
        Query = Query & "WHERE (M_Turma.AnoLectivo = " & anoLetivo & ") AND ((M_Matricula.EncarregadoEducacao = 0) OR (M_Matricula.EncarregadoEducacao IS NULL)) "
        Query = Query & "GROUP BY M_Matricula.PK_Matricula, M_Matricula.FK_Aluno"

        Dim TAB As DataTable = DataLayer.SQL.Q(Base.Inovar, Query, DataLayer.SQL.EmptyParam)

        Dim Contador As Integer = 0

        For Each row As DataRow In TAB.Rows


            Dim IDMatricula As Integer = 0
            Dim IDAluno As Integer = 0

            If row("PK_Matricula") IsNot DBNull.Value Then IDMatricula = row("PK_Matricula")
            If row("FK_Aluno") IsNot DBNull.Value Then IDAluno = row("FK_Aluno")

            ' Rows with a null or zero key are skipped, because the creators need both the
            ' enrolment to update and the student to read.
            If IDAluno = 0 Or IDMatricula = 0 Then Continue For

            Contador = Contador + 1

            ' Only the call matching tipo runs for each row. Mãe passes True and pai passes False
            ' to the same creator.
            If tipo = TipoEE.Mãe Then CriaEEPaiOuMae(IDMatricula, IDAluno, True)
            If tipo = TipoEE.pai Then CriaEEPaiOuMae(IDMatricula, IDAluno, False)
            If tipo = TipoEE.proprio Then CriaEEProprio(IDMatricula, IDAluno)



        Next
    End Sub

    ''' <summary>
    ''' Copies the student's own identification into a DAL guardian object and saves it, then links
    ''' it to the enrolment. Save must run before the enrolment is updated so that
    ''' Pk_EncarregadoEducacao already holds the generated key.
    ''' </summary>
    Private Sub CriaEEProprio(IDMatricula As Integer, IDAluno As Integer)
        Dim Aluno As GalmelioDal.DALIDENT.IdentAluno = ServicoAluno.LerIdentificacao(IDAluno)

        Dim EE As New TelsaTraDAL.DAL.EncarregadoEducacao()

        ' Tipo and the profession and employment codes below are fixed values for this case and
        ' are not read from the student.
        EE.Tipo = 9
        EE.Nome = Aluno.Nome
        EE.Residencia = Aluno.Residencia
        EE.Fk_CodigoPostal = Aluno.Id_Codigo_Postal
        EE.Telefone = Aluno.TELEFONE1
        EE.Telemovel = Aluno.Telemovel
        EE.Email = Aluno.Email
        EE.Nif = Aluno.NFiscal
        ' Nationality and birthplace are assigned only when the student has them; otherwise the
        ' object's own values stay.
        If Aluno.Id_NacionalidadeHasValue Then EE.Fk_Nacionalidade = Aluno.Id_Nacionalidade
        If Aluno.Id_NaturalidadePaisHasValue Then EE.Fk_Naturalidade = Aluno.Id_NaturalidadePais
        EE.Fk_Freguesia = Aluno.Id_Freguesia_Residencia
        EE.Fk_Profissao = 9999
        EE.Fk_SituacaoEmprego = 5

        EE.Save()

        ' Loads the existing enrolment by its key so only its guardian field changes before
        ' saving.
        Dim Mat As New TelsaTraDAL.DAL.Matricula(CObj(IDMatricula))

        Mat.EncarregadoEducacao = EE.Pk_EncarregadoEducacao

        Mat.Save()
    End Sub
    ''' <summary>
    ''' Reads the parent columns of I_IdentAluno from the identification database, inserts a
    ''' guardian with plain SQL into Inovar, and then links the enrolment. The locals are defaults
    ''' that stay when a column is null. If no student row is found, a guardian with an empty name
    ''' and all defaults is still inserted.
    ''' </summary>
    Private Sub CriaEEPaiOuMae(IDMatricula As Integer, IDAluno As Integer, EEMae As Boolean)


        Dim Query As String = ""

        ' Tipo starts at 2 for the mother and is switched to 1 in the father branch.
        Dim Tipo As Integer = 2
        Dim Nome As String = ""
        Dim Residencia As String = ""
        Dim FK_CodigoPostal As Integer = 0
        Dim Telefone As String = ""
        Dim Telemovel As String = ""
        Dim Fax As String = ""
        Dim Email As String = ""
        Dim NIF As Integer = 0
        Dim FK_Nacionalidade As Integer = 620
        Dim FK_Naturalidade As Integer = 620
        Dim FK_Distrito As Integer = 0
        Dim FK_Concelho As Integer = 0
        Dim FKFreguesia As Integer = 0
        Dim FK_FormacaoProfissional As Integer = 13
        Dim FK_Profissao As Integer = 9998
        Dim FK_SituacaoEmprego As Integer = 8

        Query = "SELECT PAI, MAE, RESIDENCIA, Codigo_Socio_Pai, Codigo_Socio_Mae, NFiscalPAI, NFiscalMAE, ID_Nacionalidade_Pai, ID_Nacionalidade_Mae, ID_SituacaoEmp_Pai, "
        Query = Query & "ID_SituacaoEmp_Mae, ID_Naturalidade_Mae, ID_Naturalidade_Pai, EMAIL_Pai, EMAIL_Mae, Telemovel_Pai, Telemovel_Mae, ID_Freguesia_Residencia, ID_Codigo_Postal "
        Query = Query + "FROM I_IdentAluno "
        Query = Query + "WHERE (PK_IdentAluno = " & IDAluno & ")"

        Dim Tab As DataTable = DataLayer.SQL.Q(Base.Identificacao, Query, DataLayer.SQL.EmptyParam)

        For Each row As DataRow In Tab.Rows
            ' Apostrophes become spaces because the value is later placed inside quotes in the
            ' INSERT text.
            If row("RESIDENCIA") IsNot DBNull.Value Then Residencia = Replace(row("RESIDENCIA"), "'", " ")
            If row("ID_Codigo_Postal") IsNot DBNull.Value Then FK_CodigoPostal = row("ID_Codigo_Postal")
            If row("ID_Freguesia_Residencia") IsNot DBNull.Value Then
                FKFreguesia = row("ID_Freguesia_Residencia")
                ' The parish code's prefixes give the other two keys. The first four characters
                ' look up the concelho and the first two the distrito. For example, "110601" gives
                ' "1106" and "11".
                Dim CodigoFreguesia As String = DaCodigoFreguesia(FKFreguesia)
                FK_Concelho = DAIDConcelho(Mid(CodigoFreguesia, 1, 4))
                FK_Distrito = DAIDDistrito(Mid(CodigoFreguesia, 1, 2))
            End If

            If EEMae Then
                If row("MAE") IsNot DBNull.Value Then Nome = row("Mae")
                ' Code columns (profession, nationality, employment, birthplace) replace the
                ' default only when non-zero. Text columns replace it whenever they are non-null,
                ' even if empty.
                If row("Codigo_Socio_Mae") IsNot DBNull.Value AndAlso CInt(row("Codigo_Socio_Mae")) <> 0 Then FK_Profissao = row("Codigo_Socio_Mae")
                If row("NFiscalMAE") IsNot DBNull.Value Then NIF = row("NFiscalMAE")
                If row("ID_Nacionalidade_Mae") IsNot DBNull.Value AndAlso CInt(row("ID_Nacionalidade_Mae")) <> 0 Then FK_Nacionalidade = row("ID_Nacionalidade_Mae")
                If row("ID_SituacaoEmp_Mae") IsNot DBNull.Value AndAlso CInt(row("ID_SituacaoEmp_Mae")) <> 0 Then FK_SituacaoEmprego = row("ID_SituacaoEmp_Mae")
                If row("ID_Naturalidade_Mae") IsNot DBNull.Value AndAlso CInt(row("ID_Naturalidade_Mae")) <> 0 Then FK_Naturalidade = row("ID_Naturalidade_Mae")
                If row("EMAIL_Mae") IsNot DBNull.Value Then Email = row("EMAIL_Mae")
                If row("Telemovel_Mae") IsNot DBNull.Value Then Telemovel = row("Telemovel_Mae")
            Else
                Tipo = 1
                If row("PAI") IsNot DBNull.Value Then Nome = row("PAI")
                If row("Codigo_Socio_Pai") IsNot DBNull.Value AndAlso CInt(row("Codigo_Socio_Pai")) <> 0 Then FK_Profissao = row("Codigo_Socio_Pai")
                If row("NFiscalPai") IsNot DBNull.Value Then NIF = row("NFiscalPai")
                If row("ID_Nacionalidade_Pai") IsNot DBNull.Value AndAlso CInt(row("ID_Nacionalidade_Pai")) <> 0 Then FK_Nacionalidade = row("ID_Nacionalidade_Pai")
                If row("ID_SituacaoEmp_Pai") IsNot DBNull.Value AndAlso CInt(row("ID_SituacaoEmp_Pai")) <> 0 Then FK_SituacaoEmprego = row("ID_SituacaoEmp_Pai")
                If row("ID_Naturalidade_Pai") IsNot DBNull.Value AndAlso CInt(row("ID_Naturalidade_Pai")) <> 0 Then FK_Naturalidade = row("ID_Naturalidade_Pai")
                If row("EMAIL_Pai") IsNot DBNull.Value Then Email = row("EMAIL_Pai")
                If row("Telemovel_Pai") IsNot DBNull.Value Then Telemovel = row("Telemovel_Pai")
            End If
        Next

        Query = "INSERT INTO D_EncarregadoEducacao (Tipo, Nome, Residencia, FK_CodigoPostal, Telefone, Telemovel, Fax, Email, NIF, FK_Nacionalidade, FK_Naturalidade, FK_Distrito, FK_Concelho, FK_Freguesia, FK_FormacaoProfissional, FK_Profissao, FK_SituacaoEmprego) "
        Query = Query & "VALUES (" & Tipo & ", '" & Replace(Nome, "'", " ") & "', '" & Residencia & "', " & FK_CodigoPostal & ", '" & Telefone & "', '" & Replace(Telemovel, "'", " ") & "', '" & Fax & "', '" & Replace(Email, "'", " ") & "', " & NIF & ", " & FK_Nacionalidade & ", " & FK_Naturalidade & ", " & FK_Distrito & " "
        Query = Query & ", " & FK_Concelho & ", " & FKFreguesia & ", " & FK_FormacaoProfissional & ", " & FK_Profissao & ", " & FK_SituacaoEmprego & ")"

        ' SCOPE_IDENTITY in the same batch returns the identity generated by this INSERT. That
        ' value is the new guardian's key and comes back as the batch's result table.
        Query = Query & "; SELECT SCOPE_IDENTITY() AS Ultimo"

        Dim UltEE As DataTable = DataLayer.SQL.Q(Base.Inovar, Query, DataLayer.SQL.EmptyParam)

        ' When no key comes back, the enrolment stays unlinked, so a later run selects it again.
        If UltEE.Rows.Count = 0 Then Exit Sub
        If UltEE.Rows(0)(0) Is DBNull.Value Then Exit Sub

        ' The new key is concatenated from the result, and only the enrolment id is passed as a
        ' parameter.
        Query = "UPDATE M_Matricula SET EncarregadoEducacao = " & UltEE.Rows(0)(0) & " WHERE (PK_Matricula = @idmatric)"

        DataLayer.SQL.Q(Base.Inovar, Query, DataLayer.SQL.Parameter("idmatric", IDMatricula))

    End Sub
    ''' <summary>
    ''' Returns the parish code for a parish key from the Exportacoes database, or "" when there is
    ''' no row or the value is null. Only the first row is used.
    ''' </summary>
    Private Function DaCodigoFreguesia(IDFreguesia As Integer) As String
        Dim Query As String = ""
        Query = "SELECT CodFreg FROM Freguesias_MISI WHERE (PK_FreguesiasMISI = @idfreg) GROUP BY CodFreg"
        Dim Tab As DataTable = DataLayer.SQL.Q(Base.Exportacoes, Query, DataLayer.SQL.Parameter("idfreg", IDFreguesia))

        If Tab.Rows.Count = 0 Then Return ""
        If Tab.Rows(0)(0) Is DBNull.Value Then Return ""

        Return Tab.Rows(0)(0)

    End Function
    ''' <summary>
    ''' Maps a concelho code (the four-character prefix, despite the parameter name) to its key,
    ''' returning 0 when there is no row or a null.
    ''' </summary>
    Private Function DAIDConcelho(CodFreg As String) As Integer
        Dim Query As String = ""
        Query = "SELECT PK_ConcelhosMISI FROM Concelhos_MISI WHERE (CodConc = @codfreg) GROUP BY PK_ConcelhosMISI"
        Dim Tab As DataTable = DataLayer.SQL.Q(Base.Exportacoes, Query, DataLayer.SQL.Parameter("codfreg", CodFreg))

        If Tab.Rows.Count = 0 Then Return 0
        If Tab.Rows(0)(0) Is DBNull.Value Then Return 0

        Return Tab.Rows(0)(0)

    End Function

    ''' <summary>
    ''' Maps the two-character distrito prefix to its key in the same way, returning 0 when nothing
    ''' is found.
    ''' </summary>
    Private Function DAIDDistrito(CodFreg As String) As Integer
        Dim Query As String = ""
        Query = "SELECT  PK_DistritosMISI FROM Distritos_MISI WHERE (CodDist = @codfreg) GROUP BY PK_DistritosMISI"
        Dim Tab As DataTable = DataLayer.SQL.Q(Base.Exportacoes, Query, DataLayer.SQL.Parameter("codfreg", CodFreg))

        If Tab.Rows.Count = 0 Then Return 0
        If Tab.Rows(0)(0) Is DBNull.Value Then Return 0

        Return Tab.Rows(0)(0)

    End Function
End Class
