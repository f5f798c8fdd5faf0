' Table Nacionalidade_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class Nacionalidade_Misi
        Inherits ActiveRecord(Of Nacionalidade_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Nacionalidade_Misi), "Nacionalidade_Misi", "SubSonicProviderMISI", "Pk_Nacionalidade_Misi")


        Public Class Columns
            Public Const Pk_Nacionalidade_Misi As String = "Pk_Nacionalidade_Misi"
            Public Const Nacionalidade As String = "Nacionalidade"
            Public Const Sigla As String = "Sigla"
        End Class

        Public Property Pk_Nacionalidade_Misi As Integer
        Public Property Nacionalidade As String
        Public Property Sigla As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class Nacionalidade_MisiCollection
        Inherits ActiveList(Of Nacionalidade_Misi, Nacionalidade_MisiCollection)
    End Class

End Namespace
