' Table AnexosNotificacoesProfessores of the Imagens database, an ActiveRecord over the SubSonic stand-in: TableInfo names the table,
' its provider and its key; the table's columns are the properties below.
Imports SubSonic

Namespace GalmelioDal.DALIMAGENS

    ''' <summary>
    ''' Maps one row of AnexosNotificacoesProfessores in the Imagens database. TableInfo binds the
    ''' class to that table, to the SubSonicProviderImagens provider and to its key column, and each
    ''' property holds one of the columns named in Columns.
    ''' </summary>
    Public Class AnexosNotificacoesProfessore
        Inherits ActiveRecord(Of AnexosNotificacoesProfessore)

        ''' <summary>
        ''' The table name ends in s and the class name does not.
        ''' Tables.TableNames.AnexosNotificacoesProfessore repeats this table name, so a rename must
        ''' change both.
        ''' </summary>
        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(AnexosNotificacoesProfessore), "AnexosNotificacoesProfessores", "SubSonicProviderImagens", "Pk_AnexosNotificacoesProfessores")


        Public Class Columns
            Public Const Pk_AnexosNotificacoesProfessores As String = "Pk_AnexosNotificacoesProfessores"
            Public Const FicheiroAnexo As String = "FicheiroAnexo"
            Public Const Fk_NotificacaoProfessor As String = "Fk_NotificacaoProfessor"
            Public Const NomeAnexo As String = "NomeAnexo"
        End Class

        Public Property Pk_AnexosNotificacoesProfessores As Integer
        ''' <summary>
        ''' The attachment's file content as raw bytes, kept in the same row as its name in
        ''' NomeAnexo.
        ''' </summary>
        Public Property FicheiroAnexo As Byte()
        Public Property Fk_NotificacaoProfessor As Integer
        Public Property NomeAnexo As String

        Public Sub New()
        End Sub

        Public Sub New(keyID As Object)
            MyBase.New(keyID)
        End Sub

        Public Sub New(columnName As String, columnValue As Object)
            MyBase.New(columnName, columnValue)
        End Sub
    End Class

    Public Class AnexosNotificacoesProfessoreCollection
        Inherits ActiveList(Of AnexosNotificacoesProfessore, AnexosNotificacoesProfessoreCollection)
    End Class

End Namespace
