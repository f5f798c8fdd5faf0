' Table ActasDireccaoCursoOutrosElementos of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ActasDireccaoCursoOutrosElemento
        Inherits ActiveRecord(Of ActasDireccaoCursoOutrosElemento)

        ''' <summary>
        ''' The table name is plural while the class is singular, and the key string must stay equal
        ''' to Columns.Pk_ActaDireccaoCursoOutrosElementos.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ActasDireccaoCursoOutrosElemento), "ActasDireccaoCursoOutrosElementos", "SubSonicProviderTelsaTra", "Pk_ActaDireccaoCursoOutrosElementos")


        Public Class Columns
            Public Const Pk_ActaDireccaoCursoOutrosElementos As String = "Pk_ActaDireccaoCursoOutrosElementos"
            Public Const Disciplina As String = "Disciplina"
            ''' <summary>
            ''' ActasDireccaoCursoOrdemTrabalho carries a column with this same name, so rows of
            ''' both tables can be looked up by one Fk_ActaDireccaoCurso value.
            ''' </summary>
            Public Const Fk_ActaDireccaoCurso As String = "Fk_ActaDireccaoCurso"
            Public Const Professor As String = "Professor"
        End Class

        Public Property Pk_ActaDireccaoCursoOutrosElementos As Integer
        Public Property Disciplina As String
        Public Property Fk_ActaDireccaoCurso As Integer
        ''' <summary>
        ''' Disciplina and Professor are free text rather than keys, so nothing here ties them to
        ''' other rows.
        ''' </summary>
        Public Property Professor As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' For example, New ActasDireccaoCursoOutrosElemento(Columns.Fk_ActaDireccaoCurso, id)
        ''' names the column through the constant instead of a literal.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ActasDireccaoCursoOutrosElementoCollection
        Inherits ActiveList(Of ActasDireccaoCursoOutrosElemento, ActasDireccaoCursoOutrosElementoCollection)
    End Class

End Namespace
