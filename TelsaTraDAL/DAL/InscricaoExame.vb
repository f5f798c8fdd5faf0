' Table InscricaoExame of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class InscricaoExame
        Inherits ActiveRecord(Of InscricaoExame)

        ''' <summary>
        ''' Here the key column Pk_InscricaoExame has the same spelling as the table and class.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(InscricaoExame), "InscricaoExame", "SubSonicProviderTelsaTra", "Pk_InscricaoExame")

        ''' <summary>
        ''' Only Fk_ExameRecuperacao has a shared column object; the other columns are named through
        ''' Columns.
        ''' </summary>
        Public Shared ReadOnly Property Fk_ExameRecuperacaoColumn As TableSchema.TableColumn = Col("Fk_ExameRecuperacao")

        Public Class Columns
            Public Const Pk_InscricaoExame As String = "Pk_InscricaoExame"
            Public Const AdmitidoExameOral As String = "AdmitidoExameOral"
            Public Const DataAvaliacao As String = "DataAvaliacao"
            Public Const Faltou As String = "Faltou"
            Public Const FaltouOral As String = "FaltouOral"
            Public Const Fk_Aluno As String = "Fk_Aluno"
            Public Const Fk_ExameRecuperacao As String = "Fk_ExameRecuperacao"
            Public Const Nota As String = "Nota"
            Public Const NotaEscrita As String = "NotaEscrita"
            Public Const NotaOral As String = "NotaOral"
        End Class

        Public Property Pk_InscricaoExame As Integer
        Public Property AdmitidoExameOral As Boolean
        Public Property DataAvaliacao As Date
        Public Property Faltou As Boolean
        Public Property FaltouOral As Boolean
        Public Property Fk_Aluno As Integer
        Public Property Fk_ExameRecuperacao As Integer
        ''' <summary>
        ''' The three grades are Decimals, so each reads 0 when unset. Whether a grade is present is
        ''' read from the HasValue properties below, not from the number.
        ''' </summary>
        Public Property Nota As Decimal
        Public Property NotaEscrita As Decimal
        Public Property NotaOral As Decimal

        ''' <summary>
        ''' The flag is kept by the column name "NotaEscrita" through HasValue and SetHasValue,
        ''' apart from the grade itself. Assigning NotaEscrita does not call SetHasValue anywhere in
        ''' this class. For example, NotaEscrita = 0 with this flag False means no written grade,
        ''' while 0 with the flag True is a stored zero.
        ''' </summary>
        Public Property NotaEscritaHasValue As Boolean
            Get
                Return HasValue("NotaEscrita")
            End Get
            Set(value As Boolean)
                SetHasValue("NotaEscrita", value)
            End Set
        End Property

        ''' <summary>
        ''' Same rule for Nota: the literal "Nota" must match Columns.Nota. Setting Nota alone
        ''' leaves this flag as it was.
        ''' </summary>
        Public Property NotaHasValue As Boolean
            Get
                Return HasValue("Nota")
            End Get
            Set(value As Boolean)
                SetHasValue("Nota", value)
            End Set
        End Property

        ''' <summary>
        ''' For NotaOral, a read of 0 means a real grade only when this flag is True. FaltouOral has
        ''' no companion flag, so its False cannot be told from an unset value.
        ''' </summary>
        Public Property NotaOralHasValue As Boolean
            Get
                Return HasValue("NotaOral")
            End Get
            Set(value As Boolean)
                SetHasValue("NotaOral", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID goes to the base constructor as given.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Typed list of InscricaoExame rows, inheriting everything from ActiveList.
    ''' </summary>
    Public Class InscricaoExameCollection
        Inherits ActiveList(Of InscricaoExame, InscricaoExameCollection)
    End Class

End Namespace
