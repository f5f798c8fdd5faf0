' Table FormacaoAcademica_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class FormacaoAcademica_Misi
        Inherits ActiveRecord(Of FormacaoAcademica_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(FormacaoAcademica_Misi), "FormacaoAcademica_Misi", "SubSonicProviderMISI", "Pk_FormacaoAcademica_Misi")


        Public Class Columns
            Public Const Pk_FormacaoAcademica_Misi As String = "Pk_FormacaoAcademica_Misi"
            Public Const CodFormacao As String = "CodFormacao"
            Public Const FormacaoAcademica As String = "FormacaoAcademica"
        End Class

        Public Property Pk_FormacaoAcademica_Misi As Integer
        Public Property CodFormacao As String
        Public Property FormacaoAcademica As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class FormacaoAcademica_MisiCollection
        Inherits ActiveList(Of FormacaoAcademica_Misi, FormacaoAcademica_MisiCollection)
    End Class

End Namespace
