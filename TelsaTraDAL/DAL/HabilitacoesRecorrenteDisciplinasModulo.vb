' Table HabilitacoesRecorrenteDisciplinasModulo of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class HabilitacoesRecorrenteDisciplinasModulo
        Inherits ActiveRecord(Of HabilitacoesRecorrenteDisciplinasModulo)

        ''' <summary>
        ''' The key column Pk_HabilitacoesRecorrenteDisciplinasModulos ends in a plural s that the
        ''' class and table names lack, so spell it from Columns rather than deriving it from the
        ''' class name.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(HabilitacoesRecorrenteDisciplinasModulo), "HabilitacoesRecorrenteDisciplinasModulo", "SubSonicProviderTelsaTra", "Pk_HabilitacoesRecorrenteDisciplinasModulos")

        ''' <summary>
        ''' This is the only column here with a shared TableColumn object; every other column is
        ''' named only through Columns.
        ''' </summary>
        Public Shared ReadOnly Property Fk_HabilitacoesRecorrenteDisciplinasColumn As TableSchema.TableColumn = Col("Fk_HabilitacoesRecorrenteDisciplinas")

        Public Class Columns
            Public Const Pk_HabilitacoesRecorrenteDisciplinasModulos As String = "Pk_HabilitacoesRecorrenteDisciplinasModulos"
            Public Const AprovacaoAdministrativa As String = "AprovacaoAdministrativa"
            Public Const DataNota As String = "DataNota"
            Public Const Fk_Alinea As String = "Fk_Alinea"
            Public Const Fk_HabilitacoesRecorrenteDisciplinas As String = "Fk_HabilitacoesRecorrenteDisciplinas"
            Public Const Fk_Modulo As String = "Fk_Modulo"
            Public Const Fk_Situacao As String = "Fk_Situacao"
            Public Const Nota As String = "Nota"
            Public Const NotaEquivalencia As String = "NotaEquivalencia"
            Public Const Num_Modulo As String = "Num_Modulo"
            Public Const ProvaRecuperacao As String = "ProvaRecuperacao"
        End Class

        Public Property Pk_HabilitacoesRecorrenteDisciplinasModulos As Integer
        ''' <summary>
        ''' Booleans default to False, DataNota to Date.MinValue, and the Decimal and Integer
        ''' columns to 0. No HasValue companion exists in this class, so an unset value and a stored
        ''' False or 0 read the same.
        ''' </summary>
        Public Property AprovacaoAdministrativa As Boolean
        Public Property DataNota As Date
        Public Property Fk_Alinea As Integer
        Public Property Fk_HabilitacoesRecorrenteDisciplinas As Integer
        Public Property Fk_Modulo As Integer
        Public Property Fk_Situacao As Integer
        Public Property Nota As Decimal
        Public Property NotaEquivalencia As Decimal
        Public Property Num_Modulo As Integer
        Public Property ProvaRecuperacao As Boolean

        ''' <summary>
        ''' Read-only copy of Fk_HabilitacoesRecorrenteDisciplinas without the underscore; set the
        ''' value through the underscored property.
        ''' </summary>
        Public ReadOnly Property FkHabilitacoesRecorrenteDisciplinas As Integer
            Get
                Return Fk_HabilitacoesRecorrenteDisciplinas
            End Get
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' keyID is forwarded to the base constructor unchanged, with no validation in this class.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' columnName should be one of the Columns constants, for example Columns.Num_Modulo,
        ''' because no check is made here.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Typed list of these rows; it adds nothing to ActiveList.
    ''' </summary>
    Public Class HabilitacoesRecorrenteDisciplinasModuloCollection
        Inherits ActiveList(Of HabilitacoesRecorrenteDisciplinasModulo, HabilitacoesRecorrenteDisciplinasModuloCollection)
    End Class

End Namespace
