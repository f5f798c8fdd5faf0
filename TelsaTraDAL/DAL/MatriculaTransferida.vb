' Table MatriculaTransferida of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class MatriculaTransferida
        Inherits ActiveRecord(Of MatriculaTransferida)

        ''' <summary>
        ''' This field is declared above the column properties, so shared-initializer order sets it
        ''' first. Its key name must equal Columns.Pk_MatriculaTransferida.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(MatriculaTransferida), "MatriculaTransferida", "SubSonicProviderTelsaTra", "Pk_MatriculaTransferida")

        ''' <summary>
        ''' Only Fk_Matricula and NomeEscola have TableColumn objects. CodigoEscola,
        ''' Fk_TipologiaEscolaMISI and the key are available only as Columns strings.
        ''' </summary>
        Public Shared ReadOnly Property Fk_MatriculaColumn As TableSchema.TableColumn = Col("Fk_Matricula")
        Public Shared ReadOnly Property NomeEscolaColumn As TableSchema.TableColumn = Col("NomeEscola")

        Public Class Columns
            Public Const Pk_MatriculaTransferida As String = "Pk_MatriculaTransferida"
            Public Const CodigoEscola As String = "CodigoEscola"
            Public Const Fk_Matricula As String = "Fk_Matricula"
            Public Const Fk_TipologiaEscolaMISI As String = "Fk_TipologiaEscolaMISI"
            Public Const NomeEscola As String = "NomeEscola"
        End Class

        Public Property Pk_MatriculaTransferida As Integer
        Public Property CodigoEscola As String
        Public Property Fk_Matricula As Integer
        Public Property Fk_TipologiaEscolaMISI As Integer
        Public Property NomeEscola As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' columnName is passed on unchanged to the base constructor. Passing a Columns constant
        ''' such as Columns.Fk_Matricula keeps the name in step with the table's spelling.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' The collection names itself as the second type argument of ActiveList. This is the same
    ''' self-typed pattern the record class uses with ActiveRecord.
    ''' </summary>
    Public Class MatriculaTransferidaCollection
        Inherits ActiveList(Of MatriculaTransferida, MatriculaTransferidaCollection)
    End Class

End Namespace
