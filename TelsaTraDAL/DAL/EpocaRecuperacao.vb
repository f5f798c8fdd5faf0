' Table EpocaRecuperacao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Each row carries a name, a school key, an Integer Ano and a String AnoLectivo, and nothing
    ''' here keeps the two year fields consistent.
    ''' </summary>
    Public Class EpocaRecuperacao
        Inherits ActiveRecord(Of EpocaRecuperacao)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EpocaRecuperacao), "EpocaRecuperacao", "SubSonicProviderTelsaTra", "Pk_EpocaRecuperacao")

        ''' <summary>
        ''' Only the key has a shared TableColumn, looked up with a literal matching
        ''' Columns.Pk_EpocaRecuperacao.
        ''' </summary>
        Public Shared ReadOnly Property Pk_EpocaRecuperacaoColumn As TableSchema.TableColumn = Col("Pk_EpocaRecuperacao")

        Public Class Columns
            Public Const Pk_EpocaRecuperacao As String = "Pk_EpocaRecuperacao"
            Public Const Activo As String = "Activo"
            Public Const Ano As String = "Ano"
            Public Const AnoLectivo As String = "AnoLectivo"
            Public Const Bloqueado As String = "Bloqueado"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const NomeEpoca As String = "NomeEpoca"
        End Class

        Public Property Pk_EpocaRecuperacao As Integer
        ''' <summary>
        ''' Activo and Bloqueado are separate Booleans with no HasValue companions. All four
        ''' combinations can be stored, and an unassigned flag reads False.
        ''' </summary>
        Public Property Activo As Boolean
        Public Property Ano As Integer
        Public Property AnoLectivo As String
        Public Property Bloqueado As Boolean
        Public Property Fk_Escola As Integer
        Public Property NomeEpoca As String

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
    ''' Adds no members; all behaviour comes from ActiveList, typed to EpocaRecuperacao rows.
    ''' </summary>
    Public Class EpocaRecuperacaoCollection
        Inherits ActiveList(Of EpocaRecuperacao, EpocaRecuperacaoCollection)
    End Class

End Namespace
