' Table SistemaSaude of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class SistemaSaude
        Inherits ActiveRecord(Of SistemaSaude)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(SistemaSaude), "SistemaSaude", "SubSonicProviderMISI", "Pk_SistemaSaude")


        Public Class Columns
            Public Const Pk_SistemaSaude As String = "Pk_SistemaSaude"
            Public Const Nome As String = "Nome"
        End Class

        Public Property Pk_SistemaSaude As Integer
        Public Property Nome As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class SistemaSaudeCollection
        Inherits ActiveList(Of SistemaSaude, SistemaSaudeCollection)
    End Class

End Namespace
