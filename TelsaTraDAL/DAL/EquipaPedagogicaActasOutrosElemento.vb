' Table EquipaPedagogicaActasOutrosElementos of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class EquipaPedagogicaActasOutrosElemento
        Inherits ActiveRecord(Of EquipaPedagogicaActasOutrosElemento)

        ''' <summary>
        ''' Maps the class to the plural table EquipaPedagogicaActasOutrosElementos, with
        ''' Pk_EquipaPedagogicaActasOutrosElementos as its key. That key string must stay identical
        ''' to the first constant in Columns.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EquipaPedagogicaActasOutrosElemento), "EquipaPedagogicaActasOutrosElementos", "SubSonicProviderTelsaTra", "Pk_EquipaPedagogicaActasOutrosElementos")


        ''' <summary>
        ''' The strings here are the literal column names. Renaming a property without changing its
        ''' constant, or the other way round, leaves the two out of step.
        ''' </summary>
        Public Class Columns
            Public Const Pk_EquipaPedagogicaActasOutrosElementos As String = "Pk_EquipaPedagogicaActasOutrosElementos"
            Public Const Disciplina As String = "Disciplina"
            ''' <summary>
            ''' Integer, the same type as the Fk_EquipaPedagogicaActas column of
            ''' EquipaPedagogicaActasOrdemTrabalho.
            ''' </summary>
            Public Const Fk_EquipaPedagogicaActas As String = "Fk_EquipaPedagogicaActas"
            Public Const Professor As String = "Professor"
        End Class

        Public Property Pk_EquipaPedagogicaActasOutrosElementos As Integer
        Public Property Disciplina As String
        Public Property Fk_EquipaPedagogicaActas As Integer
        Public Property Professor As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Forwards the key unchanged to the base constructor.
        ''' </summary>
        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        ''' <summary>
        ''' Forwards a column name and value to the base constructor. Use a Columns constant for the
        ''' name.
        ''' </summary>
        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    ''' <summary>
    ''' Names itself as the second ActiveList type argument, tying the base list to this collection
    ''' type.
    ''' </summary>
    Public Class EquipaPedagogicaActasOutrosElementoCollection
        Inherits ActiveList(Of EquipaPedagogicaActasOutrosElemento, EquipaPedagogicaActasOutrosElementoCollection)
    End Class

End Namespace
