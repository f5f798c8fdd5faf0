' Table ClasseProfissaoMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ClasseProfissaoMISI
        Inherits ActiveRecord(Of ClasseProfissaoMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ClasseProfissaoMISI), "ClasseProfissaoMISI", "SubSonicProviderTelsaTra", "Pk_ClasseProfissaoMISI")


        Public Class Columns
            Public Const Pk_ClasseProfissaoMISI As String = "Pk_ClasseProfissaoMISI"
        End Class

        Public Property Pk_ClasseProfissaoMISI As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ClasseProfissaoMISICollection
        Inherits ActiveList(Of ClasseProfissaoMISI, ClasseProfissaoMISICollection)
    End Class

End Namespace
