' Table DisciplinasMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class DisciplinasMISI
        Inherits ActiveRecord(Of DisciplinasMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(DisciplinasMISI), "DisciplinasMISI", "SubSonicProviderTelsaTra", "Pk_DisciplinasMISI")


        Public Class Columns
            Public Const Pk_DisciplinasMISI As String = "Pk_DisciplinasMISI"
            Public Const CodDisc As String = "CodDisc"
            Public Const Disciplina As String = "Disciplina"
            Public Const Sec_Profissional As String = "Sec_Profissional"
        End Class

        Public Property Pk_DisciplinasMISI As Integer
        Public Property CodDisc As String
        Public Property Disciplina As String
        Public Property Sec_Profissional As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class DisciplinasMISICollection
        Inherits ActiveList(Of DisciplinasMISI, DisciplinasMISICollection)
    End Class

End Namespace
