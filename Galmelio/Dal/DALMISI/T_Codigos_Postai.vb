' Table T_Codigos_Postais of the Misi database (ActiveRecord over the SubSonic stand-in).
Imports SubSonic

Namespace GalmelioDal.DALMISI

    Public Class T_Codigos_Postai
        Inherits ActiveRecord(Of T_Codigos_Postai)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(T_Codigos_Postai), "T_Codigos_Postais", "SubSonicProviderMISI", "Pk_Codigos_Postais")

        Public Shared ReadOnly Property Pk_Codigos_PostaisColumn As TableSchema.TableColumn = Col("Pk_Codigos_Postais")
        Public Shared ReadOnly Property CP3Column As TableSchema.TableColumn = Col("CP3")
        Public Shared ReadOnly Property CodigoColumn As TableSchema.TableColumn = Col("Codigo")
        Public Shared ReadOnly Property IdColumn As TableSchema.TableColumn = Col("Id")
        Public Shared ReadOnly Property LocalidadeColumn As TableSchema.TableColumn = Col("Localidade")

        Public Class Columns
            Public Const Pk_Codigos_Postais As String = "Pk_Codigos_Postais"
            Public Const CP3 As String = "CP3"
            Public Const Codigo As String = "Codigo"
            Public Const Id As String = "Id"
            Public Const Localidade As String = "Localidade"
        End Class

        Public Property Pk_Codigos_Postais As Integer
        Public Property CP3 As String
        Public Property Codigo As String
        Public Property Id As Integer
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
