' Table ProfessorExameRecuperacao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Every column of this table is a foreign key except the primary key. Only Fk_ExameRecuperacao
    ''' also gets a shared TableColumn.
    ''' </summary>
    Public Class ProfessorExameRecuperacao
        Inherits ActiveRecord(Of ProfessorExameRecuperacao)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfessorExameRecuperacao), "ProfessorExameRecuperacao", "SubSonicProviderTelsaTra", "Pk_ProfessorExameRecuperacao")

        ''' <summary>
        ''' Fk_ExameRecuperacaoColumn is the only TableColumn here. Fk_Professor and the key exist
        ''' only as Columns strings.
        ''' </summary>
        Public Shared ReadOnly Property Fk_ExameRecuperacaoColumn As TableSchema.TableColumn = Col("Fk_ExameRecuperacao")

        Public Class Columns
            Public Const Pk_ProfessorExameRecuperacao As String = "Pk_ProfessorExameRecuperacao"
            Public Const Fk_ExameRecuperacao As String = "Fk_ExameRecuperacao"
            Public Const Fk_Professor As String = "Fk_Professor"
        End Class

        Public Property Pk_ProfessorExameRecuperacao As Integer
        Public Property Fk_ExameRecuperacao As Integer
        Public Property Fk_Professor As Integer

        ''' <summary>
        ''' A record built this way has both Fk properties and the key at 0 until they are set.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID is typed Object, so no type check happens here. The value goes to the base
        ''' constructor as given.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ProfessorExameRecuperacaoCollection
        Inherits ActiveList(Of ProfessorExameRecuperacao, ProfessorExameRecuperacaoCollection)
    End Class

End Namespace
