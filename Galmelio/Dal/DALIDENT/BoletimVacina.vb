' Table I_BoletimVacinas of the Ident database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIDENT

    Public Class BoletimVacina
        Inherits ActiveRecord(Of BoletimVacina)

        ''' <summary>
        ''' The key named here, Pk_BoletimVacina, is the same column as the Pk_BoletimVacina
        ''' property and constant, so a rename touches all three.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(BoletimVacina), "I_BoletimVacinas", "SubSonicProviderIdentificacao", "Pk_BoletimVacina")


        ''' <summary>
        ''' Column names as text for building queries; each constant's value equals its own name and
        ''' the matching property below.
        ''' </summary>
        Public Class Columns
            Public Const Pk_BoletimVacina As String = "Pk_BoletimVacina"
            Public Const Id_Aluno As String = "Id_Aluno"
            Public Const Id_Vacina As String = "Id_Vacina"
            Public Const Proxima_Dose As String = "Proxima_Dose"
            Public Const Ultima_Dose As String = "Ultima_Dose"
        End Class

        Public Property Pk_BoletimVacina As Integer
        Public Property Id_Aluno As Integer
        Public Property Id_Vacina As Integer
        Public Property Proxima_Dose As String
        Public Property Ultima_Dose As String

        ''' <summary>
        ''' Reads and writes, through the base class, a flag kept under the literal "Proxima_Dose",
        ''' which must stay equal to Columns.Proxima_Dose.
        ''' </summary>
        Public Property Proxima_DoseHasValue As Boolean
            Get
                Return HasValue("Proxima_Dose")
            End Get
            Set(value As Boolean)
                SetHasValue("Proxima_Dose", value)
            End Set
        End Property

        ''' <summary>
        ''' The same pair for Ultima_Dose, with its flag under the literal "Ultima_Dose".
        ''' </summary>
        Public Property Ultima_DoseHasValue As Boolean
            Get
                Return HasValue("Ultima_Dose")
            End Get
            Set(value As Boolean)
                SetHasValue("Ultima_Dose", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The key and column-value constructors pass their arguments unchanged to the ActiveRecord
        ''' base; this class checks nothing itself.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class BoletimVacinaCollection
        Inherits ActiveList(Of BoletimVacina, BoletimVacinaCollection)
    End Class

End Namespace
