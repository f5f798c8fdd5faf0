' Shows a tabbed settings menu whose visible tabs depend on the current user's role flags, and
' fills each tab's embedded sub-menu only when that tab is selected. PopulateForm sets which tabs
' are visible and which one starts selected. Changing the selection raises
' TabDiversos_SelectedIndexChanged, which picks the matching sub-menu by tab name. The billing tab
' is shown or hidden by TemAcessoFaturacao, which may call a web service, and is filled by
' PreencheMenuFaturacao, which keeps the year list and student dictionary in fields. The
' highlights and observations tabs build a new control on each selection and dispose the earlier
' one.
Imports Faturacao
Imports Faturacao.DTOs


Public Class MenuDiversos
    Inherits GalmelioMais.Core.Web.UserControlBase

    ''' <summary>
    ''' Years offered to the billing menu, built on the first billing fill and reused on later ones.
    ''' </summary>
    Private ListaAnos As List(Of Integer)
    ''' <summary>
    ''' Student data keyed by integer, fetched again on every billing fill and passed to the billing
    ''' sub-menu.
    ''' </summary>
    Private DcAlunos As Dictionary(Of Integer, Faturacao.ExternalServices.Domain.DadosAluno)

    ''' <summary>
    ''' Hides every role-dependent tab first, so only the role branch below decides what shows;
    ''' TabUtilizadores is not touched here.
    ''' </summary>
    Public Sub PopulateForm()
        TabEscola.Visible = False
        TabAnoLectivo.Visible = False
        TabConfiguracoes.Visible = False
        TabDocentes.Visible = False
        TabEnes.Visible = False
        TabFotos.Visible = False
        TabControloAcessos.Visible = False
        tabFiltros.Visible = False
        tabAuxilios.Visible = False
        ' Billing visibility is decided apart from the role branch, so this tab can show or hide
        ' whatever the role case is.
        If TemAcessoFaturacao() Then
            TabFaturacao.Show()
        Else
            TabFaturacao.Hide()
        End If
        TabDestaques.Visible = False
        TabObs.Visible = False

        ' Select Case True runs only the first case whose condition is True, so order matters: an
        ' administrator who is also an EP coordinator skips the first case and is tested against
        ' the later ones.
        Select Case True
            Case UserHelper.TipoUtilizadorProgramaAdministrador And Not UserHelper.TipoUtilizadorProgramaCoordenadorEP
                TabEscola.Visible = True
                TabAnoLectivo.Visible = True
                TabConfiguracoes.Visible = True
                TabDocentes.Visible = True
                TabEnes.Visible = True
                TabFotos.Visible = True
                TabControloAcessos.Visible = True
                tabFiltros.Visible = True
                tabAuxilios.Visible = True
                TabDestaques.Visible = True
                TabObs.Visible = True
                MenuEscola2.PopulateForm()
            Case UserHelper.TipoUtilizadorProgramaServicos
                TabEscola.Visible = True
                TabDocentes.Visible = True
                TabAnoLectivo.Visible = True
                TabEnes.Visible = True
                TabFotos.Visible = True
                tabFiltros.Visible = True
                MenuEscola2.PopulateForm()

            ' Sub-menus are populated directly before the index is set because the change event
            ' does not fire when the index already has that value.
            Case UserHelper.TipoUtilizadorProgramaProfessor
                If UserHelper.TipoUtilizadorProgramaDirectorCurso Then
                    TabAnoLectivo.Visible = True
                    MenuAnoLectivo1.PopulateForm()
                    TabDiversos.SelectedIndex = 1
                Else
                    MenuUtilizadores1.PopulateForm()
                    TabDiversos.SelectedIndex = 4
                End If
            Case Else
                MenuUtilizadores1.PopulateForm()
                TabDiversos.SelectedIndex = 4
        End Select
    End Sub

    ''' <summary>
    ''' Inovar users get access outright; otherwise the remote service must accept the school's NIF
    ''' and the user must be services or administrator staff. An administrator whose NIF the service
    ''' rejects gets False.
    ''' </summary>
    Private Function TemAcessoFaturacao() As Boolean
        Dim TemAcesso As Boolean
        If UserHelper.TipoUtilizadorProgramaInovar Then
            TemAcesso = True
        Else
            Dim gerais As New ExternalServices.WebServiceFaturacao.WsGerais
            TemAcesso = gerais.NifTemAcessoMenuFaturacao(UserHelper.EscolaNumeroNIF)
            ' The web call has already been made by this point, whatever the user's role.
            TemAcesso = TemAcesso And (UserHelper.TipoUtilizadorProgramaServicos Or UserHelper.TipoUtilizadorProgramaAdministrador)
        End If
        Return TemAcesso
    End Function

    ''' <summary>
    ''' Tabs with an empty name are ignored; TabEscola needs no work here because PopulateForm fills
    ''' it.
    ''' </summary>
    Private Sub TabDiversos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabDiversos.SelectedIndexChanged
        If TabDiversos.SelectedTab.Name <> "" Then
            Select Case TabDiversos.SelectedTab.Name
                Case TabEscola.Name
                Case TabAnoLectivo.Name
                    MenuAnoLectivo1.PopulateForm()
                Case TabDocentes.Name
                    MenuDocentes1.PopulateForm()
                Case TabConfiguracoes.Name
                    MenuConfiguracoes1.PopulateForm()
                Case TabUtilizadores.Name
                    MenuUtilizadores1.PopulateForm()
                Case TabEnes.Name
                    MenuEnes1.PopulateForm()
                Case TabFotos.Name
                    MenuFotos1.PopulateForm()
                Case TabControloAcessos.Name
                    MenuControloAcessos1.PopulateForm()
                Case tabFiltros.Name
                    MenuFiltros1.PopulateForm()
                Case TabFaturacao.Name
                    PreencheMenuFaturacao()
                Case TabDestaques.Name
                    ' Maps the highlights menu's buttons to style names.
                    Dim styler As New GalmelioDestaques.Destaques.Styler()
                    'Botões do menu lista
                    styler.BtGravar = "BtGravar_Style"
                    styler.BtNovoLogotipo = "AdicionarImagem"
                    styler.BtApagarLogotipo = "BtApagar_Style"
                    styler.BtPrevisualizar = "PreVisualizar"

                    Dim _MenuDestaques = New GalmelioDestaques.MenuDestaques()
                    _MenuDestaques.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
                    Dim anoletivo = (New RecorrenteService.Services.AnoLectivoService()).AnoLetivoInteiro(1)
                    _MenuDestaques.PopulateForm(anoletivo, "TelsaTra", Drawing.Color.FromArgb(4, 119, 146), Drawing.Color.FromArgb(2, 86, 106), styler, GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.[Shared].BdItem.RecorrenteServices), GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.[Shared].BdItem.InovarMain), UserHelper.NomeTipoUtilizadorPrograma, AddressOf DoNothing)

                    ' Removes and disposes any highlights menu from an earlier visit so repeated
                    ' visits do not stack controls; the new menu is already populated at this
                    ' point.
                    For Each antigo In TabDestaques.Controls.OfType(Of GalmelioDestaques.MenuDestaques)().ToList()
                        TabDestaques.Controls.Remove(antigo)
                        antigo.Dispose()
                    Next
                    TabDestaques.Controls.Add(_MenuDestaques)

                    Exit Sub
                Case TabObs.Name
                    Dim _ObsMenu = New MenuObservacoes()
                    _ObsMenu.Dock = Gizmox.WebGUI.Forms.DockStyle.Top
                    _ObsMenu.PopulateForm()
                    ' Same replacement pattern as the highlights tab, applied to the observations
                    ' menu.
                    For Each antigo In TabObs.Controls.OfType(Of MenuObservacoes)().ToList()
                        TabObs.Controls.Remove(antigo)
                        antigo.Dispose()
                    Next
                    TabObs.Controls.Add(_ObsMenu)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Passed as the highlights menu's callback, so that callback triggers no action here.
    ''' </summary>
    Private Sub DoNothing()
    End Sub
    ''' <summary>
    ''' Sets the shared billing variables before the sub-menu is populated, then hands the sub-menu
    ''' the students, years, school data and connection string.
    ''' </summary>
    Private Sub PreencheMenuFaturacao()
        Dim servicoFaturacao As New ServicosFaturacao.FaturacaoService
        DcAlunos = servicoFaturacao.GetDcAlunos(UserHelper.AnoLectivoInteiro)
        If ListaAnos Is Nothing Then
            ListaAnos = New List(Of Integer)
            ' Covers 1990 through next year, then is reordered newest first. If the current year
            ' is Y, the list runs from Y+1 down to 1990 and holds Y-1988 entries.
            For Ano As Integer = 1990 To (DateTime.Now.Year + 1)
                ListaAnos.Add(Ano)
            Next
            ListaAnos = (From Ano In ListaAnos Order By Ano Descending).ToList()
        End If

        'sem email para ja
        Dim email As New Faturacao.ExternalServices.Domain.DadosEmailAlunos
        email.Login = ""
        email.PassWord = ""
        email.Porta = 0
        email.SMTP = ""
        email.SSL = False

        Faturacao.Web.Variaveis.DefineVariaveis(UserHelper.TipoUtilizadorProgramaInovar, UserHelper.TipoUtilizadorProgramaAdministrador, UserHelper.EscolaNumeroNIF, UserHelper.TipoUtilizadorProgramaServicos, email)

        ' Assigned before PopulateForm so the sub-menu already has the students when it fills.
        MenuFaturacaoDiversos1.DcAlunos = DcAlunos

        Dim strConexaoDb As String = GalmelioMais.Core.SQL.GetConnectionString(GalmelioMais.Core.[Shared].BdItem.FacturacaoService)
        Dim idUtilizadorPrograma = UserHelper.IDUtilizadorPrograma
        MenuFaturacaoDiversos1.PopulateForm(UserHelper.AnoLectivoInteiro, ListaAnos, UserHelper.EscolaNumeroNIF, UserHelper.EscolaEmailEscola, UserHelper.TipoUtilizadorProgramaInovar, strConexaoDb, idUtilizadorPrograma, UserHelper.TipoUtilizadorProgramaAdministrador, email, 0.0, New List(Of AtividadesExtraAluno)())
    End Sub
End Class
