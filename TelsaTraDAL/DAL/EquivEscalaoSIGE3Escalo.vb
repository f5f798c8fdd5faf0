' Table EquivEscalaoSIGE3Escaloes of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class EquivEscalaoSIGE3Escalo
        Inherits ActiveRecord(Of EquivEscalaoSIGE3Escalo)

        ''' <summary>
        ''' The table name EquivEscalaoSIGE3Escaloes and its key carry a suffix the class name
        ''' lacks. Use these strings, not the class name, when writing raw queries.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EquivEscalaoSIGE3Escalo), "EquivEscalaoSIGE3Escaloes", "SubSonicProviderTelsaTra", "Pk_EquivEscalaoSIGE3Escaloes")


        ''' <summary>
        ''' Literal column names. Each must equal the name of the matching property below.
        ''' </summary>
        Public Class Columns
            Public Const Pk_EquivEscalaoSIGE3Escaloes As String = "Pk_EquivEscalaoSIGE3Escaloes"
            Public Const EscalaoInovar As String = "EscalaoInovar"
            Public Const EscalaoSIGE3 As String = "EscalaoSIGE3"
            ''' <summary>
            ''' Integer, the same type as EquivEscalaoSIGE3.Pk_EquivEscalaoSIGE3.
            ''' </summary>
            Public Const Fk_EquivEscalaoSIGE3 As String = "Fk_EquivEscalaoSIGE3"
            ''' <summary>
            ''' Integer identifier stored alongside the text value EscalaoSIGE3. The two are set
            ''' independently.
            ''' </summary>
            Public Const IDEscalaoSIGE3 As String = "IDEscalaoSIGE3"
        End Class

        Public Property Pk_EquivEscalaoSIGE3Escaloes As Integer
        ''' <summary>
        ''' Plain string with no HasValue flag. An unset value and an empty one can only be told
        ''' apart by Nothing.
        ''' </summary>
        Public Property EscalaoInovar As String
        Public Property EscalaoSIGE3 As String
        Public Property Fk_EquivEscalaoSIGE3 As Integer
        Public Property IDEscalaoSIGE3 As Integer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Forwards the key to the base constructor.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' Forwards a column name and value to the base constructor.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Self-referencing second type argument, as for the other collections.
    ''' </summary>
    Public Class EquivEscalaoSIGE3EscaloCollection
        Inherits ActiveList(Of EquivEscalaoSIGE3Escalo, EquivEscalaoSIGE3EscaloCollection)
    End Class

End Namespace
