' Table EquivEscalaoSIGE3 of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class EquivEscalaoSIGE3
        Inherits ActiveRecord(Of EquivEscalaoSIGE3)

        ''' <summary>
        ''' Here the class name and the table name are the same string, EquivEscalaoSIGE3. Changing
        ''' either one still needs this argument kept in step with the real table.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EquivEscalaoSIGE3), "EquivEscalaoSIGE3", "SubSonicProviderTelsaTra", "Pk_EquivEscalaoSIGE3")


        ''' <summary>
        ''' Literal column names matching the properties below one to one.
        ''' </summary>
        Public Class Columns
            Public Const Pk_EquivEscalaoSIGE3 As String = "Pk_EquivEscalaoSIGE3"
            Public Const AnoLectivo As String = "AnoLectivo"
            ''' <summary>
            ''' The text form of the value stored beside the Integer
            ''' IDEscalaoNormalSIGE3_Recorrente. Nothing in this class keeps the two consistent.
            ''' </summary>
            Public Const EscalaoNormalSIGE3_Recorrente As String = "EscalaoNormalSIGE3_Recorrente"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const IDEscalaoNormalSIGE3_Recorrente As String = "IDEscalaoNormalSIGE3_Recorrente"
        End Class

        Public Property Pk_EquivEscalaoSIGE3 As Integer
        ''' <summary>
        ''' Integer here, so any school-year value must fit in a whole number.
        ''' </summary>
        Public Property AnoLectivo As Integer
        Public Property EscalaoNormalSIGE3_Recorrente As String
        ''' <summary>
        ''' Integer foreign-key value. As a value type it reads 0 when never set, and this class has
        ''' no flag to tell that apart from a real 0.
        ''' </summary>
        Public Property Fk_Escola As Integer
        Public Property IDEscalaoNormalSIGE3_Recorrente As Integer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Passes the key through to the base constructor unchanged.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' Passes a column name and value to the base constructor.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class EquivEscalaoSIGE3Collection
        Inherits ActiveList(Of EquivEscalaoSIGE3, EquivEscalaoSIGE3Collection)
    End Class

End Namespace
