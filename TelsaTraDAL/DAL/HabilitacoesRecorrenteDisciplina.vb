' Table HabilitacoesRecorrenteDisciplina of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class HabilitacoesRecorrenteDisciplina
        Inherits ActiveRecord(Of HabilitacoesRecorrenteDisciplina)

        ''' <summary>
        ''' Binds the class to table HabilitacoesRecorrenteDisciplina through provider
        ''' SubSonicProviderTelsaTra. The key column is Pk_HabilitacoesRecorrenteDisciplinas, which
        ''' is plural unlike the class name, so the key string must match the Pk property and its
        ''' Columns constant letter for letter. Shared initializers run in declaration order, so
        ''' this table description is built before the Col lookups below run.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(HabilitacoesRecorrenteDisciplina), "HabilitacoesRecorrenteDisciplina", "SubSonicProviderTelsaTra", "Pk_HabilitacoesRecorrenteDisciplinas")

        ''' <summary>
        ''' Shared column objects exist only for the key and the two foreign keys. The other columns
        ''' are reached by name through the Columns constants.
        ''' </summary>
        Public Shared ReadOnly Property Pk_HabilitacoesRecorrenteDisciplinasColumn As TableSchema.TableColumn = Col("Pk_HabilitacoesRecorrenteDisciplinas")
        Public Shared ReadOnly Property Fk_DisciplinaColumn As TableSchema.TableColumn = Col("Fk_Disciplina")
        Public Shared ReadOnly Property Fk_HabilitacoesRecorrenteColumn As TableSchema.TableColumn = Col("Fk_HabilitacoesRecorrente")

        ''' <summary>
        ''' Each constant repeats a column name as a plain string. Nothing ties these to the
        ''' properties or to the Col literals at compile time, so renaming a column means editing
        ''' every spelling by hand.
        ''' </summary>
        Public Class Columns
            Public Const Pk_HabilitacoesRecorrenteDisciplinas As String = "Pk_HabilitacoesRecorrenteDisciplinas"
            Public Const ClassificacaoFinal As String = "ClassificacaoFinal"
            Public Const Fk_Componente As String = "Fk_Componente"
            Public Const Fk_Disciplina As String = "Fk_Disciplina"
            Public Const Fk_GrupoOpcaoDisciplina As String = "Fk_GrupoOpcaoDisciplina"
            Public Const Fk_HabilitacoesRecorrente As String = "Fk_HabilitacoesRecorrente"
            Public Const NomeDisciplina As String = "NomeDisciplina"
        End Class

        ''' <summary>
        ''' These are plain auto-properties, so an unset Integer or Decimal column reads 0 and
        ''' NomeDisciplina reads Nothing. This class has no flag that tells a stored 0 from an unset
        ''' one.
        ''' </summary>
        Public Property Pk_HabilitacoesRecorrenteDisciplinas As Integer
        Public Property ClassificacaoFinal As Decimal
        Public Property Fk_Componente As Integer
        Public Property Fk_Disciplina As Integer
        Public Property Fk_GrupoOpcaoDisciplina As Integer
        Public Property Fk_HabilitacoesRecorrente As Integer
        Public Property NomeDisciplina As String

        ''' <summary>The option group (column Fk_GrupoOpcaoDisciplina), under the name the matrix gives it.</summary>
        Public ReadOnly Property Fk_GrupoOpcaoDisciplinar As Integer
            Get
                Return Fk_GrupoOpcaoDisciplina
            End Get
        End Property

        ''' <summary>
        ''' Read-only copy of Fk_HabilitacoesRecorrente with the underscore dropped; writes must go
        ''' through the underscored property, and both return the same value.
        ''' </summary>
        Public ReadOnly Property FkHabilitacoesRecorrente As Integer
            Get
                Return Fk_HabilitacoesRecorrente
            End Get
        End Property

        ''' <summary>
        ''' Read-only copy of the key under a second spelling; assign the key through
        ''' Pk_HabilitacoesRecorrenteDisciplinas.
        ''' </summary>
        Public ReadOnly Property PkHabilitacoesRecorrenteDisciplinas As Integer
            Get
                Return Pk_HabilitacoesRecorrenteDisciplinas
            End Get
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes keyID to the base constructor with no check here, so Nothing or a wrongly typed
        ''' key reaches the base as given.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' columnName is not checked against Columns in this class; passing a constant such as
        ''' Columns.Fk_Disciplina avoids a misspelt literal.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' All list behaviour comes from ActiveList; the second type argument is this collection class
    ''' itself.
    ''' </summary>
    Public Class HabilitacoesRecorrenteDisciplinaCollection
        Inherits ActiveList(Of HabilitacoesRecorrenteDisciplina, HabilitacoesRecorrenteDisciplinaCollection)
    End Class

End Namespace
