' Table EquipaPedagogicaActasOrdemTrabalhos of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class EquipaPedagogicaActasOrdemTrabalho
        Inherits ActiveRecord(Of EquipaPedagogicaActasOrdemTrabalho)

        ''' <summary>
        ''' Binds the class to the table EquipaPedagogicaActasOrdemTrabalhos. The table name is
        ''' plural while the class name is singular, so this string, not the class name, picks the
        ''' table. The last argument names the key column and must equal the Pk constant in Columns.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EquipaPedagogicaActasOrdemTrabalho), "EquipaPedagogicaActasOrdemTrabalhos", "SubSonicProviderTelsaTra", "Pk_EquipaPedagogicaActasOrdemTrabalhos")


        ''' <summary>
        ''' Column-name constants for use where a column is named by string. Each value must match
        ''' the property of the same name and, for the key, the name passed to TableInfo.
        ''' </summary>
        Public Class Columns
            Public Const Pk_EquipaPedagogicaActasOrdemTrabalhos As String = "Pk_EquipaPedagogicaActasOrdemTrabalhos"
            Public Const Fk_EquipaPedagogicaActas As String = "Fk_EquipaPedagogicaActas"
            Public Const OrdemTrabalhos As String = "OrdemTrabalhos"
        End Class

        Public Property Pk_EquipaPedagogicaActasOrdemTrabalhos As Integer
        Public Property Fk_EquipaPedagogicaActas As Integer
        Public Property OrdemTrabalhos As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Hands the key value straight to the base constructor. Nothing in this class converts or
        ''' checks it.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' Passes a column name and a value to the base constructor. Taking the name from Columns
        ''' keeps it in step with the table.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Gives itself as the second type argument, so the ActiveList base is specialised to this
    ''' exact collection type.
    ''' </summary>
    Public Class EquipaPedagogicaActasOrdemTrabalhoCollection
        Inherits ActiveList(Of EquipaPedagogicaActasOrdemTrabalho, EquipaPedagogicaActasOrdemTrabalhoCollection)
    End Class

End Namespace
