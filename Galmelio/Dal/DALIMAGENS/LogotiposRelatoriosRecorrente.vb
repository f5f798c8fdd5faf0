' Table LogotiposRelatoriosRecorrente of the Imagens database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIMAGENS

    ''' <summary>
    ''' Maps one row of LogotiposRelatoriosRecorrente in the Imagens database, holding logo images
    ''' keyed by Fk_Escola. TableInfo binds the class to that table, to the SubSonicProviderImagens
    ''' provider and to its key. Each Byte() property carries one image.
    ''' LogotipoEscolaDireitaHasValue tracks whether the Boolean column actually holds a value.
    ''' </summary>
    Public Class LogotiposRelatoriosRecorrente
        Inherits ActiveRecord(Of LogotiposRelatoriosRecorrente)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(LogotiposRelatoriosRecorrente), "LogotiposRelatoriosRecorrente", "SubSonicProviderImagens", "Pk_LogotiposRelatoriosRecorrente")


        Public Class Columns
            Public Const Pk_LogotiposRelatoriosRecorrente As String = "Pk_LogotiposRelatoriosRecorrente"
            Public Const Fk_Escola As String = "Fk_Escola"
            Public Const LogotipoEscola As String = "LogotipoEscola"
            Public Const LogotipoEscolaDireita As String = "LogotipoEscolaDireita"
            Public Const LogotipoFundoSocialEuropeu As String = "LogotipoFundoSocialEuropeu"
            Public Const LogotipoMinisterio As String = "LogotipoMinisterio"
            Public Const LogotipoMinisterioTrabalho As String = "LogotipoMinisterioTrabalho"
        End Class

        Public Property Pk_LogotiposRelatoriosRecorrente As Integer
        Public Property Fk_Escola As Integer
        Public Property LogotipoEscola As Byte()
        ''' <summary>
        ''' A plain Boolean cannot be null, so a False here does not show on its own whether the
        ''' column was ever set; LogotipoEscolaDireitaHasValue answers that.
        ''' </summary>
        Public Property LogotipoEscolaDireita As Boolean
        Public Property LogotipoFundoSocialEuropeu As Byte()
        Public Property LogotipoMinisterio As Byte()
        Public Property LogotipoMinisterioTrabalho As Byte()

        ''' <summary>
        ''' Reads and writes the base class's has-value flag under the column name
        ''' "LogotipoEscolaDireita". That text must match Columns.LogotipoEscolaDireita, or the flag
        ''' would follow a different column.
        ''' </summary>
        Public Property LogotipoEscolaDireitaHasValue As Boolean
            Get
                Return HasValue("LogotipoEscolaDireita")
            End Get
            Set(value As Boolean)
                SetHasValue("LogotipoEscolaDireita", value)
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class LogotiposRelatoriosRecorrenteCollection
        Inherits ActiveList(Of LogotiposRelatoriosRecorrente, LogotiposRelatoriosRecorrenteCollection)
    End Class

End Namespace
