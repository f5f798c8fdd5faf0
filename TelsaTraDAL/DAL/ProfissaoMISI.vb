' Table D_ProfissaoMISI of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class ProfissaoMISI
        Inherits ActiveRecord(Of ProfissaoMISI)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(ProfissaoMISI), "D_ProfissaoMISI", "SubSonicProviderTelsaTra", "Pk_ProfissaoMISI")


        Public Class Columns
            Public Const Pk_ProfissaoMISI As String = "Pk_ProfissaoMISI"
            Public Const Classe_Id As String = "Classe_Id"
            Public Const CodProf As String = "CodProf"
            Public Const Profissao As String = "Profissao"
        End Class

        Public Property Pk_ProfissaoMISI As Integer
        Public Property Classe_Id As Integer
        Public Property CodProf As String
        Public Property Profissao As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ProfissaoMISICollection
        Inherits ActiveList(Of ProfissaoMISI, ProfissaoMISICollection)
    End Class

End Namespace
