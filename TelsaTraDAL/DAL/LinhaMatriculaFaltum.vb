' Table LinhaMatriculaFalta of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class LinhaMatriculaFaltum
        Inherits ActiveRecord(Of LinhaMatriculaFaltum)

        ''' <summary>
        ''' The class is spelt Faltum, but the table is LinhaMatriculaFalta and its key is
        ''' Pk_LinhaMatriculaFalta. Code naming the table or key must use the Falta spelling.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(LinhaMatriculaFaltum), "LinhaMatriculaFalta", "SubSonicProviderTelsaTra", "Pk_LinhaMatriculaFalta")

        ''' <summary>
        ''' Column objects exist for the key and Fk_LinhaMatricula only.
        ''' </summary>
        Public Shared ReadOnly Property Pk_LinhaMatriculaFaltaColumn As TableSchema.TableColumn = Col("Pk_LinhaMatriculaFalta")
        Public Shared ReadOnly Property Fk_LinhaMatriculaColumn As TableSchema.TableColumn = Col("Fk_LinhaMatricula")

        Public Class Columns
            Public Const Pk_LinhaMatriculaFalta As String = "Pk_LinhaMatriculaFalta"
            Public Const DataFalta As String = "DataFalta"
            Public Const Fk_LinhaMatricula As String = "Fk_LinhaMatricula"
        End Class

        Public Property Pk_LinhaMatriculaFalta As Integer
        ''' <summary>
        ''' DataFalta is a Date, so it reads Date.MinValue when unset, and no flag marks it as
        ''' present.
        ''' </summary>
        Public Property DataFalta As Date
        Public Property Fk_LinhaMatricula As Integer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID is forwarded to the base constructor unchanged.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Typed list of these rows, all behaviour inherited from ActiveList.
    ''' </summary>
    Public Class LinhaMatriculaFaltumCollection
        Inherits ActiveList(Of LinhaMatriculaFaltum, LinhaMatriculaFaltumCollection)
    End Class

End Namespace
