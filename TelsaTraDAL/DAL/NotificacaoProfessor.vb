' Table P_NotificacaoProfessor of the Recorrente database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace DAL

    ''' <summary>
    ''' P_NotificacaoProfessor is the mapped table. This class declares no shared TableColumn
    ''' objects, so its columns are named only through the Columns strings.
    ''' </summary>
    Public Class NotificacaoProfessor
        Inherits ActiveRecord(Of NotificacaoProfessor)

        ''' <summary>
        ''' The key string must match Columns.Pk_NotificacaoProfessor and the property of the same
        ''' name.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(NotificacaoProfessor), "P_NotificacaoProfessor", "SubSonicProviderTelsaTra", "Pk_NotificacaoProfessor")


        Public Class Columns
            Public Const Pk_NotificacaoProfessor As String = "Pk_NotificacaoProfessor"
            Public Const Apagado As String = "Apagado"
            Public Const ApagadoDestinatario As String = "ApagadoDestinatario"
            Public Const Assunto As String = "Assunto"
            Public Const Data As String = "Data"
            Public Const Fk_ProfessorAlunos As String = "Fk_ProfessorAlunos"
            Public Const Fk_ProfessorDestinatarioProfissional As String = "Fk_ProfessorDestinatarioProfissional"
            Public Const Fk_ProfessorProfissional As String = "Fk_ProfessorProfissional"
            Public Const Notificacao As String = "Notificacao"
        End Class

        Public Property Pk_NotificacaoProfessor As Integer
        ''' <summary>
        ''' Apagado is a Boolean, but ApagadoDestinatario is a String. An unset ApagadoDestinatario
        ''' is Nothing, not False, so a test written for one field does not fit the other.
        ''' </summary>
        Public Property Apagado As Boolean
        Public Property ApagadoDestinatario As String
        Public Property Assunto As String
        Public Property Data As Date
        ''' <summary>
        ''' The three Fk_Professor properties are Integers that read 0 on a record created with
        ''' New() until they are assigned.
        ''' </summary>
        Public Property Fk_ProfessorAlunos As Integer
        Public Property Fk_ProfessorDestinatarioProfissional As Integer
        Public Property Fk_ProfessorProfissional As Integer
        Public Property Notificacao As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class NotificacaoProfessorCollection
        Inherits ActiveList(Of NotificacaoProfessor, NotificacaoProfessorCollection)
    End Class

End Namespace
