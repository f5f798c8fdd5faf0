' Runs a user-management panel that loads membership users (every user for a program
' administrator, only the current user otherwise), narrows them by the first letter of the display
' name and lists them in a grid with their roles. PopulateForm is the entry point: it fills
' lUsers, then Filtro builds lUsersFiltrada and redraws the grid through LoadUserCollectionToGrid.
' A grid click stores the chosen user in cUtilizador, which removal relies on. The edit dialog
' reloads the list through its GravouDados event. The shared DeleteUser logs a deletion, then
' removes the user from the cache, the membership store, teacher links and the name table.
Imports GalmelioMais.Core
Imports System.Web.Security
Imports System.Web
Imports System.ComponentModel
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Web
Imports Gizmox.WebGUI.Forms
Imports GalmelioServices
Imports TelsaTraDAL
Imports RecorrenteService.Services
Imports GalmelioServices.GLOBAL_

Public Class MenuUtilizadores
    Inherits UserControlBase
    Implements IConfigureAccess

    ''' <summary>
    ''' Fixed group label this control reports through IConfigureAccess.
    ''' </summary>
    Public ReadOnly Property Grupo As String Implements IConfigureAccess.Grupo
        Get
            Return "Área Administrativa - Utilizadores"
        End Get
    End Property
    Public ReadOnly Property NomeDescritivo As String Implements IConfigureAccess.NomeDescritivo
        Get
            Return "Gestão Utilizadores"
        End Get
    End Property

    ''' <summary>
    ''' Setting this to True makes the next PopulateForm call reload everything; there is no getter.
    ''' </summary>
    <Browsable(False)>
    Public WriteOnly Property _NeedRefresh As Boolean
        Set(value As Boolean)
            needRefresh = value
        End Set
    End Property
    ''' <summary>
    ''' Starts True so the first PopulateForm call always loads the data.
    ''' </summary>
    Private needRefresh As Boolean = True

    ''' <summary>
    ''' Only program administrators see the PAAdmin panel and the filter panel.
    ''' </summary>
    Private Sub DecideSeDeixaSincronizar()
        Dim DeixaSincronizar = UserHelper.TipoUtilizadorProgramaAdministrador
        PAAdmin.Visible = DeixaSincronizar
        pnlFiltros.Visible = DeixaSincronizar
    End Sub
    Const NO_EMAIL As String = "no.email@nowhere.com"

    Dim inicio As Boolean

    Private lUsers As New MembershipUserCollection
    Private lUsersFiltrada As New MembershipUserCollection
    Private cUtilizador As MembershipUser
    ''' <summary>
    ''' Does nothing unless needRefresh is set. inicio stays True while the form is filled, so
    ''' ckbTodosUtilizadores_Click ignores clicks caused by the setup. Administrators start filtered
    ''' on "A"; other users get an empty filter and therefore see their own single entry.
    ''' </summary>
    Public Sub PopulateForm()
        If needRefresh Then
            inicio = True
            DecideSeDeixaSincronizar()
            If UserHelper.TipoUtilizadorProgramaAdministrador Then
                btAdicionar.Visible = True
                btnRemover.Visible = True
                txtFiltro.Text = "A"
            Else
                btAdicionar.Visible = False
                btnRemover.Visible = False
                txtFiltro.Text = ""
            End If

            FillListaUsers()
            Filtro()
            inicio = False
            needRefresh = False
        End If
    End Sub

    ''' <summary>
    ''' A non-administrator's list holds only the user found by the current program user ID.
    ''' </summary>
    Private Sub FillListaUsers()
        lUsers.Clear()
        If UserHelper.TipoUtilizadorProgramaAdministrador Then
            lUsers = (New GalmelioMembership).GetAllUsers
        Else
            lUsers.Add((New GalmelioMembership).GetUser(UserHelper.IDUtilizadorPrograma))
        End If
    End Sub

    Private Sub UpdateUsers()
        FillListaUsers()
        Filtro()
    End Sub



    ''' <summary>
    ''' The full list is shown only when the filter box is blank and the filtered list is empty. A
    ''' non-blank filter with no matches leaves the grid empty.
    ''' </summary>
    Private Sub LoadUserCollectionToGrid()
        DGUtilizadores.Clear()
        'Ver se está a filtrar ou não
        Dim ToShow As MembershipUserCollection

        If Trim(txtFiltro.Text) = "" AndAlso lUsersFiltrada.Count = 0 Then
            ToShow = lUsers
        Else
            ToShow = lUsersFiltrada
        End If


        For Each user As MembershipUser In ToShow
            Dim CurrentUserName As String = UserNameCache.GetUserFullName(user.ProviderUserKey)
            Dim perfis = Roles.GetRolesForUser(user.UserName)
            Dim perfil As String = String.Join(", ", perfis)
            ' Falls back to the login name when no full name is cached, except for "admin", which
            ' then shows an empty name.
            DGUtilizadores.Rows.Add(user.ProviderUserKey, If(CurrentUserName = "" AndAlso user.UserName.ToLower <> "admin", user.UserName, CurrentUserName), perfil)
            ' The row Tag keeps the MembershipUser so CellClick and DeleteUser can find it again.
            DGUtilizadores.LastRow.Tag = user
        Next
        DGUtilizadores.Sort(dgtNomeUtilizador, System.ComponentModel.ListSortDirection.Ascending)
    End Sub


    Private Sub ckbTodosUtilizadores_Click(sender As Object, e As EventArgs) Handles ckbTodosUtilizadores.Click
        If Not inicio Then
            ' Checked clears the filter so every loaded user is shown; unchecked goes back to the
            ' "A" filter.
            txtFiltro.Text = If(ckbTodosUtilizadores.Checked, "", "A")
            Filtro()
        End If
    End Sub

    Private Sub txtFiltro_EnterKeyDown(sender As Object, e As EventArgs) Handles txtFiltro.EnterKeyDown
        Filtro()
    End Sub

    Private Sub Filtro()

        Me.Cursor = Cursors.WaitCursor
        lUsersFiltrada.Clear()

        If Trim(txtFiltro.Text) <> "" Then
            ' A typed filter unchecks the all-users box, which keeps it in step with the filtered
            ' view.
            ckbTodosUtilizadores.Checked = False
            For Each user As MembershipUser In lUsers
                Dim nomeUser = UserNameCache.GetUserFullName(user.ProviderUserKey)

                ' The first character of the full name is compared, case-insensitively, with the
                ' whole filter text: filter "a" matches "Ana Silva", but filter "an" matches
                ' nobody.
                If UCase(Mid(nomeUser, 1, 1)) = UCase(txtFiltro.Text) Then
                    lUsersFiltrada.Add(user)
                End If
            Next
        End If


        LoadUserCollectionToGrid()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DGUtilizadores_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGUtilizadores.CellClick
        If e.RowIndex >= 0 AndAlso DGUtilizadores.CurrentRow IsNot Nothing Then
            Dim row = DGUtilizadores.Rows(e.RowIndex)
            ' Remembers the clicked user for btnRemover_Click and DeleteUser.
            cUtilizador = row.Tag
            btnRemover.Enabled = True
        End If
    End Sub

    Private Sub DGUtilizadores_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGUtilizadores.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim row = DGUtilizadores.Rows(e.RowIndex)
            cUtilizador = row.Tag
            Dim ed As New JCriarEditarUtilizador With {._Utilizador = cUtilizador}
            ed.PopulateForm()
            ' After the dialog saves, UpdateUsers reloads the users and reapplies the current
            ' filter.
            AddHandler ed.GravouDados, AddressOf UpdateUsers
            ed.ShowDialog()
        End If
    End Sub


    Private Sub btAdicionar_Click(sender As Object, e As EventArgs) Handles btAdicionar.Click
        ' A Nothing user puts the dialog into creation mode.
        Dim cp As New JCriarEditarUtilizador With {._Utilizador = Nothing}
        AddHandler cp.GravouDados, AddressOf UpdateUsers
        cp.PopulateForm()
        cp.ShowDialog()
    End Sub

    Private Sub btnRemover_Click(sender As Object, e As EventArgs) Handles btnRemover.Click
        ' Deletion runs only if the user confirms; cUtilizador must already have been set by a
        ' grid click.
        MyMsg.YN("Confirma que quer apagar o utilizador '" & UserNameCache.GetUserFullName(cUtilizador.ProviderUserKey) & "'?", AddressOf DeleteUser)

    End Sub

    Private Sub DeleteUser()
        Me.Cursor = Cursors.WaitCursor
        DeleteUser(CInt(cUtilizador.ProviderUserKey))
        ' MembershipUserCollection removes by user name, so both lists drop the entry without a
        ' reload.
        lUsers.Remove(cUtilizador.UserName)
        lUsersFiltrada.Remove(cUtilizador.UserName)
        ' This removes the row whose Tag holds the same user as the one taken in CellClick.
        Dim apagada As DataGridViewRow = Nothing
        For Each row As DataGridViewRow In DGUtilizadores.Rows
            If row.Tag IsNot Nothing AndAlso CType(row.Tag, MembershipUser).ProviderUserKey.Equals(cUtilizador.ProviderUserKey) Then apagada = row
        Next
        If apagada IsNot Nothing Then DGUtilizadores.Rows.Remove(apagada)
        DGUtilizadores.Update()
        ' The selection no longer exists, so removal stays disabled until another row is clicked.
        btnRemover.Enabled = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lblImpLDAP_Click(sender As Object, e As EventArgs)
        ' The import runs only when the active membership provider is the LDAP one.
        If Membership.Provider.Name <> "LdapMembershipProvider" Then
            MyMsg.W("A aplicação não está configurada para usar LDAP.")
            Exit Sub
        End If

        Dim conexa = System.Configuration.ConfigurationManager.AppSettings("ConexaoUtilizadores")
        Dim users As MembershipUserCollection = Membership.GetAllUsers
        For Each user As MembershipUser In users
            Dim comment As String = user.Comment
            ' Only provider users with a non-empty Comment are imported, and the Comment becomes
            ' their display name.
            If comment <> "" Then
                Dim novo As MembershipUser = (New GalmelioMembership).GetUser(user.UserName)
                If novo Is Nothing Then
                    ' A missing user is created locally with an empty password, and its display
                    ' name is written to NomesUtilizadores and the name cache.
                    novo = (New GalmelioMembership).CreateUser(user.UserName, "", user.Email)
                    SQL.X(conexa, "insert into NomesUtilizadores (FK_Utilizador, Nome) values (@i9User, @displayName)", SQL.Parameter("i9User", novo.ProviderUserKey), SQL.Parameter("displayName", comment))
                    UserNameCache.AddItem(novo.ProviderUserKey, comment)
                End If

            End If
        Next

        ' This refreshes lUsers only; the grid is redrawn the next time Filtro runs.
        FillListaUsers()

    End Sub

    Private Sub lblDelOrphanUsers_Click(sender As Object, e As EventArgs) Handles lblDelOrphanUsers.Click
        MyMsg.YN("Eliminar utilizadores sem qualquer ligação?", AddressOf DeleteOrphanUsers)
    End Sub

    Private Sub DeleteOrphanUsers()
        Dim u As New UtilizadorService
        u.DeleteOrphanUsers(UserHelper.NomeTipoUtilizadorPrograma, "")

        UserNameCache.RestartUsers()

        ' Forcing needRefresh makes PopulateForm rebuild the whole form, including the filter
        ' reset, from the restarted cache.
        needRefresh = True
        PopulateForm()

    End Sub

    ''' <summary>
    ''' The log entry is saved before anything is deleted. The user is then removed from the name
    ''' cache, the membership store, teacher links (0 passed for the teacher) and NomesUtilizadores.
    ''' </summary>
    Public Shared Sub DeleteUser(pkU As Integer)
        'LOG
        Dim LogIns As New DAL.Log With {
            .Assuntos = "Apagou Utilizador ID:" & pkU,
            .Data = DateTime.Now.Date,
            .Descricao = "",
            .ProgressKey = "ece85268-0e9d-42ca-ac7c-4316a9d8f6bf"
            }
        LogIns.Save(UserHelper.NomeTipoUtilizadorPrograma)

        'LOG END

        UserNameCache.RemoveItem(pkU)
        Call New GalmelioMembership().DeleteUser(pkU)

        Dim serviceDoc As New EnsinoBasico.DocenteService()

        serviceDoc.ApagaLigacaoPeloUtilizadorOuProfessor(0, pkU)

        SQL.X(System.Configuration.ConfigurationManager.AppSettings("ConexaoUtilizadores"), "delete NomesUtilizadores where FK_Utilizador = @pkU", SQL.Parameter("pkU", pkU))

    End Sub

End Class
