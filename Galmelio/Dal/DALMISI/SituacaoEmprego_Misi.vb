' Table SituacaoEmprego_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class SituacaoEmprego_Misi
        Inherits ActiveRecord(Of SituacaoEmprego_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(SituacaoEmprego_Misi), "SituacaoEmprego_Misi", "SubSonicProviderMISI", "Pk_SituacaoEmprego_Misi")


        Public Class Columns
            Public Const Pk_SituacaoEmprego_Misi As String = "Pk_SituacaoEmprego_Misi"
            Public Const CodSitEmp As String = "CodSitEmp"
            Public Const SituacaoEmp As String = "SituacaoEmp"
        End Class

        Public Property Pk_SituacaoEmprego_Misi As Integer
        Public Property CodSitEmp As String
        Public Property SituacaoEmp As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class SituacaoEmprego_MisiCollection
        Inherits ActiveList(Of SituacaoEmprego_Misi, SituacaoEmprego_MisiCollection)
    End Class

End Namespace
