' Table M_LinhaMatriculaModulo of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class LinhaMatriculaModulo
        Inherits ActiveRecord(Of LinhaMatriculaModulo)

        ''' <summary>
        ''' The class maps to the table M_LinhaMatriculaModulo, with the M_ prefix that the class
        ''' name lacks.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(LinhaMatriculaModulo), "M_LinhaMatriculaModulo", "SubSonicProviderTelsaTra", "Pk_LinhaMatriculaModulo")

        ''' <summary>
        ''' Only the foreign key Fk_LinhaMatricula has a shared column object.
        ''' </summary>
        Public Shared ReadOnly Property Fk_LinhaMatriculaColumn As TableSchema.TableColumn = Col("Fk_LinhaMatricula")

        Public Class Columns
            Public Const Pk_LinhaMatriculaModulo As String = "Pk_LinhaMatriculaModulo"
            Public Const Data As String = "Data"
            Public Const Fk_LinhaMatricula As String = "Fk_LinhaMatricula"
            Public Const Fk_Modulo As String = "Fk_Modulo"
            Public Const Nota As String = "Nota"
        End Class

        Public Property Pk_LinhaMatriculaModulo As Integer
        Public Property Data As Date
        Public Property Fk_LinhaMatricula As Integer
        Public Property Fk_Modulo As Integer
        ''' <summary>
        ''' Nota reads 0 when unset, and this class has no flag to tell that from a stored 0.
        ''' </summary>
        Public Property Nota As Decimal

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes keyID to the base constructor with no check here.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Typed list of LinhaMatriculaModulo rows from ActiveList.
    ''' </summary>
    Public Class LinhaMatriculaModuloCollection
        Inherits ActiveList(Of LinhaMatriculaModulo, LinhaMatriculaModuloCollection)
    End Class

End Namespace
