' Table Imagem of the Imagens database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIMAGENS

    Public Class Imagem
        Inherits ActiveRecord(Of Imagem)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(Imagem), "Imagem", "SubSonicProviderImagens", "Pk_Imagem")

        Public Shared ReadOnly Property Fk_AlunoColumn As TableSchema.TableColumn = Col("Fk_Aluno")

        Public Class Columns
            Public Const Pk_Imagem As String = "Pk_Imagem"
            Public Const Fk_Aluno As String = "Fk_Aluno"
            Public Const ImagemX As String = "Imagem"
        End Class

        Public Property Pk_Imagem As Integer
        Public Property Fk_Aluno As Integer
        Public Property ImagemX As Byte()

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class ImagemCollection
        Inherits ActiveList(Of Imagem, ImagemCollection)
    End Class

End Namespace
