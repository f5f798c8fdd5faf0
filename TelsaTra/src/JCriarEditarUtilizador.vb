' Creates a user account or edits an existing one, covering its display name, login, email,
' password and role memberships. The host sets _Utilizador (left empty to create) and then calls
' PopulateForm, which fills the role grid and, for an existing account, the text boxes while dirty
' tracking is off. Saving validates the input and writes credentials through the membership
' provider unless it is the LDAP one. It then syncs the role grid into Roles, raises GravouDados
' and closes. When the edited account is the signed-in one, the session is torn down afterwards.
Imports MembershipRolesProfiles
Imports GalmelioMais.Core
Imports System.Configuration
Imports GalmelioServices
Imports GalmelioServices.GLOBAL_
Imports GalmelioServices.EnsinoBasico
Imports GalmelioServices.AcessoMenusAlunos
Imports GalmelioMais.Core.Extensions
Imports System.Web.Security
Imports Gizmox.WebGUI.Forms

Public Class JCriarEditarUtilizador

    ''' <summary>
    ''' Eight spaces shown in both password boxes when editing. After Trim it becomes empty, so
    ''' saving without touching the boxes leaves the stored password unchanged.
    ''' </summary>
    Private Const PasswordMask As String = "        "
    Private _docente As Boolean
    ''' <summary>
    ''' Account being edited. Nothing means a new account is created on save. It is replaced after a
    ''' create or a login rename.
    ''' </summary>
    Private cUser As MembershipUser
    Dim dirtyWarning As New WarningOnDirty

    Public Event GravouDados()

    <System.ComponentModel.Browsable(False)>
    Public WriteOnly Property _Utilizador As MembershipUser
        Set(ByVal value As MembershipUser)
            cUser = value
        End Set
    End Property


    Public Sub PopulateForm()

        ' Tracking is off while the form is filled, so programmatic text and grid changes are not
        ' counted as user edits. It is switched back on at the end.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()

        LoadRoles()

        If cUser IsNot Nothing Then PopulateFormToEdit()

        ' Only program administrators may change role memberships or see chkEncerrarAnoLectivo.
        Dim tpadmin As Boolean = UserHelper.TipoUtilizadorProgramaAdministrador
        DGPerfis.Enabled = tpadmin
        chkEncerrarAnoLectivo.Visible = tpadmin

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub

    Private Sub PopulateFormToEdit()

        Dim userfullname As String = UserNameCache.GetUserFullName(cUser.ProviderUserKey)

        DGPerfis.Clear()


        txtNomeUtilizador.Text = userfullname
        txtLogin.Text = cUser.UserName
        txtEmail.Text = cUser.Email

        ' When credentials are not editable here, the login, email and password boxes are locked.
        ' Otherwise both password boxes get the mask, since the stored password cannot be shown.
        If CanEditCredentials() Then
            txtPassword1.Text = PasswordMask
            txtPassword.Text = PasswordMask
        Else
            txtPassword.Enabled = False
            txtPassword1.Enabled = False
            txtLogin.Enabled = False
            txtEmail.Enabled = False
        End If

        LoadRoles()
        txtNomeUtilizador.Enabled = Not _docente

    End Sub


    ''' <summary>
    ''' Rebuilds the grid with one row per defined role, ticked when the current account belongs to
    ''' it. With no account, every row starts unticked. The role name is kept in the row Tag, which
    ''' RefreshRoles reads on save.
    ''' </summary>
    Private Sub LoadRoles()

        DGPerfis.Clear()

        Dim listperfis() As String = Roles.GetAllRoles

        For Each role As String In listperfis

            Dim ck As Boolean = False
            If cUser IsNot Nothing Then ck = Roles.IsUserInRole(cUser.UserName, role)
            DGPerfis.Rows.Add(ck, role)
            DGPerfis.LastRow.Tag = role

            ' Role names are compared case-insensitively with the enum descriptions. These two
            ' roles are granted elsewhere, so their tick boxes are read-only here.
            If (role.ToLower = Enums.GetDescription(Perfis.Docente).ToLower) Then
                DGPerfis.LastRow.Cells(ckbPerfil.Index).ReadOnly = True
                DGPerfis.LastRow.Cells(ckbPerfil.Index).ToolTipText = "O perfil docente é atribuído no menu Área Administrativa > Docentes"
            End If

            If (role.ToLower = Enums.GetDescription(Perfis.Coordenador_Escola).ToLower) Then
                DGPerfis.LastRow.Cells(ckbPerfil.Index).ReadOnly = True
                DGPerfis.LastRow.Cells(ckbPerfil.Index).ToolTipText = "O perfil coordenador-escola é atribuído automaticamente no menu Área Administrativa > Diversos > Agrupamentos"
            End If

        Next

    End Sub

    Private Sub btGravar_Click(sender As Object, e As EventArgs) Handles btGravar.Click
        If DataValid() Then

            ' Checked even under LDAP and when the mask was left, in which case the trimmed text
            ' is empty. Any error stops the save.
            Dim validacao As PasswordValidationResult = PasswordService.ValidatePassword(txtPassword.Text.Trim)
            If validacao.ErrorList.Any Then
                MyMsg.ProgressErrors(validacao.GetErrorsToString)
                Return
            End If

            ' The signed-in account is known, and cached, by its login before any rename.
            Dim loginAnterior As String = If(cUser Is Nothing, "", cUser.UserName)

            If CanEditCredentials() Then

                Dim utilizadorServiceUi As UtilizadorService = New UtilizadorService

                Dim conn As String = ConfigurationManager.AppSettings("ConexaoUtilizadores")

                Dim passwordToSave As String = txtPassword.Text.Trim

                ' New account: created with the typed login, password and email. Its display name
                ' is then stored and added to the name cache.
                If cUser Is Nothing Then
                    cUser = Membership.CreateUser(txtLogin.Text.Trim, passwordToSave, txtEmail.Text)
                    utilizadorServiceUi.SetNameUser(cUser.ProviderUserKey, txtNomeUtilizador.Text.Trim, UserHelper.NomeTipoUtilizadorPrograma, "")
                    UserNameCache.AddItem(cUser.ProviderUserKey, Trim(txtNomeUtilizador.Text))
                Else
                    Dim usersessao As UserAdministration = New UserAdministration(SQL.GetConnectionString(GalmelioMais.Core.[Shared].BdItem.GalmelioAuth), Membership.ApplicationName, 1)

                    ' The password is changed only when it is not empty and not already the
                    ' current one, so the untouched mask, trimmed to empty, never resets it.
                    If Not Membership.ValidateUser(cUser.UserName, passwordToSave) AndAlso Not String.IsNullOrEmpty(passwordToSave) Then usersessao.ChangePassword(cUser.UserName, passwordToSave)

                    ' After a rename the account is reloaded by its new login, so the later
                    ' updates and RefreshRoles use the current record.
                    If cUser.UserName <> txtLogin.Text.Trim Then
                        usersessao.ChangeLogin(cUser.UserName, txtLogin.Text.Trim)
                        cUser = Membership.GetUser(txtLogin.Text.Trim)
                    End If

                    utilizadorServiceUi.SetNameUser(cUser.ProviderUserKey, txtNomeUtilizador.Text.Trim, UserHelper.NomeTipoUtilizadorPrograma, "")
                    cUser.Email = txtEmail.Text
                    Membership.UpdateUser(cUser)
                    UserNameCache.UpsertUserName(cUser.ProviderUserKey, txtNomeUtilizador.Text.Trim)
                    Dim docenteUi As DocenteService = New DocenteService
                    ' The email is also written to the teacher record linked to the same key.
                    docenteUi.UpdateEmail(cUser.ProviderUserKey, txtEmail.Text, UserHelper.NomeTipoUtilizadorPrograma)
                End If
            End If

            ' With the LDAP provider no account is created here, so cUser may still be Nothing.
            If cUser IsNot Nothing Then RefreshRoles()

            ' Raised before Close, because FormClosing removes every handler.
            RaiseEvent GravouDados()

            Me.Close()
            Me.Dispose()

            ' Runs after the form is closed and disposed. It only applies when an account exists
            ' and its previous login matches the signed-in user.
            If cUser IsNot Nothing AndAlso (UserHelper.NomeTipoUtilizadorPrograma = loginAnterior) Then
                'Necessário matar a sessao quando o user está a editar o seu próprio cadastro.

                System.Web.HttpContext.Current.Cache.Remove(loginAnterior)
                System.Web.HttpContext.Current.Cache.Remove(Me.Session.SessionID)

                Me.Session.IsLoggedOn = False

                FormsAuthentication.SignOut()
                Bus.ClearFor(SessionId)
                System.Web.HttpContext.Current.Session.Contents.RemoveAll()
                System.Web.HttpContext.Current.Session.Contents.Abandon()
                System.Web.HttpContext.Current.Session.Clear()
                System.Web.HttpContext.Current.Session.Abandon()
                System.Web.HttpContext.Current.Session("MyUserLoggedOff") = True
            End If


        End If
    End Sub

    ''' <summary>
    ''' Writes every grid row back to the role store. Ticked rows add the account to the role and
    ''' unticked ones remove it. This includes the read-only rows, which keep the state they were
    ''' loaded with.
    ''' </summary>
    Private Sub RefreshRoles()

        Dim userName As String = cUser.UserName
        Dim docenteUi As DocenteService = New DocenteService

        For Each row As DataGridViewRow In DGPerfis.Rows

            If row.Cells(ckbPerfil.Index).Value Then
                Roles.AddUserToRole(userName, row.Tag.ToString())
            Else
                Roles.RemoveUserFromRole(userName, row.Tag.ToString())
            End If

        Next
    End Sub

    ''' <summary>
    ''' Returns True straight away when credentials are not editable. Otherwise it collects all
    ''' messages and shows them together, so an empty login and differing passwords are reported in
    ''' one warning.
    ''' </summary>
    Private Function DataValid() As Boolean


        If Not CanEditCredentials() Then
            Return True
        End If

        Dim Pronto As String = ""
        If Trim(txtLogin.Text) = "" Then
            Pronto = "O login não pode ser vazio." & vbCrLf
        ElseIf cUser Is Nothing Then
            ' Uniqueness is checked for a new account, or for an existing one only when its login
            ' text changed.
            Pronto = ValidaUtilizador()
        Else
            If Trim(txtLogin.Text) <> cUser.UserName Then
                Pronto = ValidaUtilizador()
            End If
        End If

        ' Compared untrimmed, so two masks left intact match.
        If txtPassword.Text <> txtPassword1.Text Then
            Pronto &= "As passwords não podem ser diferentes."
        End If

        ' An empty password is allowed only when editing, where it means keeping the current one.
        If Trim(txtPassword.Text) = "" AndAlso (cUser Is Nothing) Then
            Pronto &= "A password não pode ser vazia."
        End If

        If Pronto = "" Then
            Return True
        Else
            MyMsg.W(Pronto, "ERRO")
            Return False
        End If

    End Function


    ''' <summary>
    ''' Returns an empty string when the login is free or already belongs to cUser, comparing
    ''' provider keys converted to Integer. Otherwise it returns the in-use message.
    ''' </summary>
    Private Function ValidaUtilizador() As String
        Dim U As MembershipUser = Membership.GetUser(Trim(txtLogin.Text))
        If U Is Nothing Then
            Return ""
        End If
        If (cUser IsNot Nothing) AndAlso CInt(U.ProviderUserKey) = CInt(cUser.ProviderUserKey) Then
            Return ""
        End If
        Return "Login já em uso." & vbCrLf
    End Function


    ''' <summary>
    ''' Credentials are editable for every provider except the one named LdapMembershipProvider.
    ''' </summary>
    Private Function CanEditCredentials() As Boolean
        Return (Membership.Provider.Name <> "LdapMembershipProvider")
    End Function

    ''' <summary>
    ''' Detaches every subscriber of GravouDados, so the closed form's delegate list no longer
    ''' references them.
    ''' </summary>
    Private Sub DisposeHandlers()
        If (Not GravouDadosEvent Is Nothing) Then
            For Each d As [Delegate] In GravouDadosEvent.GetInvocationList()
                RemoveHandler GravouDados, CType(d, GravouDadosEventHandler)
            Next
        End If
    End Sub

    Private Sub JCriarEditarUtilizador_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DisposeHandlers()
    End Sub

    Private Sub JCriarEditarUtilizador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The save button becomes the warning control, and the form's controls are passed for
        ' dirty tracking.
        dirtyWarning.SetWarningControl(btGravar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub

End Class
