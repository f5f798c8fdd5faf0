' Table ActasDireccaoCursoOrdemTrabalhos of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ActasDireccaoCursoOrdemTrabalho
        Inherits ActiveRecord(Of ActasDireccaoCursoOrdemTrabalho)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ActasDireccaoCursoOrdemTrabalho), "ActasDireccaoCursoOrdemTrabalhos", "SubSonicProviderTelsaTra", "Pk_ActaDireccaoCursoOrdemTrabalhos")


        Public Class Columns
            Public Const Pk_ActaDireccaoCursoOrdemTrabalhos As String = "Pk_ActaDireccaoCursoOrdemTrabalhos"
            Public Const Fk_ActaDireccaoCurso As String = "Fk_ActaDireccaoCurso"
            Public Const OrdemTrabalhos As String = "OrdemTrabalhos"
        End Class

        Public Property Pk_ActaDireccaoCursoOrdemTrabalhos As Integer
        Public Property Fk_ActaDireccaoCurso As Integer
        Public Property OrdemTrabalhos As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ActasDireccaoCursoOrdemTrabalhoCollection
        Inherits ActiveList(Of ActasDireccaoCursoOrdemTrabalho, ActasDireccaoCursoOrdemTrabalhoCollection)
    End Class

End Namespace
