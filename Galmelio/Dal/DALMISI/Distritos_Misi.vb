' Table Distritos_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class Distritos_Misi
        Inherits ActiveRecord(Of Distritos_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Distritos_Misi), "Distritos_Misi", "SubSonicProviderMISI", "Pk_Distritos_Misi")


        Public Class Columns
            Public Const Pk_Distritos_Misi As String = "Pk_Distritos_Misi"
            Public Const CodDist As String = "CodDist"
            Public Const Distrito As String = "Distrito"
        End Class

        Public Property Pk_Distritos_Misi As Integer
        Public Property CodDist As String
        Public Property Distrito As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class Distritos_MisiCollection
        Inherits ActiveList(Of Distritos_Misi, Distritos_MisiCollection)
    End Class

End Namespace
