' Table GamaIP of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    Public Class GamaIP
        Inherits ActiveRecord(Of GamaIP)

        ''' <summary>
        ''' Maps to the table GamaIP, keyed by Pk_GamaIP.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(GamaIP), "GamaIP", "SubSonicProviderTelsaTra", "Pk_GamaIP")


        ''' <summary>
        ''' Literal column names matching the properties below.
        ''' </summary>
        Public Class Columns
            Public Const Pk_GamaIP As String = "Pk_GamaIP"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const IPFixo As String = "IPFixo"
            Public Const IPParte_I_Ii_Iii As String = "IPParte_I_Ii_Iii"
            Public Const IPParte_Iv_Fim As String = "IPParte_Iv_Fim"
            Public Const IPParte_Iv_Inicio As String = "IPParte_Iv_Inicio"
        End Class

        Public Property Pk_GamaIP As Integer
        Public Property Fk_Escola As Integer
        ''' <summary>
        ''' Boolean column with no presence flag, so unset reads False.
        ''' </summary>
        Public Property IPFixo As Boolean
        ''' <summary>
        ''' These three parts are plain Strings. This class neither parses nor validates them, nor
        ''' checks how IPParte_Iv_Inicio relates to IPParte_Iv_Fim.
        ''' </summary>
        Public Property IPParte_I_Ii_Iii As String
        Public Property IPParte_Iv_Fim As String
        Public Property IPParte_Iv_Inicio As String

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
    ''' Self-referencing ActiveList collection.
    ''' </summary>
    Public Class GamaIPCollection
        Inherits ActiveList(Of GamaIP, GamaIPCollection)
    End Class

End Namespace
