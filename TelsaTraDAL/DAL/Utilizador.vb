' Table Utilizador of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Utilizador
        Inherits ActiveRecord(Of Utilizador)

        ''' <summary>
        ''' Same pattern as Turma: table Utilizador under the same provider, keyed by Pk_Utilizador.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Utilizador), "Utilizador", "SubSonicProviderTelsaTra", "Pk_Utilizador")

        ''' <summary>
        ''' Only Pk_Utilizador and NomeUtilizador get a TableColumn property; Email, Login and
        ''' Password are reachable by name through Columns only.
        ''' </summary>
        Public Shared ReadOnly Property Pk_UtilizadorColumn As TableSchema.TableColumn = Col("Pk_Utilizador")
        Public Shared ReadOnly Property NomeUtilizadorColumn As TableSchema.TableColumn = Col("NomeUtilizador")

        ''' <summary>
        ''' Each constant's text equals the property of the same name below.
        ''' </summary>
        Public Class Columns
            Public Const Pk_Utilizador As String = "Pk_Utilizador"
            Public Const Email As String = "Email"
            Public Const Login As String = "Login"
            Public Const NomeUtilizador As String = "NomeUtilizador"
            Public Const Password As String = "Password"
        End Class

        Public Property Pk_Utilizador As Integer
        Public Property Email As String
        Public Property Login As String
        Public Property NomeUtilizador As String
        Public Property Password As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' Passes a column name and value to the base constructor unchanged; Columns supplies the
        ''' names.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Utilizador's list type; it adds nothing to ActiveList.
    ''' </summary>
    Public Class UtilizadorCollection
        Inherits ActiveList(Of Utilizador, UtilizadorCollection)
    End Class

End Namespace
