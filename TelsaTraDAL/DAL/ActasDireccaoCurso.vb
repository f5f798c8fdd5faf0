' Table ActasDireccaoCurso of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ActasDireccaoCurso
        Inherits ActiveRecord(Of ActasDireccaoCurso)

        ''' <summary>
        ''' The key name given here must stay equal to Columns.Pk_ActaDireccaoCurso, because both
        ''' are plain strings and the compiler checks neither against the other.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ActasDireccaoCurso), "ActasDireccaoCurso", "SubSonicProviderTelsaTra", "Pk_ActaDireccaoCurso")


        ''' <summary>
        ''' Each constant's value equals its member name, so callers can name a column in a query or
        ''' in the column/value constructor without writing a literal.
        ''' </summary>
        Public Class Columns
            Public Const Pk_ActaDireccaoCurso As String = "Pk_ActaDireccaoCurso"
            Public Const Acta As String = "Acta"
            Public Const ActaBloqueada As String = "ActaBloqueada"
            Public Const Data As String = "Data"
            Public Const Fk_Curso As String = "Fk_Curso"
            Public Const Fk_Presidente As String = "Fk_Presidente"
            Public Const Fk_Secretario As String = "Fk_Secretario"
            Public Const Hora As String = "Hora"
        End Class

        Public Property Pk_ActaDireccaoCurso As Integer
        Public Property Acta As String
        Public Property ActaBloqueada As Boolean
        ''' <summary>
        ''' Date and Hora are kept in separate columns, with Hora stored as text rather than as part
        ''' of the Date.
        ''' </summary>
        Public Property Data As Date
        Public Property Fk_Curso As Integer
        ''' <summary>
        ''' These references are plain Integers with no HasValue flag, so on a new instance an unset
        ''' one reads as 0.
        ''' </summary>
        Public Property Fk_Presidente As Integer
        Public Property Fk_Secretario As Integer
        Public Property Hora As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' This is the same form ActualizacaoService uses on VersaoWeb: pass a Columns constant and
        ''' a value, then check IsLoaded before trusting the properties.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ActasDireccaoCursoCollection
        Inherits ActiveList(Of ActasDireccaoCurso, ActasDireccaoCursoCollection)
    End Class

End Namespace
