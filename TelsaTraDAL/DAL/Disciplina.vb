' Table C_Disciplina of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Maps to the table C_Disciplina. All six of its columns have both a Columns constant and a
    ''' shared TableColumn, unlike Curso, where only three do.
    ''' </summary>
    Public Class Disciplina
        Inherits ActiveRecord(Of Disciplina)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Disciplina), "C_Disciplina", "SubSonicProviderTelsaTra", "Pk_Disciplina")

        Public Shared ReadOnly Property Pk_DisciplinaColumn As TableSchema.TableColumn = Col("Pk_Disciplina")
        ''' <summary>
        ''' Each Col literal repeats its Columns constant, so renaming a column means changing both.
        ''' </summary>
        Public Shared ReadOnly Property Cod_MisiColumn As TableSchema.TableColumn = Col("Cod_Misi")
        Public Shared ReadOnly Property NomeExtensoColumn As TableSchema.TableColumn = Col("NomeExtenso")
        Public Shared ReadOnly Property ParametroDisciplinaMISIColumn As TableSchema.TableColumn = Col("ParametroDisciplinaMISI")
        Public Shared ReadOnly Property PodeMexerCodMISIColumn As TableSchema.TableColumn = Col("PodeMexerCodMISI")
        Public Shared ReadOnly Property SiglaColumn As TableSchema.TableColumn = Col("Sigla")

        Public Class Columns
            Public Const Pk_Disciplina As String = "Pk_Disciplina"
            Public Const Cod_Misi As String = "Cod_Misi"
            Public Const NomeExtenso As String = "NomeExtenso"
            Public Const ParametroDisciplinaMISI As String = "ParametroDisciplinaMISI"
            Public Const PodeMexerCodMISI As String = "PodeMexerCodMISI"
            Public Const Sigla As String = "Sigla"
        End Class

        Public Property Pk_Disciplina As Integer
        Public Property Cod_Misi As String
        Public Property NomeExtenso As String
        Public Property ParametroDisciplinaMISI As String
        ''' <summary>
        ''' PodeMexerCodMISI is a Boolean flag alongside the Cod_Misi string, and this class applies
        ''' no rule linking them. It has no HasValue companion, so unassigned and False read the
        ''' same.
        ''' </summary>
        Public Property PodeMexerCodMISI As Boolean
        Public Property Sigla As String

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
    ''' Adds no members; all behaviour comes from ActiveList, typed to Disciplina rows.
    ''' </summary>
    Public Class DisciplinaCollection
        Inherits ActiveList(Of Disciplina, DisciplinaCollection)
    End Class

End Namespace
