' Table EquipaPedagogicaActas of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' The class name is singular, but the table and its key are plural, EquipaPedagogicaActas and
    ''' Pk_EquipaPedagogicaActas. Queries by name must use the plural forms given to TableInfo and
    ''' Columns.
    ''' </summary>
    Public Class EquipaPedagogicaActa
        Inherits ActiveRecord(Of EquipaPedagogicaActa)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(EquipaPedagogicaActa), "EquipaPedagogicaActas", "SubSonicProviderTelsaTra", "Pk_EquipaPedagogicaActas")


        Public Class Columns
            Public Const Pk_EquipaPedagogicaActas As String = "Pk_EquipaPedagogicaActas"
            Public Const Acta As String = "Acta"
            Public Const ActaBloqueada As String = "ActaBloqueada"
            Public Const Data As String = "Data"
            Public Const Fk_Presidente As String = "Fk_Presidente"
            Public Const Fk_Secretario As String = "Fk_Secretario"
            Public Const Fk_Turma As String = "Fk_Turma"
            Public Const Hora As String = "Hora"
        End Class

        Public Property Pk_EquipaPedagogicaActas As Integer
        Public Property Acta As String
        Public Property ActaBloqueada As Boolean
        ''' <summary>
        ''' Data is a Date while Hora is a separate String, so the time is not part of Data.
        ''' Combining them means parsing Hora, whose format this class does not fix.
        ''' </summary>
        Public Property Data As Date
        ''' <summary>
        ''' Fk_Presidente, Fk_Secretario and Fk_Turma are plain Integers. Nothing here stops the
        ''' first two from holding the same key.
        ''' </summary>
        Public Property Fk_Presidente As Integer
        Public Property Fk_Secretario As Integer
        Public Property Fk_Turma As Integer
        Public Property Hora As String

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
    ''' Adds no members; all behaviour comes from ActiveList, typed to EquipaPedagogicaActa rows.
    ''' </summary>
    Public Class EquipaPedagogicaActaCollection
        Inherits ActiveList(Of EquipaPedagogicaActa, EquipaPedagogicaActaCollection)
    End Class

End Namespace
