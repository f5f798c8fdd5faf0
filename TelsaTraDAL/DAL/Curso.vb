' Table C_Curso of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Maps to the table C_Curso, not Curso, so raw names in queries must use the prefixed name
    ''' given to TableInfo. A row links out through seven integer Fk_ columns. Only Fk_SistemaEnsino
    ''' among them has a shared TableColumn.
    ''' </summary>
    Public Class Curso
        Inherits ActiveRecord(Of Curso)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Curso), "C_Curso", "SubSonicProviderTelsaTra", "Pk_Curso")

        ''' <summary>
        ''' Only three of the nineteen columns get a shared TableColumn: the key, Fk_SistemaEnsino
        ''' and Nome. The others are reachable by name only through Columns. Each Col lookup passes
        ''' a literal that must equal its Columns constant.
        ''' </summary>
        Public Shared ReadOnly Property Pk_CursoColumn As TableSchema.TableColumn = Col("Pk_Curso")
        Public Shared ReadOnly Property Fk_SistemaEnsinoColumn As TableSchema.TableColumn = Col("Fk_SistemaEnsino")
        Public Shared ReadOnly Property NomeColumn As TableSchema.TableColumn = Col("Nome")

        Public Class Columns
            Public Const Pk_Curso As String = "Pk_Curso"
            Public Const Abreviatura As String = "Abreviatura"
            Public Const AnoInicial As String = "AnoInicial"
            Public Const Cod_Me As String = "Cod_Me"
            Public Const CodigoInterno As String = "CodigoInterno"
            Public Const CursoOficial As String = "CursoOficial"
            Public Const DataPortaria As String = "DataPortaria"
            Public Const Duracao As String = "Duracao"
            Public Const FamiliaProfissional As String = "FamiliaProfissional"
            Public Const Fk_AreaFormacao As String = "Fk_AreaFormacao"
            Public Const Fk_AreaFormacaoMisi As String = "Fk_AreaFormacaoMisi"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const Fk_NivelEnsino As String = "Fk_NivelEnsino"
            Public Const Fk_SistemaEnsino As String = "Fk_SistemaEnsino"
            Public Const Fk_TipoAvaliacao As String = "Fk_TipoAvaliacao"
            Public Const Fk_TipologiaCurso As String = "Fk_TipologiaCurso"
            Public Const Nome As String = "Nome"
            Public Const Portaria As String = "Portaria"
            Public Const SaidaProfissional As String = "SaidaProfissional"
        End Class

        Public Property Pk_Curso As Integer
        Public Property Abreviatura As String
        Public Property AnoInicial As Integer
        Public Property Cod_Me As String
        Public Property CodigoInterno As String
        ''' <summary>
        ''' CursoOficial is a Boolean with no HasValue companion, so an unassigned value reads
        ''' False.
        ''' </summary>
        Public Property CursoOficial As Boolean
        ''' <summary>
        ''' DataPortaria is a Date with no HasValue companion, unlike DataNascimento in
        ''' EncarregadoEducacao, so an unassigned value reads as the Date default.
        ''' </summary>
        Public Property DataPortaria As Date
        ''' <summary>
        ''' Duracao and AnoInicial are plain Integers with no unit or range fixed in this class;
        ''' zero is accepted.
        ''' </summary>
        Public Property Duracao As Integer
        Public Property FamiliaProfissional As String
        Public Property Fk_AreaFormacao As Integer
        Public Property Fk_AreaFormacaoMisi As Integer
        Public Property Fk_Escola As Integer
        Public Property Fk_NivelEnsino As Integer
        Public Property Fk_SistemaEnsino As Integer
        Public Property Fk_TipoAvaliacao As Integer
        Public Property Fk_TipologiaCurso As Integer
        Public Property Nome As String
        Public Property Portaria As String
        Public Property SaidaProfissional As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Adds no members; all behaviour comes from ActiveList, typed to Curso rows.
    ''' </summary>
    Public Class CursoCollection
        Inherits ActiveList(Of Curso, CursoCollection)
    End Class

End Namespace
