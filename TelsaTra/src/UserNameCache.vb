Imports System.Configuration
Imports Gizmox.WebGUI.Forms
Imports GalmelioServices.GLOBAL_
Imports GalmelioDal.DALIDENT
Imports GalmelioMais.Core
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections

''' <summary>
''' Keeps an in-memory map from user keys to display names, and maintains the manual profiles of one
''' application in the users database. The map is loaded on the first GetUserFullName call and then
''' stays in a shared field for the life of the process. FillHash reads teacher names linked to
''' users, adds names from NomesUtilizadores for users not already found, and stores the finished
''' dictionary in one assignment. AddItem, RemoveItem, ReplaceUserKey and UpsertUserName change the
''' map only once it is loaded. The profile methods leave the map alone: they work on the
''' ConexaoUtilizadores connection and match profile names in upper case.
''' </summary>
Public Class UserNameCache
    ''' <summary>
    ''' An unknown key gives an empty string rather than an exception. Keys are Object, so a boxed
    ''' Integer 5 and a boxed Long 5 count as different keys.
    ''' </summary>
    Public Shared ReadOnly Property GetUserFullName(id As Object) As String
        Get
            ' Nothing means the map is not loaded yet. A failed load leaves it Nothing, so the
            ' next lookup tries again.
            If hash Is Nothing Then FillHash()
            If Not hash.ContainsKey(id) Then Return ""
            Return hash(id)
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until FillHash first finishes. Every mutator tests for Nothing and does
    ''' nothing in that case.
    ''' </summary>
    Shared hash As Dictionary(Of Object, String)

    ''' <summary>
    ''' Builds a new local dictionary and assigns it to hash only at the end. If either query
    ''' throws, hash keeps its previous contents.
    ''' </summary>
    Private Shared Sub FillHash()
        Dim novo As New Dictionary(Of Object, String)
        ' The aliases name the columns Fk_Utilizador and Nome, the same names the second query
        ' returns, so Merge lines the two result sets up.
        Using nomes = DB.Select(LigacaoUtilizadorProfessor.Columns.Fk_Utilizador + " Fk_Utilizador", Professor.Columns.Nome + " Nome").From(LigacaoUtilizadorProfessor.Schema).InnerJoin(Professor.Pk_ProfessorColumn, LigacaoUtilizadorProfessor.Fk_ProfessorColumn).ExecuteDataSet.Tables(0)
            'Tambem para alunos
            Using outrosNomes = SQL.Q(ConfigurationManager.AppSettings("ConexaoUtilizadores"), "SELECT Fk_Utilizador, Nome FROM NomesUtilizadores WHERE FK_Utilizador NOT IN {0}".FormatWith(UtilService.BuildIN(nomes.Distinct("Fk_Utilizador"), "")), SQL.EmptyParam)
                ' Adds the second set's rows to the teacher rows. The NOT IN list holds the
                ' distinct keys of the first set, so users who already have a teacher name are
                ' left out.
                nomes.Merge(outrosNomes)
            End Using
            For Each tb As DataRow In nomes.Rows
                ' Assigning through the indexer overwrites, so when a key appears twice the later
                ' row's name is kept.
                novo(tb.Try("Fk_Utilizador", 0)) = tb.Try("Nome", "")
            Next
        End Using
        hash = novo
    End Sub

    ''' <summary>
    ''' Overwrites the name of a key that already exists. Before the first load this does nothing,
    ''' and the load that follows reads from the database anyway.
    ''' </summary>
    Public Shared Sub AddItem(pkUtilizador As Object, Nome As String)
        If hash IsNot Nothing Then hash.Item(pkUtilizador) = Nome
    End Sub

    Public Shared Sub RemoveItem(pkUtilizador As Object)
        If hash IsNot Nothing Then hash.Remove(pkUtilizador)
    End Sub

    ''' <summary>
    ''' Reloads everything from the database and discards all changes made through AddItem,
    ''' RemoveItem, ReplaceUserKey or UpsertUserName.
    ''' </summary>
    Public Shared Sub RestartUsers()
        FillHash()
    End Sub

    ''' <summary>
    ''' The Integer arguments are boxed as Integer, so they match only keys that were stored as
    ''' Integer.
    ''' </summary>
    Public Shared Sub ReplaceUserKey(pkUserOld As Integer, pkUserNew As Integer)
        If hash IsNot Nothing Then
            Dim val = hash.Try(pkUserOld, "")
            ' Removing before assigning keeps the value when both keys are equal: old 7 and new 7
            ' removes key 7 and then writes it back with the saved value.
            hash.Remove(pkUserOld)
            hash(pkUserNew) = val
        End If
    End Sub
    Public Shared Sub UpsertUserName(userId As Integer, name As String)
        If hash IsNot Nothing Then hash(userId) = name
    End Sub

    ''' <summary>
    ''' The current name is compared in upper case, so "professor" matches a stored "PROFESSOR". The
    ''' new name is stored exactly as given. GROUP BY leaves one row per profile key, and only the
    ''' first row is renamed.
    ''' </summary>
    Public Shared Sub AlteraTipoUtilizadorPrograma(nomeactual As String, novonome As String)
        Dim sqlText As String = ""
        Dim conexao As String = ConfigurationManager.AppSettings("ConexaoUtilizadores")

        sqlText = "SELECT PK_PerfilDaAplicacao "
        sqlText &= "FROM Aplicacao INNER JOIN PerfilDaAplicacao ON Aplicacao.PK_Aplicacao = PerfilDaAplicacao.FK_Aplicacao "
        sqlText &= "WHERE ({ fn UCASE(Aplicacao.Nome) } = 'INOVARALUNOS') AND ({ fn UCASE(PerfilDaAplicacao.Nome) } = @nomeactual) "
        sqlText &= "GROUP BY PK_PerfilDaAplicacao "
        Dim dt As DataTable = SQL.Q(conexao, sqlText, SQL.Parameter("nomeactual", UCase(nomeactual)))

        ' When no profile of that application has the name, nothing is changed.
        If dt.Rows.Count <> 0 Then
            sqlText = "UPDATE PerfilDaAplicacao SET Nome = @novonome WHERE PK_PerfilDaAplicacao = @id"
            SQL.X(conexao, sqlText, SQL.Parameter("novonome", novonome), SQL.Parameter("id", dt.Rows(0).Try("PK_PerfilDaAplicacao", 0)))
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when a profile with this name already exists, ignoring case. Otherwise it looks
    ''' up the application key, inserts the profile, reads back the new profile key by exact name
    ''' and application, and lists that key in PerfisManuais.
    ''' </summary>
    Public Shared Sub CriaNovoTipoUtilizadorPrograma(Nome As String)
        Dim sqlText As String = ""
        Dim conexao As String = ConfigurationManager.AppSettings("ConexaoUtilizadores")

        sqlText = "SELECT PK_PerfilDaAplicacao "
        sqlText &= "FROM Aplicacao INNER JOIN PerfilDaAplicacao ON Aplicacao.PK_Aplicacao = PerfilDaAplicacao.FK_Aplicacao "
        sqlText &= "WHERE ({ fn UCASE(Aplicacao.Nome) } = 'INOVARALUNOS') AND ({ fn UCASE(PerfilDaAplicacao.Nome) } = @Nome) "
        sqlText &= "GROUP BY PK_PerfilDaAplicacao "
        Dim dt As DataTable = SQL.Q(conexao, sqlText, SQL.Parameter("Nome", UCase(Nome)))

        If dt.Rows.Count = 0 Then
            'obter a ultima chave da aplicacao inovar alunos
            sqlText = "SELECT PK_Aplicacao "
            sqlText &= "FROM Aplicacao "
            sqlText &= "WHERE ({ fn UCASE(Aplicacao.Nome) } = 'INOVARALUNOS') "
            sqlText &= "GROUP BY PK_Aplicacao "
            Dim dt2 As DataTable = SQL.Q(conexao, sqlText, SQL.EmptyParam)

            ' When there is no application row, or its key is null, nothing is inserted.
            If dt2.Rows.Count <> 0 AndAlso dt2.Rows(0)(0) IsNot DBNull.Value Then
                Dim v As Integer = dt2.Rows(0)(0)
                sqlText = "INSERT INTO PerfilDaAplicacao (Nome, FK_Aplicacao) VALUES (@Nome, @idaplicacao) "
                SQL.X(conexao, sqlText, SQL.Parameter("Nome", Nome), SQL.Parameter("idaplicacao", v))

                'obter o id ultimo inserido
                sqlText = "SELECT PK_PerfilDaAplicacao "
                sqlText &= "FROM PerfilDaAplicacao "
                sqlText &= "WHERE Nome = @Nome and FK_Aplicacao = @idaplicacao"
                ' This read-back compares Nome exactly, unlike the earlier check, which compares
                ' in upper case.
                Dim dt3 As DataTable = SQL.Q(conexao, sqlText, SQL.Parameter("Nome", Nome), SQL.Parameter("idaplicacao", v))

                If dt3.Rows.Count <> 0 AndAlso dt3.Rows(0)(0) IsNot DBNull.Value Then
                    Dim vv As Integer = dt3.Rows(0)(0)
                    sqlText = "INSERT INTO PerfisManuais (FK_PerfilDaAplicacao) VALUES (@idperfil) "
                    SQL.X(conexao, sqlText, SQL.Parameter("idperfil", vv))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the distinct names of the manual profiles. The query has no application filter, so
    ''' profiles of every application are included. The result is empty when there are none.
    ''' </summary>
    Public Shared Function GetListaPerfisManuais() As List(Of String)
        Dim sqlText As String = ""
        Dim conexao As String = ConfigurationManager.AppSettings("ConexaoUtilizadores")

        sqlText = "SELECT Nome "
        sqlText &= "FROM PerfisManuais INNER JOIN PerfilDaAplicacao ON PerfisManuais.FK_PerfilDaAplicacao = PerfilDaAplicacao.PK_PerfilDaAplicacao "
        Dim dt As DataTable = SQL.Q(conexao, sqlText, SQL.EmptyParam)

        If dt.Rows.Count = 0 Then Return New List(Of String)

        Return dt.Select.Distinct(Of String)("Nome").ToList

    End Function

    ''' <summary>
    ''' Deletes the profile that matches nomeperfil, ignoring case, together with its user
    ''' assignments and its manual-profile entry.
    ''' </summary>
    Public Shared Sub ApagaTipoUtilizadorPrograma(nomeperfil As String)
        Dim sqlText As String = ""
        Dim conexao As String = ConfigurationManager.AppSettings("ConexaoUtilizadores")

        sqlText = "SELECT PK_PerfilDaAplicacao "
        sqlText &= "FROM Aplicacao INNER JOIN PerfilDaAplicacao ON Aplicacao.PK_Aplicacao = PerfilDaAplicacao.FK_Aplicacao "
        sqlText &= "WHERE ({ fn UCASE(Aplicacao.Nome) } = 'INOVARALUNOS') AND ({ fn UCASE(PerfilDaAplicacao.Nome) } = @nomeperfil) "
        sqlText &= "GROUP BY PK_PerfilDaAplicacao "
        Dim dt As DataTable = SQL.Q(conexao, sqlText, SQL.Parameter("nomeperfil", UCase(nomeperfil)))

        If dt.Rows.Count <> 0 Then
            Dim v As Integer = dt.Rows(0)(0)
            ' The statements run child rows first: user assignments, then the manual-profile
            ' entry, then the profile. This way no remaining row still points at the deleted
            ' profile key.
            sqlText = "DELETE FROM UtilizadorNoPerfil WHERE FK_PerfilDaAplicacao = @idperfil " &
                      "DELETE FROM PerfisManuais WHERE FK_PerfilDaAplicacao = @idperfil " &
                      "DELETE FROM PerfilDaAplicacao WHERE PK_PerfilDaAplicacao = @idperfil "
            SQL.X(conexao, sqlText, SQL.Parameter("idperfil", v))
        End If

    End Sub

    ''' <summary>
    ''' True when at least one user is assigned to the named profile of the application, ignoring
    ''' case. ApagaTipoUtilizadorPrograma deletes these same assignment rows without checking, so
    ''' this is the check a caller can make before deleting.
    ''' </summary>
    Public Shared Function TemUtilizadoresAssociados(nomeperfil As String) As Boolean
        Dim sqlText As String = ""
        Dim conexao As String = ConfigurationManager.AppSettings("ConexaoUtilizadores")

        sqlText = "SELECT PK_UtilizadorNoPerfil "
        sqlText &= "FROM UtilizadorNoPerfil "
        sqlText &= "INNER JOIN PerfilDaAplicacao ON UtilizadorNoPerfil.FK_PerfilDaAplicacao = PerfilDaAplicacao.PK_PerfilDaAplicacao "
        sqlText &= "INNER JOIN Aplicacao ON PerfilDaAplicacao.FK_Aplicacao = Aplicacao.PK_Aplicacao "
        sqlText &= "WHERE ({ fn UCASE(Aplicacao.Nome) } = 'INOVARALUNOS') AND ({ fn UCASE(PerfilDaAplicacao.Nome) } = @nomeperfil) "
        Dim dt As DataTable = SQL.Q(conexao, sqlText, SQL.Parameter("nomeperfil", UCase(nomeperfil)))

        If dt.Rows.Count > 0 Then Return True

        Return False

    End Function

End Class
