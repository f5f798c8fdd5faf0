' Table Freguesias_Misi of the Misi database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALMISI

    ''' <summary>
    ''' Maps one row of Freguesias_Misi in the Misi database through the SubSonicProviderMISI
    ''' provider. Besides the column names in Columns, it exposes shared TableColumn objects for the
    ''' key, the code and the name, each built by Col from those same names.
    ''' </summary>
    Public Class Freguesias_Misi
        Inherits ActiveRecord(Of Freguesias_Misi)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Freguesias_Misi), "Freguesias_Misi", "SubSonicProviderMISI", "Pk_FreguesiasMISI")

        ''' <summary>
        ''' Col finds each column by its name text, so these strings must match the Columns
        ''' constants. They are built once, when the class's shared members are first initialised.
        ''' </summary>
        Public Shared ReadOnly Property Pk_FreguesiasMISIColumn As TableSchema.TableColumn = Col("Pk_FreguesiasMISI")
        Public Shared ReadOnly Property CodFregColumn As TableSchema.TableColumn = Col("CodFreg")
        Public Shared ReadOnly Property FreguesiaColumn As TableSchema.TableColumn = Col("Freguesia")

        Public Class Columns
            Public Const Pk_FreguesiasMISI As String = "Pk_FreguesiasMISI"
            Public Const CodFreg As String = "CodFreg"
            Public Const Freguesia As String = "Freguesia"
        End Class

        Public Property Pk_FreguesiasMISI As Integer
        Public Property CodFreg As String
        Public Property Freguesia As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class Freguesias_MisiCollection
        Inherits ActiveList(Of Freguesias_Misi, Freguesias_MisiCollection)
    End Class

End Namespace
