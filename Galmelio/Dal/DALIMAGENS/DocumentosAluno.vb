' Table DocumentosAluno of the Imagens database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIMAGENS

    ''' <summary>
    ''' Maps one row of DocumentosAluno in the Imagens database. TableInfo binds the class to that
    ''' table, to the SubSonicProviderImagens provider and to the Pk_DocumentoAluno key, and each
    ''' property holds one of the columns whose names are listed in Columns.
    ''' </summary>
    Public Class DocumentosAluno
        Inherits ActiveRecord(Of DocumentosAluno)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(DocumentosAluno), "DocumentosAluno", "SubSonicProviderImagens", "Pk_DocumentoAluno")


        ''' <summary>
        ''' These constants are the column names as plain text, so a column renamed in the database
        ''' needs its matching constant changed as well.
        ''' </summary>
        Public Class Columns
            Public Const Pk_DocumentoAluno As String = "Pk_DocumentoAluno"
            Public Const Assunto As String = "Assunto"
            Public Const DataDocumento As String = "DataDocumento"
            Public Const Documento As String = "Documento"
            Public Const Entidade As String = "Entidade"
            Public Const Fk_Aluno As String = "Fk_Aluno"
            Public Const NomeFicheiro As String = "NomeFicheiro"
        End Class

        Public Property Pk_DocumentoAluno As Integer
        Public Property Assunto As String
        Public Property DataDocumento As Date
        ''' <summary>
        ''' The document's content as bytes, with NomeFicheiro holding the file name stored
        ''' alongside it.
        ''' </summary>
        Public Property Documento As Byte()
        Public Property Entidade As String
        Public Property Fk_Aluno As Integer
        Public Property NomeFicheiro As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class DocumentosAlunoCollection
        Inherits ActiveList(Of DocumentosAluno, DocumentosAlunoCollection)
    End Class

End Namespace
