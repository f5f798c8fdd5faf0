' Table M_Turma of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class Turma
        Inherits ActiveRecord(Of Turma)

        ''' <summary>
        ''' Table.Of receives the class, the table name M_Turma, the provider name and the key
        ''' column Pk_Turma. Shared initializers run in declaration order, so this line runs before
        ''' the Col calls below.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Turma), "M_Turma", "SubSonicProviderTelsaTra", "Pk_Turma")

        ''' <summary>
        ''' Only six of the eleven columns get a TableColumn property here. DTDiaSemanaAtende,
        ''' ExportarMISI, Fk_TempoLectivoDTTempoAtende, Global and NumeroOfertaCurso have only a
        ''' name in Columns.
        ''' </summary>
        Public Shared ReadOnly Property Pk_TurmaColumn As TableSchema.TableColumn = Col("Pk_Turma")
        Public Shared ReadOnly Property AnoLectivoColumn As TableSchema.TableColumn = Col("AnoLectivo")
        Public Shared ReadOnly Property DesignacaoColumn As TableSchema.TableColumn = Col("Designacao")
        Public Shared ReadOnly Property Fk_AnoColumn As TableSchema.TableColumn = Col("Fk_Ano")
        Public Shared ReadOnly Property Fk_ProfessorDirectorCursoColumn As TableSchema.TableColumn = Col("Fk_ProfessorDirectorCurso")
        Public Shared ReadOnly Property Fk_ProfessorDirectorTurmaColumn As TableSchema.TableColumn = Col("Fk_ProfessorDirectorTurma")

        ''' <summary>
        ''' Column names as text, one per table column, each equal to the property of the same name
        ''' below except GlobalX.
        ''' </summary>
        Public Class Columns
            Public Const Pk_Turma As String = "Pk_Turma"
            Public Const AnoLectivo As String = "AnoLectivo"
            Public Const DTDiaSemanaAtende As String = "DTDiaSemanaAtende"
            Public Const Designacao As String = "Designacao"
            Public Const ExportarMISI As String = "ExportarMISI"
            Public Const Fk_Ano As String = "Fk_Ano"
            Public Const Fk_ProfessorDirectorCurso As String = "Fk_ProfessorDirectorCurso"
            Public Const Fk_ProfessorDirectorTurma As String = "Fk_ProfessorDirectorTurma"
            Public Const Fk_TempoLectivoDTTempoAtende As String = "Fk_TempoLectivoDTTempoAtende"
            ''' <summary>
            ''' The member is GlobalX but the column it names is Global.
            ''' </summary>
            Public Const GlobalX As String = "Global"
            Public Const NumeroOfertaCurso As String = "NumeroOfertaCurso"
        End Class

        Public Property Pk_Turma As Integer
        Public Property AnoLectivo As Integer
        Public Property DTDiaSemanaAtende As Integer
        Public Property Designacao As String
        Public Property ExportarMISI As Boolean
        Public Property Fk_Ano As Integer
        ''' <summary>
        ''' An Integer cannot be empty, so whether this key holds a value is read and set apart,
        ''' through Fk_ProfessorDirectorCursoHasValue; the same holds for Fk_ProfessorDirectorTurma.
        ''' </summary>
        Public Property Fk_ProfessorDirectorCurso As Integer
        Public Property Fk_ProfessorDirectorTurma As Integer
        Public Property Fk_TempoLectivoDTTempoAtende As Integer
        Public Property GlobalX As Boolean
        Public Property NumeroOfertaCurso As Integer

        Public Property Fk_ProfessorDirectorCursoHasValue As Boolean
            Get
                ' The text passed equals Columns.Fk_ProfessorDirectorCurso; keep the two in step
                ' if the column is renamed.
                Return HasValue("Fk_ProfessorDirectorCurso")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_ProfessorDirectorCurso", value)
            End Set
        End Property

        Public Property Fk_ProfessorDirectorTurmaHasValue As Boolean
            Get
                ' Same pairing as above, here with Columns.Fk_ProfessorDirectorTurma.
                Return HasValue("Fk_ProfessorDirectorTurma")
            End Get
            Set(value As Boolean)
                SetHasValue("Fk_ProfessorDirectorTurma", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes the key on unchanged; the base constructor decides what keyID may be.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Turma's list type; it adds nothing to ActiveList and names itself as the second type
    ''' argument.
    ''' </summary>
    Public Class TurmaCollection
        Inherits ActiveList(Of Turma, TurmaCollection)
    End Class

End Namespace
