' Table C_DistribuicaoCurricular of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' Maps to the table C_DistribuicaoCurricular. Each row hangs off a matrix through
    ''' Fk_MatrizCurricular and carries Ano, Ordem and CargaHorariaMaxima as Integers.
    ''' </summary>
    Public Class DistribuicaoCurricular
        Inherits ActiveRecord(Of DistribuicaoCurricular)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(DistribuicaoCurricular), "C_DistribuicaoCurricular", "SubSonicProviderTelsaTra", "Pk_DistribuicaoCurricular")

        ''' <summary>
        ''' This is the only shared TableColumn, and it is for the foreign key rather than the
        ''' primary key. Its literal must match Columns.Fk_MatrizCurricular.
        ''' </summary>
        Public Shared ReadOnly Property Fk_MatrizCurricularColumn As TableSchema.TableColumn = Col("Fk_MatrizCurricular")

        Public Class Columns
            Public Const Pk_DistribuicaoCurricular As String = "Pk_DistribuicaoCurricular"
            Public Const Ano As String = "Ano"
            Public Const CargaHorariaMaxima As String = "CargaHorariaMaxima"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const Fk_MatrizCurricular As String = "Fk_MatrizCurricular"
            Public Const Ordem As String = "Ordem"
        End Class

        Public Property Pk_DistribuicaoCurricular As Integer
        Public Property Ano As Integer
        ''' <summary>
        ''' CargaHorariaMaxima, Ano and Ordem are unchecked Integers. Nothing here keeps Ordem
        ''' unique within a matrix or keeps CargaHorariaMaxima above zero.
        ''' </summary>
        Public Property CargaHorariaMaxima As Integer
        Public Property Fk_Escola As Integer
        Public Property Fk_MatrizCurricular As Integer
        Public Property Ordem As Integer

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
    ''' Adds no members; all behaviour comes from ActiveList, typed to DistribuicaoCurricular rows.
    ''' </summary>
    Public Class DistribuicaoCurricularCollection
        Inherits ActiveList(Of DistribuicaoCurricular, DistribuicaoCurricularCollection)
    End Class

End Namespace
