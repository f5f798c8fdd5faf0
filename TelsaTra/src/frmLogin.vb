' Runs the web login screen. On load it reads the school name, styles the form, shows the program
' and database versions, and fills the highlight panels and school logo. If updates left errors,
' it exports them to a PDF first. A login comes from the Enter key, the OK button or an "inovar"
' query argument. It is checked first as an Inovar token and, failing that, against the membership
' and role providers. Success or failure is recorded per session id with the recaptcha login
' manager. Results are shared through UserHelper, Session values and the forms authentication
' cookie.
Imports Gizmox.WebGUI.Forms
Imports Gizmox.WebGUI.Common
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing

Imports System.Data.SqlClient
Imports System.Web.Security
Imports System.Data.OleDb


Imports System.Web

Imports TelsaTra.Vars.Variaveis
Imports RecorrenteService.Services
Imports GalmelioDestaques
Imports GalmelioMais.Core.Ext
Imports i9.NovidadesClientesViewer
Imports GalmelioMais.Recaptcha.WebGui
Imports GalmelioMais.Recaptcha.Validation
Imports GalmelioMais.Core
Imports GalmelioMais.Core.[Shared]
Imports PdfSharp.Drawing

Public Class frmLogin
    ''' <summary>
    ''' School service created once per form; used on load to fetch the name of school 1.
    ''' </summary>
    Dim ServicoEscola As New EscolaService

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The name is kept in UserHelper so that later code, and LblNomeEscola below, read the
        ' same value.
        UserHelper.EscolaNomeEscola = ServicoEscola.DaNomeEscola(1)
        PersonalizaLayoutLogin()
        VerificaLicenciamento()
        txtLogin.Focus()

        ' Errors gathered in the shared list are written to a PDF and then cleared, so a later
        ' load does not export the same errors again.
        If Vars.Variaveis.ListaErrosActualizacao.Count <> 0 Then
            GravaMostraErrosNaActualizacao()
            Vars.Variaveis.ListaErrosActualizacao.Clear()
        End If

        Variaveis.CarregaLogotiposRelatorios(1)

        Dim ServicoDadosBdActualizacao As New TelsaTraDAL.Actualizacao.ActualizacaoService
        Dim VersaoBDApresentacao As String = ServicoDadosBdActualizacao.DaVersaoBaseDadosWebTexto(1)

        ' The label joins the version text built from Major and Minor with the database version
        ' text, in the form "<program> (BD - <db>)".
        LblVersao.Text = Utils.ConstroiVersaoDoPrograma(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, True) & " (BD - " & VersaoBDApresentacao & ")"

        LblNomeEscola.Text = UserHelper.EscolaNomeEscola


        ' The default panel starts hidden and is shown only when neither highlight is active.
        Me.PnlDefault.Visible = False

        'procura se existe destaque ativo para ser mostrado
        'aqui tenho que ir buscar o ano lectivo
        Dim ServicoAnoLectivo As New AnoLectivoService
        Dim IdAno = ServicoAnoLectivo.AnoLetivoInteiro(1)
        ' Both calls differ only in the second colour. The highlights panel gets a darker second
        ' tone, and the default panel gets the same tone twice. Only this first result is kept,
        ' for its Key and active flags.
        Dim Data As MenuDestaquesVM.LoginFooter = MenuDestaquesVM.MostraMensagemLogin(IdAno, "TelsaTra",
                                                                                              Color.FromArgb(4, 119, 146),
                                                                                              Color.FromArgb(2, 86, 106),
                                                                                              SQL.GetConnectionString(BdItem.Recorrente),
                                                                                              SQL.GetConnectionString(BdItem.DestaquesFicheiros))

        PnlDestaques.PopulateForm(Data)

        PnlDefault.PopulateForm(MenuDestaquesVM.MostraMensagemLogin(IdAno, "TelsaTra",
                                                                          Color.FromArgb(4, 119, 146),
                                                                          Color.FromArgb(4, 119, 146),
                                                                          SQL.GetConnectionString(BdItem.Recorrente),
                                                                          SQL.GetConnectionString(BdItem.DestaquesFicheiros)))

        ' The logo key comes from the highlight data. GetImagem falls back to a white image when
        ' no stored file matches.
        PbLogoEscola.Image = GetImagem(Data.Key)

        ' With no active highlight, the bottom labels change from the darker #02566A set in
        ' PersonalizaLayoutLogin to #047792, matching the default panel.
        If Data.destaque1.Ativo = False AndAlso Data.destaque2.Ativo = False Then
            Me.PnlDestaques.Visible = False
            Me.PnlDefault.Visible = True

            Me.lbl_fundoMaiorBotttom.BackColor = ColorTranslator.FromHtml("#047792")
            Me.lbl_fundoBotttom.BackColor = ColorTranslator.FromHtml("#047792")

        End If

        ' An "inovar" argument turns into a token in the login box, and a simulated OK click
        ' follows. The password stays empty, which TryLogin treats as a token login.
        If Me.Context.Arguments("inovar") <> "" Then
            Dim token = InovarLoginManager.GetTokenFromQueryArgs(Me.Context.Arguments("inovar"))
            txtLogin.Text = token
            cmdOK.PerformClick()

        End If

    End Sub

    Private Sub PersonalizaLayoutLogin()

        ' Sets static images and colours. It runs before the highlight check in Load, which may
        ' then recolour the bottom labels.
        pb_imagemlogin.Image = MyResources.GetImage(MyResourcesImages.AberturaTelsaTra)
        pb_tituloaplicacao.Image = MyResources.GetImage(MyResourcesImages.tituloAplicacao)

        cmdOK.Image = MyResources.GetIcon(MyResourcesIcons.BotaoEntrada)
        cmdOK.BackgroundImageLayout = Gizmox.WebGUI.Forms.ImageLayout.Stretch
        cmdOK.FlatAppearance.BorderSize = 0
        cmdOK.FlatAppearance.MouseOverBackColor = Color.Black

        Me.pnl_dadosInovar.BackColor = ColorTranslator.FromHtml("#047792")
        Me.LblDestaques.BackColor = ColorTranslator.FromHtml("#047792")

        Me.lbl_fundoBotttom.BackColor = ColorTranslator.FromHtml("#02566A")
        Me.lbl_fundoMaiorBotttom.BackColor = ColorTranslator.FromHtml("#02566A")

        ' The splash loader sets the title and school logo images; Load later replaces
        ' PbLogoEscola with the stored school image.
        With New SplashLoader(AppItem.TelsaTra)
            .SetSplash(Me.pb_tituloaplicacao, Me.PbLogoEscola)
        End With

    End Sub

    Private Sub VerificaLicenciamento()
    End Sub

    ''' <summary>
    ''' Joins all update errors into one text, places it in a one-row table and exports the error
    ''' report to PDF. The PDF is written under the web folder, and the wait cursor shows during the
    ''' work.
    ''' </summary>
    Private Sub GravaMostraErrosNaActualizacao()
        Me.Cursor = Cursors.WaitCursor

        Dim StreamFicheiro As Stream = Nothing

        'Criar string com todos os erros
        Dim StringTodosOsErros As String = ""
        Dim VersaoApresentacao As String = Utils.ConstroiVersaoDoPrograma(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, True)

        ' For a version text such as "3.2", the file name becomes "Erros_Actualizacao_3_2.pdf".
        Dim NomeFicheiroSaida As String = "Erros_Actualizacao_" & _
                                          Replace(VersaoApresentacao, ".", "_") & ".pdf"

        For i As Integer = 0 To Variaveis.ListaErrosActualizacao.Count - 1
            ' Each error gets a " » " prefix, with a blank line between errors. For errors A and B
            ' the text is " » A", two newlines, " » B".
            If Len(StringTodosOsErros) = 0 Then
                StringTodosOsErros = " » " & Variaveis.ListaErrosActualizacao.Item(i)
            Else
                StringTodosOsErros = StringTodosOsErros & vbNewLine & vbNewLine & " » " & Variaveis.ListaErrosActualizacao.Item(i)
            End If
        Next

        Dim TabelaReport As New DataTable
        TabelaReport.Columns.Add("Tipo", GetType(String))
        TabelaReport.Columns.Add("Processo", GetType(Integer))
        TabelaReport.Columns.Add("Nome", GetType(String))
        TabelaReport.Columns.Add("Observacoes", GetType(String))
        TabelaReport.AcceptChanges()

        ' All errors go in the Observacoes column of a single row, with empty Tipo and Nome and
        ' Processo 0.
        TabelaReport.Rows.Add("", 0, "", StringTodosOsErros)
        TabelaReport.AcceptChanges()

        Using FichaAluno As New Reports.R98_RelatorioErros
            ' Both subreports read the report logos from UserHelper. Subreport 0 gets the school
            ' name, and subreport 1 gets the footer fields.
            FichaAluno.Subreports(0).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            FichaAluno.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            FichaAluno.Database.Tables(0).SetDataSource(TabelaReport)

            ' Text formulas are wrapped in single quotes to form string literals.
            ' MostraLicenciamento is passed unquoted as a boolean.
            FichaAluno.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"

            FichaAluno.Subreports(1).DataDefinition.FormulaFields("NomeMod").Text = "'" & "Mod. P064" & "'"
            FichaAluno.Subreports(1).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            FichaAluno.Subreports(1).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            FichaAluno.Subreports(1).DataDefinition.FormulaFields("MostraLicenciamento").Text = CStr(UserHelper.MostraLicencaNosRelatorios)
            StreamFicheiro = FichaAluno.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
        End Using

        Try
            ' The exported stream is copied into a byte array and closed before the file is
            ' written.
            Dim length As Integer = Convert.ToInt32(StreamFicheiro.Length)
            Dim ficheiro(length) As Byte
            StreamFicheiro.Read(ficheiro, 0, length)
            StreamFicheiro.Close()

            Dim caminhoFicheiro As String = Utils.GetPhysicalWebPath(Me) & NomeFicheiroSaida
            ' FileMode.Create overwrites an earlier file for the same version. Any exception while
            ' reading or writing is caught, and the method carries on to reset the cursor.
            Dim ficheiroGrava As New System.IO.FileStream(caminhoFicheiro, System.IO.FileMode.Create, IO.FileAccess.ReadWrite)
            ficheiroGrava.Write(ficheiro, 0, ficheiro.Length)
            ficheiroGrava.Flush()
            ficheiroGrava.Close()
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Returns the stored file for the key when one with content exists, otherwise the built-in
    ''' white image.
    ''' </summary>
    Private Function GetImagem(key As String) As Gizmox.WebGUI.Common.Resources.ResourceHandle

        Dim imagem As Gizmox.WebGUI.Common.Resources.ResourceHandle

        If VerificaSeTemImagemEscola(key) Then
            imagem = New DBFileResourceHandler(key, SQL.GetConnectionString(BdItem.Recorrente))
        Else
            imagem = MyResources.GetImage(MyResourcesImages.white)
        End If
        Return imagem
    End Function

    Function VerificaSeTemImagemEscola(key As String) As Boolean
        ' Parameterized lookup in Ficheiros by Nome, ignoring rows whose Ficheiro is null; a
        ' single matching row is enough for True.
        Dim Result = SQL.Q(BdItem.Recorrente, "select * from Ficheiros WHERE Ficheiro is not null and Nome = @key", _
                                                            SQL.Parameter("key", key))
        Return Result.Rows.Count > 0
    End Function

    ''' <summary>
    ''' Enter in either text box follows the same path as clicking OK.
    ''' </summary>
    Private Sub txtLogin_EnterKeyDown(ByVal objSender As Object, ByVal objArgs As Gizmox.WebGUI.Forms.KeyEventArgs) Handles txtLogin.EnterKeyDown
        cmdOK.PerformClick()
    End Sub

    Private Sub txtSenha_EnterKeyDown(ByVal objSender As Object, ByVal objArgs As Gizmox.WebGUI.Forms.KeyEventArgs) Handles txtSenha.EnterKeyDown
        cmdOK.PerformClick()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' A blank or whitespace-only login is rejected here. A blank password is allowed because
        ' token logins carry no password.
        If Trim(txtLogin.Text) = "" Then
            MyMsg.W("Login inválido.")
            txtLogin.Focus()
            Exit Sub
        Else


            Dim sessionId = Me.Context.Session.SessionID

            ' The session id ties login attempts to the recaptcha manager. The lambda reads
            ' txtLogin and txtSenha when it is invoked, not when it is created.
            Dim gestorLogin = New GalmelioMais.Recaptcha.WebGui.LogInManager(sessionId, Sub() TryLogin(txtLogin.Text, txtSenha.Text))


        End If
    End Sub

    Private Sub TryLogin(user As String, pass As String)
        'sem pass... then is oauth
        Dim status As InovarLoginManager.ValidationStatus

        ' The login text is tried first as an Inovar token for this application, base URL and
        ' school name.
        status = InovarLoginManager.Validate(user, AppItem.TelsaTra, Utils.GetBaseURL(), (New EscolaService).DaNomeEscola(1))


        Dim sessionId = Me.Context.Session.SessionID

        If status.Valid Then
            ' A valid token marks the user as an Inovar user and as administrator, using the name
            ' returned by the validation.
            UserHelper.TipoUtilizadorProgramaInovar = True
            UserHelper.TipoUtilizadorProgramaAdministrador = True
            UserHelper.NomeTipoUtilizadorPrograma = status.UserName
            GalmelioMais.Recaptcha.Validation.LogInManager.RegisterLoginSuccess(sessionId)


            ' Globals are loaded before the session is flagged as logged on. The auth cookie is
            ' non-persistent, so it lasts only for the browser session.
            Call CarregaVariaveisGlobais()
            Me.Session.IsLoggedOn = True
            System.Web.HttpContext.Current.Session("MyUserName") = user

            System.Web.HttpContext.Current.Session("MyUserLoggedOff") = False
            FormsAuthentication.SetAuthCookie(user, False)
        Else
            ' A failed token check falls through to the membership username and password check.
            LogonWebUser(user, pass)
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the credentials are valid and the user has at least one role in
    ''' InovarMiretecRolesProvider.
    ''' </summary>
    Private Function LogonWebUser(ByVal userName As String, ByVal password As String) As Boolean
        Dim Resultado As Boolean

        If Membership.ValidateUser(userName, password) = True Then

            Membership.Provider.GetUser(userName, False)

            Dim sessionId = Me.Context.Session.SessionID

            System.Web.HttpContext.Current.Session("MyUserName") = userName

            Dim rolesUtilizador() As String = Roles.Providers("InovarMiretecRolesProvider").GetRolesForUser(userName)

            ' Success is recorded as soon as the credentials validate, before the roles check, so
            ' a user without roles still counts as a successful attempt.
            GalmelioMais.Recaptcha.Validation.LogInManager.RegisterLoginSuccess(sessionId)

            ' A user with no roles is signed out, and the session is abandoned before
            ' MyUserLoggedOff is set.
            If rolesUtilizador.Length = 0 Then
                MessageBox.Show("Utilizador inválido nesta Aplicação", "Validação do Utilizador", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.Session.IsLoggedOn = False
                FormsAuthentication.SignOut()
                System.Web.HttpContext.Current.Session.Abandon()
                System.Web.HttpContext.Current.Session("MyUserLoggedOff") = True
                Resultado = False
            Else
                Call CarregaVariaveisGlobais()
                Me.Session.IsLoggedOn = True
                System.Web.HttpContext.Current.Session("MyUserName") = userName

                System.Web.HttpContext.Current.Session("MyUserLoggedOff") = False
                FormsAuthentication.SetAuthCookie(userName, False)

                Resultado = True
            End If

        Else

            Dim sessionId = Me.Context.Session.SessionID

            ' On bad credentials the password box is cleared and focus returns to the login box
            ' for a new attempt.
            MyMsg.W("Login/Senha inválidos.")
            txtLogin.Focus()
            txtSenha.Text = ""

            ' The failure is recorded against the session id, so the recaptcha manager can track
            ' repeated attempts.
            GalmelioMais.Recaptcha.Validation.LogInManager.RegisterLoginFailure(sessionId)

            Resultado = False
        End If

        Return Resultado
    End Function

    ''' <summary>
    ''' Sets the same session values and cookie as a successful login, but skips credential checks
    ''' and CarregaVariaveisGlobais.
    ''' </summary>
    Private Sub LogonWebUser(ByVal login As String)

        Me.Session.IsLoggedOn = True
        System.Web.HttpContext.Current.Session("MyUserName") = login

        System.Web.HttpContext.Current.Session("MyUserLoggedOff") = False
        FormsAuthentication.SetAuthCookie(login, False)

    End Sub

End Class
