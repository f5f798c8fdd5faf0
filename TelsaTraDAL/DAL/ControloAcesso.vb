' Table ControloAcesso of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Each row holds an entry date, an exit date, an IP string, a user key and a user-type string.
    ''' </summary>
    Public Class ControloAcesso
        Inherits ActiveRecord(Of ControloAcesso)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ControloAcesso), "ControloAcesso", "SubSonicProviderTelsaTra", "Pk_ControloAcesso")

        ''' <summary>
        ''' This is the only column exposed as a TableColumn. It is looked up through Col with a
        ''' literal that must match Columns.Fk_Utilizador, and being Shared it is resolved once per
        ''' type, after TableInfo above.
        ''' </summary>
        Public Shared ReadOnly Property Fk_UtilizadorColumn As TableSchema.TableColumn = Col("Fk_Utilizador")

        Public Class Columns
            Public Const Pk_ControloAcesso As String = "Pk_ControloAcesso"
            Public Const DataEntrada As String = "DataEntrada"
            Public Const DataSaida As String = "DataSaida"
            Public Const EnderecoIP As String = "EnderecoIP"
            Public Const Fk_Utilizador As String = "Fk_Utilizador"
            Public Const TipoUtilizador As String = "TipoUtilizador"
        End Class

        Public Property Pk_ControloAcesso As Integer
        Public Property DataEntrada As Date
        ''' <summary>
        ''' DataSaida is a plain Date with no HasValue companion, so a never-assigned value reads as
        ''' the Date default (1 January of year 1), not as empty.
        ''' </summary>
        Public Property DataSaida As Date
        Public Property EnderecoIP As String
        Public Property Fk_Utilizador As Integer
        ''' <summary>
        ''' TipoUtilizador is free text, not a key, and nothing here restricts its values.
        ''' </summary>
        Public Property TipoUtilizador As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ControloAcessoCollection
        Inherits ActiveList(Of ControloAcesso, ControloAcessoCollection)
    End Class

End Namespace
