' Table SituacaoMatricula of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class SituacaoMatricula
        Inherits ActiveRecord(Of SituacaoMatricula)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(SituacaoMatricula), "SituacaoMatricula", "SubSonicProviderTelsaTra", "Pk_SituacaoMatricula")

        Public Shared ReadOnly Property Pk_SituacaoMatriculaColumn As TableSchema.TableColumn = Col("Pk_SituacaoMatricula")
        Public Shared ReadOnly Property AbreviaturaColumn As TableSchema.TableColumn = Col("Abreviatura")
        ' The situations by the numbers the program gives them (seed.sql): an enrolment line is made 6 (P,
        ' attending) or 7 (NP, not attending); those are the ones graded; 2 is annulled (AM), 5 did not attend (NF).
        Public Const Ativo As Integer = 6
        Public Const Suspenso As Integer = 7
        Public Const Anulada As Integer = 2
        Public Const Provisoria As Integer = 6
        Public Const AguardaConfirmacao As Integer = 5
        Public Const NaoProseguimentoEstudos As Integer = 7

        Public Class Columns
            Public Const Pk_SituacaoMatricula As String = "Pk_SituacaoMatricula"
            Public Const Abreviatura As String = "Abreviatura"
            Public Const Descricao As String = "Descricao"
        End Class

        Public Property Pk_SituacaoMatricula As Integer
        Public Property Abreviatura As String
        Public Property Descricao As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class SituacaoMatriculaCollection
        Inherits ActiveList(Of SituacaoMatricula, SituacaoMatriculaCollection)
    End Class

End Namespace
