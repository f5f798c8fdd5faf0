' Table M_LinhaMatricula of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class LinhaMatricula
        Inherits ActiveRecord(Of LinhaMatricula)

        ''' <summary>
        ''' The class LinhaMatricula maps to the table M_LinhaMatricula. Anything that names the
        ''' table directly must use the M_ prefix, not the class name.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(LinhaMatricula), "M_LinhaMatricula", "SubSonicProviderTelsaTra", "Pk_LinhaMatricula")

        ''' <summary>
        ''' Column objects cover the key, DataSituacao and the foreign keys, but not
        ''' ClassificacaoFinal or the Sintese columns.
        ''' </summary>
        Public Shared ReadOnly Property Pk_LinhaMatriculaColumn As TableSchema.TableColumn = Col("Pk_LinhaMatricula")
        Public Shared ReadOnly Property DataSituacaoColumn As TableSchema.TableColumn = Col("DataSituacao")
        Public Shared ReadOnly Property Fk_MatriculaColumn As TableSchema.TableColumn = Col("Fk_Matricula")
        Public Shared ReadOnly Property Fk_OfertaTurnoColumn As TableSchema.TableColumn = Col("Fk_OfertaTurno")
        Public Shared ReadOnly Property Fk_SituacaoMatriculaColumn As TableSchema.TableColumn = Col("Fk_SituacaoMatricula")

        Public Class Columns
            Public Const Pk_LinhaMatricula As String = "Pk_LinhaMatricula"
            Public Const ClassificacaoFinal As String = "ClassificacaoFinal"
            Public Const DataSituacao As String = "DataSituacao"
            Public Const Fk_Matricula As String = "Fk_Matricula"
            Public Const Fk_OfertaTurno As String = "Fk_OfertaTurno"
            Public Const Fk_SituacaoMatricula As String = "Fk_SituacaoMatricula"
            Public Const Sintese1Periodo As String = "Sintese1Periodo"
            Public Const Sintese2Periodo As String = "Sintese2Periodo"
            Public Const Sintese3Periodo As String = "Sintese3Periodo"
        End Class

        Public Property Pk_LinhaMatricula As Integer
        Public Property ClassificacaoFinal As Decimal
        Public Property DataSituacao As Date
        Public Property Fk_Matricula As Integer
        Public Property Fk_OfertaTurno As Integer
        Public Property Fk_SituacaoMatricula As Integer
        ''' <summary>
        ''' The Sintese columns are Strings, which can hold Nothing themselves, unlike the
        ''' value-type columns that need a separate flag.
        ''' </summary>
        Public Property Sintese1Periodo As String
        Public Property Sintese2Periodo As String
        Public Property Sintese3Periodo As String

        ''' <summary>
        ''' DataSituacao is a Date, so an unset one reads Date.MinValue. When this flag is False,
        ''' that date must not be taken as a real situation date. Setting DataSituacao does not
        ''' change the flag in this class.
        ''' </summary>
        Public Property DataSituacaoHasValue As Boolean
            Get
                Return HasValue("DataSituacao")
            End Get
            Set(value As Boolean)
                SetHasValue("DataSituacao", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes keyID to the base constructor without checking it.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' columnName is passed as given; use a Columns constant such as Columns.Fk_Matricula.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Typed list of LinhaMatricula rows from ActiveList.
    ''' </summary>
    Public Class LinhaMatriculaCollection
        Inherits ActiveList(Of LinhaMatricula, LinhaMatriculaCollection)
    End Class

End Namespace
