' Reads student identification records from the IdentAluno table, both to fill one object's
' read-only properties and to find student keys by search. LoadAluno is the only method that fills
' the private fields, so callers must call it before reading the IEntidade properties and should
' check Existe first. The other methods keep no state. The simple lookups use SubSonic's fluent
' query builder. The multi-field searches build SQL text by hand, and either return that text or
' run it through the "SubSonicProviderIdentificacao" provider. UtilService supplies the database
' name for those queries and computes the age during loading.
Imports GalmelioDal.DALIDENT
Imports SubSonic
Imports RecorrenteService.Services

Public Class Entidade
    Implements IEntidade

    ''' <summary>
    ''' Key of the student last loaded. It is set only when LoadAluno finds a row, so after a failed
    ''' load it keeps the value from any earlier successful load.
    ''' </summary>
    Private _PK_Aluno As Integer
    ''' <summary>
    ''' True only after the latest LoadAluno call got at least one row back. It is reset to False at
    ''' the start of every load.
    ''' </summary>
    Private _Existe As Boolean = False
    Private _Processo As Integer

    Private _Nome As String
    Private _IDEncarregadoEducacao As Integer

    ''' <summary>
    ''' The birth value is held exactly as the database returns it, converted to String. It is ""
    ''' when the column is null, and _Idade is then 0.
    ''' </summary>
    Private _DataNascimento As String
    Private _Idade As Integer
    Private _Pai As String
    Private _Mae As String
    Private _N_Benef As String
    Private _Cedula As String
    Private _Passaporte As String
    Private _NIB As String

    ''' <summary>
    ''' The integer fields hold 0 when the column is null, so 0 can mean either an absent value or a
    ''' stored zero.
    ''' </summary>
    Private _BI As Integer
    Private _NFiscal As Integer
    Private _NFiscalPai As Integer
    Private _NFiscalMae As Integer

    ReadOnly Property DataNascimento As String Implements IEntidade.DataNascimento
        Get
            Return _DataNascimento
        End Get
    End Property

    ReadOnly Property Existe As Boolean Implements IEntidade.Existe
        Get
            Return _Existe
        End Get
    End Property
    ''' <summary>
    ''' Finds a student's key by process number within one school. Both conditions must match.
    ''' Example: (1520, 3) returns the Pk_IdentAluno of process 1520 at school 3, or 0 if there is
    ''' none.
    ''' </summary>
    Public Function DaPKAlunoPeloProcesso(NumeroProcesso As Integer, IDEscola As Integer) As Integer
        Dim Dados As DataSet

        Dados = DB.Select(IdentAluno.Columns.Pk_IdentAluno).From(IdentAluno.Schema).Where(IdentAluno.Columns.NumeroProcesso).IsEqualTo(NumeroProcesso).And(IdentAluno.Columns.Fk_Escola).IsEqualTo(IDEscola).ExecuteDataSet

        ' The row count is converted to Boolean, so any count above zero takes the first branch.
        ' If several rows match, only the first row's key is returned.
        If (Dados.Tables(0).Rows.Count) Then
            Return Dados.Tables(0).Rows(0).Item(0)
        Else
            Return 0
        End If

    End Function
    ''' <summary>
    ''' Fills every private field from the row whose key equals PK_Aluno. String columns that are
    ''' null become "", and integer columns that are null become 0.
    ''' </summary>
    Public Sub LoadAluno(ByVal PK_Aluno As Integer) Implements IEntidade.LoadAluno
        Dim Dados As DataSet

        'DADOS DO ALUNO
        _Existe = False
        Dados = DB.Select(IdentAluno.Columns.Pk_IdentAluno,
                            IdentAluno.Columns.NumeroProcesso,
                            IdentAluno.Columns.Nome,
                            IdentAluno.Columns.Nascimento,
                            IdentAluno.Columns.Pai,
                            IdentAluno.Columns.Mae,
                            IdentAluno.Columns.N_Benef,
                            IdentAluno.Columns.Cedula,
                            IdentAluno.Columns.Passaporte,
                            IdentAluno.Columns.Nib,
                            IdentAluno.Columns.Bi,
                            IdentAluno.Columns.NFiscal,
                            IdentAluno.Columns.NFiscalMAE,
                            IdentAluno.Columns.NFiscalPAI).From(IdentAluno.Schema).Where(IdentAluno.Columns.Pk_IdentAluno).IsEqualTo(PK_Aluno).ExecuteDataSet

        ' Each row found overwrites all the fields. With a key filter only one row is expected,
        ' and if more came back, the last one would win.
        For Each Registo As DataRow In Dados.Tables(0).Rows
            _Existe = True
            ' The row items are read by column name, so these names must match the columns listed
            ' in the Select above.
            _PK_Aluno = Registo.Item("PK_IdentAluno")
            _Processo = Registo.Item("NumeroProcesso")
            If (Registo.Item("Nome") Is DBNull.Value) Then
                _Nome = ""
            Else
                _Nome = Registo.Item("Nome")
            End If

            If (Registo.Item("Nascimento") Is DBNull.Value) Then
                _DataNascimento = ""
                _Idade = 0
            Else
                _DataNascimento = Registo.Item("Nascimento")
                ' The age is calculated against the current clock at load time. It does not change
                ' afterwards, even if the object is kept past the student's birthday.
                Dim _UTIL As New UtilService
                _Idade = _UTIL.CalculaIdade(UtilService.CDateMinha(Registo.Item("Nascimento")), Date.Now)
            End If

            If (Registo.Item("Pai") Is DBNull.Value) Then
                _Pai = ""
            Else
                _Pai = Registo.Item("Pai")
            End If

            If (Registo.Item("Mae") Is DBNull.Value) Then
                _Mae = ""
            Else
                _Mae = Registo.Item("Mae")
            End If

            If (Registo.Item("N_Benef") Is DBNull.Value) Then
                _N_Benef = ""
            Else
                _N_Benef = Registo.Item("N_Benef")
            End If

            If (Registo.Item("Cedula") Is DBNull.Value) Then
                _Cedula = ""
            Else
                _Cedula = Registo.Item("Cedula")
            End If

            If (Registo.Item("Passaporte") Is DBNull.Value) Then
                _Passaporte = ""
            Else
                _Passaporte = Registo.Item("Passaporte")
            End If

            If (Registo.Item("NIB") Is DBNull.Value) Then
                _NIB = ""
            Else
                _NIB = Registo.Item("NIB")
            End If

            If (Registo.Item("BI") Is DBNull.Value) Then
                _BI = 0
            Else
                _BI = Registo.Item("BI")
            End If

            If (Registo.Item("NFiscal") Is DBNull.Value) Then
                _NFiscal = 0
            Else
                _NFiscal = Registo.Item("NFiscal")
            End If

            If (Registo.Item("NFiscalPai") Is DBNull.Value) Then
                _NFiscalPai = 0
            Else
                _NFiscalPai = Registo.Item("NFiscalPai")
            End If

            If (Registo.Item("NFiscalMae") Is DBNull.Value) Then
                _NFiscalMae = 0
            Else
                _NFiscalMae = Registo.Item("NFiscalMae")
            End If

        Next

    End Sub


    ''' <summary>
    ''' Returns the keys of all students whose Nome matches Letra as a LIKE pattern. No wildcards
    ''' are added, so the caller must supply them. Example: "A%" returns the keys of names beginning
    ''' with A. There is no school filter, and an empty list means nothing matched.
    ''' </summary>
    Public Function DaListaPKAlunosFiltroNome(ByVal Letra As String) As List(Of Integer)
        Dim Dados As DataSet
        Dim Lista As Generic.List(Of Integer) = New Generic.List(Of Integer)

        Dados = DB.Select(IdentAluno.Columns.Pk_IdentAluno).From(IdentAluno.Schema).Where(IdentAluno.Columns.Nome).Like(Letra).ExecuteDataSet

        For Each Registo As DataRow In Dados.Tables(0).Rows
            Lista.Add(Registo.Item("Pk_IdentAluno"))
        Next

        Return Lista

    End Function

    ''' <summary>
    ''' Uses the same LIKE filter on Nome as above, but returns a DataSet with the columns PK_Aluno,
    ''' Processo and Nome. Grouping by all three columns gives one row per distinct combination.
    ''' </summary>
    Public Function DaListaAlunosFiltroNome(Letra As String) As DataSet
        Dim Dados As DataSet

        Dados = DB.Select(New Aggregate(IdentAluno.Pk_IdentAlunoColumn, "PK_Aluno", AggregateFunction.GroupBy),
                          New Aggregate(IdentAluno.NumeroProcessoColumn, "Processo", AggregateFunction.GroupBy),
                          New Aggregate(IdentAluno.NomeColumn, "Nome", AggregateFunction.GroupBy)).From(IdentAluno.Schema).Where(IdentAluno.Columns.Nome).Like(Letra).ExecuteDataSet

        Return Dados
    End Function

    ''' <summary>
    ''' A paged version of the previous overload. SubSonic's Paged limits the result to page
    ''' numeroPagina of size tamanhoPagina, so the same Letra must be passed on every page for
    ''' consistent results.
    ''' </summary>
    Public Function DaListaAlunosFiltroNome(Letra As String, numeroPagina As Integer, tamanhoPagina As Integer) As DataSet
        Dim Dados As DataSet

        Dados = DB.Select(New Aggregate(IdentAluno.Pk_IdentAlunoColumn, "PK_Aluno", AggregateFunction.GroupBy),
                          New Aggregate(IdentAluno.NumeroProcessoColumn, "Processo", AggregateFunction.GroupBy),
                          New Aggregate(IdentAluno.NomeColumn, "Nome", AggregateFunction.GroupBy)).From(IdentAluno.Schema).Where(IdentAluno.Columns.Nome).Like(Letra).Paged(numeroPagina, tamanhoPagina).ExecuteDataSet

        Return Dados
    End Function

    ''' <summary>
    ''' Lists the students whose Nome does not start with any of the 26 letters A through Z. It
    ''' returns the same three aliased columns as DaListaAlunosFiltroNome. Names starting with a
    ''' digit, a space or a symbol fall here. Whether lowercase or accented initials are also
    ''' excluded depends on the database collation. A null Nome satisfies no NOT LIKE, so those rows
    ''' never appear.
    ''' </summary>
    Public Function DaListaAlunosFiltroNomeCaractEstranhos() As DataSet
        Dim Dados As DataSet

        Dados = DB.Select(New Aggregate(IdentAluno.Pk_IdentAlunoColumn, "PK_Aluno", AggregateFunction.GroupBy),
                          New Aggregate(IdentAluno.NumeroProcessoColumn, "Processo", AggregateFunction.GroupBy),
                          New Aggregate(IdentAluno.NomeColumn, "Nome", AggregateFunction.GroupBy)).From(IdentAluno.Schema).Where(IdentAluno.Columns.Nome).NotLike("A%").And(IdentAluno.Columns.Nome).NotLike("B%").And(IdentAluno.Columns.Nome).NotLike("C%").And(IdentAluno.Columns.Nome).NotLike("D%").And(IdentAluno.Columns.Nome).NotLike("E%").And(IdentAluno.Columns.Nome).NotLike("F%").And(IdentAluno.Columns.Nome).NotLike("G%").And(IdentAluno.Columns.Nome).NotLike("H%").And(IdentAluno.Columns.Nome).NotLike("I%").And(IdentAluno.Columns.Nome).NotLike("J%").And(IdentAluno.Columns.Nome).NotLike("K%").And(IdentAluno.Columns.Nome).NotLike("L%").And(IdentAluno.Columns.Nome).NotLike("M%").And(IdentAluno.Columns.Nome).NotLike("N%").And(IdentAluno.Columns.Nome).NotLike("O%").And(IdentAluno.Columns.Nome).NotLike("P%").And(IdentAluno.Columns.Nome).NotLike("Q%").And(IdentAluno.Columns.Nome).NotLike("R%").And(IdentAluno.Columns.Nome).NotLike("S%").And(IdentAluno.Columns.Nome).NotLike("T%").And(IdentAluno.Columns.Nome).NotLike("U%").And(IdentAluno.Columns.Nome).NotLike("V%").And(IdentAluno.Columns.Nome).NotLike("W%").And(IdentAluno.Columns.Nome).NotLike("X%").And(IdentAluno.Columns.Nome).NotLike("Y%").And(IdentAluno.Columns.Nome).NotLike("Z%").ExecuteDataSet

        Return Dados
    End Function

    ''' <summary>
    ''' Builds, but does not run, a query for the keys of students at school IDEscola where any of
    ''' seven text columns matches the search words. The key column is aliased FK_Aluno. Every table
    ''' reference uses three-part names with the database name read from the provider, so the text
    ''' is valid even from a connection whose current database is a different one.
    ''' </summary>
    Public Function DaQueryListaPK_AlunosFiltroTexto(Procura As String, IDEscola As Integer) As String

        Dim _UtilS As New UtilService

        Dim NomeDaBaseDados As String = _UtilS.DaNomeBaseDados("SubSonicProviderIdentificacao")

        ' The search is split on single spaces. Each word is wrapped in % and the words are joined
        ' in order. Example: "Ana Silva" becomes "%Ana%%Silva%", which matches any value
        ' containing Ana followed somewhere later by Silva. Repeated spaces only add extra %
        ' signs, which do not change the match.
        Dim Palavras() As String = Split(Procura, " ")

        Dim FiltroFinal As String = ""
        Dim G As Integer
        For G = 0 To UBound(Palavras)


            If Trim(FiltroFinal) = "" Then
                FiltroFinal = "%" & Palavras(G) & "%"
            Else
                FiltroFinal = FiltroFinal & "%" & Palavras(G) & "%"
            End If
        Next

        If Trim(FiltroFinal) = "" Then
            FiltroFinal = "%" & Procura & "%"
        End If

        ' Single quotes are doubled because the pattern is placed inside a quoted SQL literal
        ' below. Otherwise a name such as O'Neil would end the literal early.
        FiltroFinal = Replace(FiltroFinal, "'", "''")

        Dim Sql As String
        Sql = "SELECT [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " AS FK_Aluno "
        Sql = Sql & "FROM [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & " "
        ' The school filter is ANDed with one bracketed group of ORs, so a match in any single
        ' column is enough, but only within that school.
        Sql = Sql & "WHERE ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Fk_Escola & " = " & IDEscola & ") "
        Sql = Sql & "AND (([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Nome & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pai & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Mae & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.N_Benef & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Cedula & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Passaporte & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Nib & " LIKE '" & FiltroFinal & "')) "
        ' Grouping by the key returns each student once, so the result can be used directly as a
        ' list of distinct student keys.
        Sql = Sql & "GROUP BY [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " "

        Return Sql

    End Function

    ''' <summary>
    ''' A numeric counterpart of the text search. It builds query text for the keys of students at
    ''' school IDEscola whose process number, BI or any of the three fiscal numbers equals Procura.
    ''' Example: 123 matches a student with process 123 as well as one whose mother's fiscal number
    ''' is 123.
    ''' </summary>
    Public Function DaQueryListaPK_AlunosFiltroNumero(Procura As Integer, IDEscola As Integer) As String

        Dim _UtilS As New UtilService

        Dim NomeDaBaseDados As String = _UtilS.DaNomeBaseDados("SubSonicProviderIdentificacao")


        Dim Sql As String
        Sql = "SELECT [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " AS FK_Aluno "
        Sql = Sql & "FROM [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & " "
        Sql = Sql & "WHERE ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Fk_Escola & " = " & IDEscola & ") "
        ' Procura is an Integer, so it is concatenated without quotes and converts to plain
        ' digits.
        Sql = Sql & "AND (([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NumeroProcesso & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Bi & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NFiscal & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NFiscalMAE & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NFiscalPAI & " = " & Procura & ")) "
        Sql = Sql & "GROUP BY [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " "

        Return Sql

    End Function

    ''' <summary>
    ''' Builds the same SQL as DaQueryListaPK_AlunosFiltroTexto and runs it immediately, returning
    ''' the DataSet of FK_Aluno keys. A change to one of these two methods must be copied to the
    ''' other, or the two will return different results.
    ''' </summary>
    Public Function DaDataSetListaPK_AlunosFiltroTexto(Procura As String, IDEscola As Integer) As DataSet

        Dim _UtilS As New UtilService

        Dim NomeDaBaseDados As String = _UtilS.DaNomeBaseDados("SubSonicProviderIdentificacao")

        Dim Palavras() As String = Split(Procura, " ")

        Dim FiltroFinal As String = ""
        Dim G As Integer
        ' Split always yields at least one element, so the loop runs at least once. An empty
        ' Procura gives "%%", which matches every non-null value in the seven columns.
        For G = 0 To UBound(Palavras)

            If Trim(FiltroFinal) = "" Then
                FiltroFinal = "%" & Palavras(G) & "%"
            Else
                FiltroFinal = FiltroFinal & "%" & Palavras(G) & "%"
            End If
        Next

        If Trim(FiltroFinal) = "" Then
            FiltroFinal = "%" & Procura & "%"
        End If

        FiltroFinal = Replace(FiltroFinal, "'", "''")

        Dim Sql As String
        Sql = "SELECT [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " AS FK_Aluno "
        Sql = Sql & "FROM [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & " "
        Sql = Sql & "WHERE ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Fk_Escola & " = " & IDEscola & ") "
        Sql = Sql & "AND (([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Nome & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pai & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Mae & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.N_Benef & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Cedula & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Passaporte & " LIKE '" & FiltroFinal & "') "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Nib & " LIKE '" & FiltroFinal & "')) "
        Sql = Sql & "GROUP BY [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " "

        ' The query runs through the same provider name that supplied the database name, so the
        ' three-part names point at the database of that connection.
        Return DataService.GetDataSet(New QueryCommand(Sql, "SubSonicProviderIdentificacao"))

    End Function

    ''' <summary>
    ''' Executes the numeric search built the same way as DaQueryListaPK_AlunosFiltroNumero and
    ''' returns its FK_Aluno keys. Both methods must be kept identical.
    ''' </summary>
    Public Function DaDataSetListaPK_AlunosFiltroNumero(Procura As Integer, IDEscola As Integer) As DataSet

        Dim _UtilS As New UtilService

        Dim NomeDaBaseDados As String = _UtilS.DaNomeBaseDados("SubSonicProviderIdentificacao")


        Dim Sql As String
        Sql = "SELECT [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " AS FK_Aluno "
        Sql = Sql & "FROM [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & " "
        Sql = Sql & "WHERE ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Fk_Escola & " = " & IDEscola & ") "
        Sql = Sql & "AND (([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NumeroProcesso & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Bi & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NFiscal & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NFiscalMAE & " = " & Procura & ") "
        Sql = Sql & "OR ([" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.NFiscalPAI & " = " & Procura & ")) "
        Sql = Sql & "GROUP BY [" & NomeDaBaseDados & "].[dbo]." & Tables.IdentAluno & "." & IdentAluno.Columns.Pk_IdentAluno & " "

        Return DataService.GetDataSet(New QueryCommand(Sql, "SubSonicProviderIdentificacao"))

    End Function


    ReadOnly Property Nome As String Implements IEntidade.Nome
        Get
            Return _Nome
        End Get
    End Property
    ''' <summary>
    ''' The process number from the last successful load. When no load has succeeded yet, it is 0.
    ''' </summary>
    ReadOnly Property Processo As Integer Implements IEntidade.Processo
        Get
            Return _Processo
        End Get
    End Property

    ''' <summary>
    ''' Returns the key read by LoadAluno, and not the argument that was passed to it. They differ
    ''' only when no row was found, in which case this keeps its earlier value.
    ''' </summary>
    ReadOnly Property PK_Alunos As Integer Implements IEntidade.PK_Alunos
        Get
            Return _PK_Aluno
        End Get
    End Property

    ''' <summary>
    ''' 0 when the column was null or no student was loaded.
    ''' </summary>
    ReadOnly Property BI As Integer Implements IEntidade.BI
        Get
            Return _BI
        End Get
    End Property

    ReadOnly Property Cedula As String Implements IEntidade.Cedula
        Get
            Return _Cedula
        End Get
    End Property

    ReadOnly Property Mae As String Implements IEntidade.Mae
        Get
            Return _Mae
        End Get
    End Property

    ReadOnly Property N_Benef As String Implements IEntidade.N_Benef
        Get
            Return _N_Benef
        End Get
    End Property

    ReadOnly Property NFiscal As Integer Implements IEntidade.NFiscal
        Get
            Return _NFiscal
        End Get
    End Property

    ReadOnly Property NFiscalMae As Integer Implements IEntidade.NFiscalMae
        Get
            Return _NFiscalMae
        End Get
    End Property

    ReadOnly Property NFiscalPai As Integer Implements IEntidade.NFiscalPai
        Get
            Return _NFiscalPai
        End Get
    End Property

    ReadOnly Property NIB As String Implements IEntidade.NIB
        Get
            Return _NIB
        End Get
    End Property

    ReadOnly Property Pai As String Implements IEntidade.Pai
        Get
            Return _Pai
        End Get
    End Property

    ReadOnly Property Passaporte As String Implements IEntidade.Passaporte
        Get
            Return _Passaporte
        End Get
    End Property

    ''' <summary>
    ''' Age computed once inside LoadAluno. It is 0 when the birth column was null, so callers
    ''' cannot tell that case apart from a newborn by this value alone.
    ''' </summary>
    ReadOnly Property Idade As Integer Implements IEntidade.Idade
        Get
            Return _Idade
        End Get
    End Property
End Class
