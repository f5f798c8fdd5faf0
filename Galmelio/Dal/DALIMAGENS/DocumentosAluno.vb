' Table DocumentosAluno of the Imagens database (ActiveRecord over the SubSonic stand-in).
Imports SubSonic

Namespace GalmelioDal.DALIMAGENS

    Public Class DocumentosAluno
        Inherits ActiveRecord(Of DocumentosAluno)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(DocumentosAluno), "DocumentosAluno", "SubSonicProviderImagens", "Pk_DocumentoAluno")

        Public Shared ReadOnly Property Pk_DocumentoAlunoColumn As TableSchema.TableColumn = Col("Pk_DocumentoAluno")
        Public Shared ReadOnly Property AssuntoColumn As TableSchema.TableColumn = Col("Assunto")
        Public Shared ReadOnly Property DataDocumentoColumn As TableSchema.TableColumn = Col("DataDocumento")
        Public Shared ReadOnly Property DocumentoColumn As TableSchema.TableColumn = Col("Documento")
        Public Shared ReadOnly Property EntidadeColumn As TableSchema.TableColumn = Col("Entidade")
        Public Shared ReadOnly Property Fk_AlunoColumn As TableSchema.TableColumn = Col("Fk_Aluno")
        Public Shared ReadOnly Property NomeFicheiroColumn As TableSchema.TableColumn = Col("NomeFicheiro")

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
