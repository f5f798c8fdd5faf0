' Table M_OfertaTurno of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Every column here, the key included, has a shared TableColumn, a Columns constant and a
    ''' property. The three spellings for each column must stay identical.
    ''' </summary>
    Public Class OfertaTurno
        Inherits ActiveRecord(Of OfertaTurno)

        ''' <summary>
        ''' The key name given here must match Columns.Pk_OfertaTurno and the Pk_OfertaTurno
        ''' property.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(OfertaTurno), "M_OfertaTurno", "SubSonicProviderTelsaTra", "Pk_OfertaTurno")

        Public Shared ReadOnly Property Pk_OfertaTurnoColumn As TableSchema.TableColumn = Col("Pk_OfertaTurno")
        Public Shared ReadOnly Property Fk_OfertaCurricularColumn As TableSchema.TableColumn = Col("Fk_OfertaCurricular")
        Public Shared ReadOnly Property NumeroColumn As TableSchema.TableColumn = Col("Numero")

        Public Class Columns
            Public Const Pk_OfertaTurno As String = "Pk_OfertaTurno"
            Public Const Fk_OfertaCurricular As String = "Fk_OfertaCurricular"
            Public Const Numero As String = "Numero"
        End Class

        ''' <summary>
        ''' All three Integer properties start at 0 on a record created with New(), so
        ''' Pk_OfertaTurno reads 0 until it is assigned.
        ''' </summary>
        Public Property Pk_OfertaTurno As Integer
        Public Property Fk_OfertaCurricular As Integer
        Public Property Numero As Integer

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' The collection passes itself as the second type argument of ActiveList.
    ''' </summary>
    Public Class OfertaTurnoCollection
        Inherits ActiveList(Of OfertaTurno, OfertaTurnoCollection)
    End Class

End Namespace
