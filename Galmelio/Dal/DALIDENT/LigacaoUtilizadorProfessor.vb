' Table D_LigacaoUtilizadorProfessor of the Ident database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIDENT

    Public Class LigacaoUtilizadorProfessor
        Inherits ActiveRecord(Of LigacaoUtilizadorProfessor)

        ''' <summary>
        ''' The key named here, Pk_LigacaoUtilizadorProfessor, is also the first property and
        ''' constant below, so a rename touches all three.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(LigacaoUtilizadorProfessor), "D_LigacaoUtilizadorProfessor", "SubSonicProviderIdentificacao", "Pk_LigacaoUtilizadorProfessor")

        ''' <summary>
        ''' Only Fk_Professor gets a shared column object; TableInfo is declared first, so it is
        ''' already set when Col runs.
        ''' </summary>
        Public Shared ReadOnly Property Fk_ProfessorColumn As TableSchema.TableColumn = Col("Fk_Professor")

        Public Class Columns
            Public Const Pk_LigacaoUtilizadorProfessor As String = "Pk_LigacaoUtilizadorProfessor"
            Public Const Fk_Professor As String = "Fk_Professor"
            Public Const Fk_Utilizador As String = "Fk_Utilizador"
        End Class

        Public Property Pk_LigacaoUtilizadorProfessor As Integer
        ''' <summary>
        ''' Each row holds one Integer Fk_Professor and one Integer Fk_Utilizador, both reading 0
        ''' until assigned.
        ''' </summary>
        Public Property Fk_Professor As Integer
        Public Property Fk_Utilizador As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class LigacaoUtilizadorProfessorCollection
        Inherits ActiveList(Of LigacaoUtilizadorProfessor, LigacaoUtilizadorProfessorCollection)
    End Class

End Namespace
