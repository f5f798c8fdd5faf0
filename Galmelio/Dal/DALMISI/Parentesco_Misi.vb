' Table Parentesco_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class Parentesco_Misi
        Inherits ActiveRecord(Of Parentesco_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Parentesco_Misi), "Parentesco_Misi", "SubSonicProviderMISI", "Pk_Parentesco_Misi")


        Public Class Columns
            Public Const Pk_Parentesco_Misi As String = "Pk_Parentesco_Misi"
            Public Const Parentesco As String = "Parentesco"
        End Class

        Public Property Pk_Parentesco_Misi As Integer
        Public Property Parentesco As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class Parentesco_MisiCollection
        Inherits ActiveList(Of Parentesco_Misi, Parentesco_MisiCollection)
    End Class

End Namespace
