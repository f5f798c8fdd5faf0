' Table Profissao_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class Profissao_Misi
        Inherits ActiveRecord(Of Profissao_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Profissao_Misi), "Profissao_Misi", "SubSonicProviderMISI", "Pk_ProfissaoMISI")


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

    Public Class Profissao_MisiCollection
        Inherits ActiveList(Of Profissao_Misi, Profissao_MisiCollection)
    End Class

End Namespace
