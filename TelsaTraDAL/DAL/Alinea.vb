' Table Alineas of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Alinea
        Inherits ActiveRecord(Of Alinea)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Alinea), "Alineas", "SubSonicProviderTelsaTra", "Pk_Alineas")


        Public Class Columns
            Public Const Pk_Alineas As String = "Pk_Alineas"
            Public Const Descricao As String = "Descricao"
            Public Const Sigla As String = "Sigla"
        End Class

        Public Property Pk_Alineas As Integer
        Public Property Descricao As String
        Public Property Sigla As String

        Public ReadOnly Property Pk_Alinea As Integer
            Get
                Return Pk_Alineas
            End Get
        End Property

        Public ReadOnly Property PkAlinea As Integer
            Get
                Return Pk_Alineas
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class AlineaCollection
        Inherits ActiveList(Of Alinea, AlineaCollection)
    End Class

End Namespace
