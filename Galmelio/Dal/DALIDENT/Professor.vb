' Table D_Professor of the Ident database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIDENT

    Public Class Professor
        Inherits ActiveRecord(Of Professor)

        ''' <summary>
        ''' The key Pk_Professor named here must match the Pk_Professor property, its constant and
        ''' the Col text below.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Professor), "D_Professor", "SubSonicProviderIdentificacao", "Pk_Professor")

        ''' <summary>
        ''' Only the key and Fk_Escola get shared column objects, set in declaration order after
        ''' TableInfo; the other columns are named through Columns.
        ''' </summary>
        Public Shared ReadOnly Property Pk_ProfessorColumn As TableSchema.TableColumn = Col("Pk_Professor")
        Public Shared ReadOnly Property Fk_EscolaColumn As TableSchema.TableColumn = Col("Fk_Escola")

        Public Class Columns
            Public Const Pk_Professor As String = "Pk_Professor"
            Public Const Apagado As String = "Apagado"
            Public Const Email As String = "Email"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const Nome As String = "Nome"
            Public Const NomeReduzido As String = "NomeReduzido"
            Public Const NumID As String = "NumID"
            Public Const NumeroContribuinte As String = "NumeroContribuinte"
            Public Const ProfessorExternoEscola As String = "ProfessorExternoEscola"
            Public Const Telefone As String = "Telefone"
        End Class

        Public Property Pk_Professor As Integer
        ''' <summary>
        ''' Apagado and ProfessorExternoEscola are Booleans that read False until set; nothing in
        ''' this class filters on them.
        ''' </summary>
        Public Property Apagado As Boolean
        Public Property Email As String
        Public Property Fk_Escola As Integer
        Public Property Nome As String
        Public Property NomeReduzido As String
        Public Property NumID As String
        ''' <summary>
        ''' NumeroContribuinte is an Integer, so an unset value reads 0 and never Nothing, unlike
        ''' the String columns around it.
        ''' </summary>
        Public Property NumeroContribuinte As Integer
        Public Property ProfessorExternoEscola As Boolean
        Public Property Telefone As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            ' Both constructors pass their arguments unchanged to the ActiveRecord base, with the
            ' Columns constants supplying exact column names.
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ProfessorCollection
        Inherits ActiveList(Of Professor, ProfessorCollection)
    End Class

End Namespace
