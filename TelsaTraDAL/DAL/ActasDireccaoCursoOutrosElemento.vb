' Table ActasDireccaoCursoOutrosElementos of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ActasDireccaoCursoOutrosElemento
        Inherits ActiveRecord(Of ActasDireccaoCursoOutrosElemento)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ActasDireccaoCursoOutrosElemento), "ActasDireccaoCursoOutrosElementos", "SubSonicProviderTelsaTra", "Pk_ActasDireccaoCursoOutrosElementos")


        Public Class Columns
            Public Const Pk_ActasDireccaoCursoOutrosElementos As String = "Pk_ActasDireccaoCursoOutrosElementos"
            Public Const Disciplina As String = "Disciplina"
            Public Const Fk_ActaDireccaoCurso As String = "Fk_ActaDireccaoCurso"
        End Class

        Public Property Pk_ActasDireccaoCursoOutrosElementos As Integer
        Public Property Disciplina As String
        Public Property Fk_ActaDireccaoCurso As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ActasDireccaoCursoOutrosElementoCollection
        Inherits ActiveList(Of ActasDireccaoCursoOutrosElemento, ActasDireccaoCursoOutrosElementoCollection)
    End Class

End Namespace
