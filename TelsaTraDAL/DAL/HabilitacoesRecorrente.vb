' Table HabilitacoesRecorrente of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class HabilitacoesRecorrente
        Inherits ActiveRecord(Of HabilitacoesRecorrente)

        ''' <summary>
        ''' Maps to the table HabilitacoesRecorrente, keyed by Pk_HabilitacoesRecorrente.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(HabilitacoesRecorrente), "HabilitacoesRecorrente", "SubSonicProviderTelsaTra", "Pk_HabilitacoesRecorrente")

        ''' <summary>
        ''' Shared column object from Col("Pk_HabilitacoesRecorrente"), set once after TableInfo
        ''' during shared initialisation.
        ''' </summary>
        Public Shared ReadOnly Property Pk_HabilitacoesRecorrenteColumn As TableSchema.TableColumn = Col("Pk_HabilitacoesRecorrente")

        ''' <summary>
        ''' Literal column names matching the properties below one to one.
        ''' </summary>
        Public Class Columns
            Public Const Pk_HabilitacoesRecorrente As String = "Pk_HabilitacoesRecorrente"
            Public Const AnoLectivoConclusao As String = "AnoLectivoConclusao"
            Public Const Data As String = "Data"
            Public Const DataCartaCurso As String = "DataCartaCurso"
            Public Const Fk_Aluno As String = "Fk_Aluno"
            Public Const Fk_Curso As String = "Fk_Curso"
            Public Const MediaAcessoES As String = "MediaAcessoES"
            Public Const MediaCurso As String = "MediaCurso"
            Public Const NomeCurso As String = "NomeCurso"
            Public Const TermoFolha As String = "TermoFolha"
            Public Const TermoLivro As String = "TermoLivro"
        End Class

        Public Property Pk_HabilitacoesRecorrente As Integer
        ''' <summary>
        ''' String here, unlike the Integer AnoLectivo in EquivEscalaoSIGE3, so values from the two
        ''' are not directly comparable without conversion.
        ''' </summary>
        Public Property AnoLectivoConclusao As String
        ''' <summary>
        ''' Date value type whose presence is tracked by DataHasValue.
        ''' </summary>
        Public Property Data As Date
        Public Property DataCartaCurso As Date
        Public Property Fk_Aluno As Integer
        Public Property Fk_Curso As Integer
        ''' <summary>
        ''' Decimal values, which read 0 when unset. Neither has a presence flag in this class.
        ''' </summary>
        Public Property MediaAcessoES As Decimal
        Public Property MediaCurso As Decimal
        Public Property NomeCurso As String
        ''' <summary>
        ''' Integer, 0 when never set.
        ''' </summary>
        Public Property TermoFolha As Integer
        Public Property TermoLivro As Integer

        ''' <summary>
        ''' Delegates to HasValue and SetHasValue with the literal "Data", which must equal
        ''' Columns.Data. Setting it does not change the Data property itself.
        ''' </summary>
        Public Property DataHasValue As Boolean
            Get
                Return HasValue("Data")
            End Get
            Set(value As Boolean)
                SetHasValue("Data", value)
            End Set
        End Property

        ''' <summary>
        ''' Read-only alias with no storage of its own. It returns whatever Fk_Aluno holds at the
        ''' moment it is read, and changes must go through Fk_Aluno.
        ''' </summary>
        Public ReadOnly Property FkAluno As Integer
            Get
                Return Fk_Aluno
            End Get
        End Property

        ''' <summary>
        ''' Read-only alias of the key property. Assigning Pk_HabilitacoesRecorrente changes what
        ''' this returns.
        ''' </summary>
        Public ReadOnly Property PkHabilitacoesRecorrente As Integer
            Get
                Return Pk_HabilitacoesRecorrente
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            ' Forwards the key to the base constructor.
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            ' Forwards a column name and value to the base constructor.
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Self-referencing ActiveList collection for this record type.
    ''' </summary>
    Public Class HabilitacoesRecorrenteCollection
        Inherits ActiveList(Of HabilitacoesRecorrente, HabilitacoesRecorrenteCollection)
    End Class

End Namespace
