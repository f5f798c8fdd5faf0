' Table D_ArquivoIdentificacao of the Ident database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIDENT

    Public Class ArquivoIdentificacao
        Inherits ActiveRecord(Of ArquivoIdentificacao)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ArquivoIdentificacao), "D_ArquivoIdentificacao", "SubSonicProviderIdentificacao", "Pk_ArquivoIdentificacao")


        Public Class Columns
            Public Const Pk_ArquivoIdentificacao As String = "Pk_ArquivoIdentificacao"
            Public Const Descr As String = "Descr"
        End Class

        Public Property Pk_ArquivoIdentificacao As Integer
        Public Property Descr As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ArquivoIdentificacaoCollection
        Inherits ActiveList(Of ArquivoIdentificacao, ArquivoIdentificacaoCollection)
    End Class

End Namespace
