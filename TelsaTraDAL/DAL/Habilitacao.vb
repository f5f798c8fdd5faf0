' Table Habilitacao of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Habilitacao
        Inherits ActiveRecord(Of Habilitacao)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Habilitacao), "Habilitacao", "SubSonicProviderTelsaTra", "Pk_Habilitacao")


        Public Class Columns
            Public Const Pk_Habilitacao As String = "Pk_Habilitacao"
            Public Const Fk_Matricula As String = "Fk_Matricula"
            Public Const MediaCurso As String = "MediaCurso"
        End Class

        Public Property Pk_Habilitacao As Integer
        Public Property Fk_Matricula As Integer
        Public Property MediaCurso As Decimal

        Public Property MediaCursoHasValue As Boolean
            Get
                Return HasValue("MediaCurso")
            End Get
            Set(value As Boolean)
                SetHasValue("MediaCurso", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class HabilitacaoCollection
        Inherits ActiveList(Of Habilitacao, HabilitacaoCollection)
    End Class

End Namespace
