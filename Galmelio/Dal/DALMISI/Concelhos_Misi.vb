' Table Concelhos_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class Concelhos_Misi
        Inherits ActiveRecord(Of Concelhos_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Concelhos_Misi), "Concelhos_Misi", "SubSonicProviderMISI", "Pk_ConcelhosMISI")

        Public Shared ReadOnly Property CodConcColumn As TableSchema.TableColumn = Col("CodConc")
        Public Shared ReadOnly Property ConcelhoColumn As TableSchema.TableColumn = Col("Concelho")

        Public Class Columns
            Public Const Pk_ConcelhosMISI As String = "Pk_ConcelhosMISI"
            Public Const CodConc As String = "CodConc"
            Public Const Concelho As String = "Concelho"
        End Class

        Public Property Pk_ConcelhosMISI As Integer
        Public Property CodConc As String
        Public Property Concelho As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class Concelhos_MisiCollection
        Inherits ActiveList(Of Concelhos_Misi, Concelhos_MisiCollection)
    End Class

End Namespace
