' Table T_Codigos_Postais of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class T_Codigos_Postai
        Inherits ActiveRecord(Of T_Codigos_Postai)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(T_Codigos_Postai), "T_Codigos_Postais", "SubSonicProviderMISI", "Id")


        Public Class Columns
            Public Const Id As String = "Id"
            Public Const CP3 As String = "CP3"
            Public Const Codigo As String = "Codigo"
            Public Const Localidade As String = "Localidade"
        End Class

        Public Property Id As Integer
        Public Property CP3 As String
        Public Property Codigo As String
        Public Property Localidade As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class T_Codigos_PostaiCollection
        Inherits ActiveList(Of T_Codigos_Postai, T_Codigos_PostaiCollection)
    End Class

End Namespace
