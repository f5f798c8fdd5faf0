' Table AnexosNotificacoesProfessores of the Imagens database (ActiveRecord over the SubSonic stand-in).
Imports SubSonic

Namespace GalmelioDal.DALIMAGENS

    Public Class AnexosNotificacoesProfessore
        Inherits ActiveRecord(Of AnexosNotificacoesProfessore)

        Private Shared ReadOnly TableInfo As TableSchema.Table = TableSchema.Table.Of(GetType(AnexosNotificacoesProfessore), "AnexosNotificacoesProfessores", "SubSonicProviderImagens", "Pk_AnexosNotificacoesProfessores")

        Public Shared ReadOnly Property Pk_AnexosNotificacoesProfessoresColumn As TableSchema.TableColumn = Col("Pk_AnexosNotificacoesProfessores")
        Public Shared ReadOnly Property FicheiroAnexoColumn As TableSchema.TableColumn = Col("FicheiroAnexo")
        Public Shared ReadOnly Property Fk_NotificacaoProfessorColumn As TableSchema.TableColumn = Col("Fk_NotificacaoProfessor")
        Public Shared ReadOnly Property NomeAnexoColumn As TableSchema.TableColumn = Col("NomeAnexo")

        Public Class Columns
            Public Const Pk_AnexosNotificacoesProfessores As String = "Pk_AnexosNotificacoesProfessores"
            Public Const FicheiroAnexo As String = "FicheiroAnexo"
            Public Const Fk_NotificacaoProfessor As String = "Fk_NotificacaoProfessor"
            Public Const NomeAnexo As String = "NomeAnexo"
        End Class

        Public Property Pk_AnexosNotificacoesProfessores As Integer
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
