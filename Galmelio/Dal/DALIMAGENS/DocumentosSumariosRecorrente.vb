' Table DocumentosSumariosRecorrente of the Imagens database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIMAGENS

    ''' <summary>
    ''' Maps one row of DocumentosSumariosRecorrente in the Imagens database. TableInfo binds the
    ''' class to that table, to the SubSonicProviderImagens provider and to its key column, and each
    ''' property holds one of the columns whose names are listed in Columns.
    ''' </summary>
    Public Class DocumentosSumariosRecorrente
        Inherits ActiveRecord(Of DocumentosSumariosRecorrente)

        ''' <summary>
        ''' The key column is Pk_DocumentoSumarioProfissional, which does not follow the table name,
        ''' so any lookup by key must use that exact name.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(DocumentosSumariosRecorrente), "DocumentosSumariosRecorrente", "SubSonicProviderImagens", "Pk_DocumentoSumarioProfissional")


        Public Class Columns
            Public Const Pk_DocumentoSumarioProfissional As String = "Pk_DocumentoSumarioProfissional"
            Public Const Descricao As String = "Descricao"
            Public Const Documento As String = "Documento"
            Public Const Fk_Sumario As String = "Fk_Sumario"
            Public Const NomeFicheiro As String = "NomeFicheiro"
        End Class

        Public Property Pk_DocumentoSumarioProfissional As Integer
        Public Property Descricao As String
        Public Property Documento As Byte()
        ''' <summary>
        ''' Holds only the integer of the Sumario row this document belongs to; nothing here
        ''' declares that link between the tables.
        ''' </summary>
        Public Property Fk_Sumario As Integer
        Public Property NomeFicheiro As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class DocumentosSumariosRecorrenteCollection
        Inherits ActiveList(Of DocumentosSumariosRecorrente, DocumentosSumariosRecorrenteCollection)
    End Class

End Namespace
