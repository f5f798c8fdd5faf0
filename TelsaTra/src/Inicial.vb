' Hosts the main page of the program, which shows one menu panel at a time inside pnlContent
' according to what the user picks in Entrada1. On load it styles the header and footer, shows the
' program and database versions, registers this page on the message bus for the session, and
' records the user's entry once per session. GetControlFromPanel builds each menu control on first
' use, checks the Entrada1 filter first and caches the result in allControls, so a later click
' only shows it again. Bus messages, a change of target in Entrada1 and the admin/teacher view
' switch empty that cache so controls are rebuilt with current data.
Imports Gizmox.WebGUI.Forms
Imports ICSharpCode.SharpZipLib.Core
Imports GalmelioMais.Core.Web.Extensions
Imports RecorrenteService.Services
Imports RecorrenteService.UI
Imports GalmelioMais.Core.Web

Public Class Inicial
    Inherits FormBase
    Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.AlteraAnoLectivoActivo)
    Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.AlteraConfiguracoes)
    Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.VisualizarMenuAdministrativo)
    Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.VisualizarMenuDocente)

    Private M As MenuInicial
    ''' <summary>
    ''' Cache of one built control per menu item. A cached control keeps the filter values it was
    ''' built with, so every handler that changes the data context clears this dictionary.
    ''' </summary>
    Dim allControls As New Dictionary(Of MenuProfessor.MenuItem, UserControl)

#Region " codedom created"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Clears bus registrations for this session before Load registers the page again, so a
        ' reloaded page does not leave earlier registrations for the same session behind.
        Bus.ClearFor(Context.Session.SessionID)
        'Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Mostrar_Ocultar(sender As System.Object, e As System.EventArgs)
        ' Toggles the height of the second layout row between 0 and 131. A height of 131 becomes
        ' 0, which hides the row, and 0 becomes 131, which shows it again.
        TableLayoutPanel1.RowStyles(1).Height = IIf(TableLayoutPanel1.RowStyles(1).Height = 0, 131, 0)
    End Sub

#End Region

    Private Sub Inicial_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' On thread suspend, FechouBrowserSite records the user's exit, which pairs with the entry
        ' record written at the end of this method.
        AddHandler Gizmox.WebGUI.Forms.Application.ThreadSuspend, AddressOf FechouBrowserSite

        Entrada1.PopulateForm()

        Dim u As New TelsaTraDAL.Actualizacao.ActualizacaoService

        Dim versaoBdWebTexto = u.DaVersaoBaseDadosWebTexto(1)

        Me.PnlHeader1.BackColor = ColorTranslator.FromHtml("#02566A")
        Me.PnlHeader2.BackColor = ColorTranslator.FromHtml("#02566A")
        Me.TableLayoutPanel1.BringToFront()
        Me.PnlFooter.BackColor = ColorTranslator.FromHtml("#02566A")
        ' Label text joins the program version, built from the assembly's major and minor numbers,
        ' with the database version text read just above.
        lblRevisao.Text = Utils.ConstroiVersaoDoPrograma(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, True) & " (BD - " & versaoBdWebTexto & ")"

        ' The customer support label is shown only to administrator users.
        LblApoioCliente.Visible = UserHelper.TipoUtilizadorProgramaAdministrador

        'menu vertical
        M = New MenuInicial
        M.Dock = DockStyle.Top

        AddHandler btColapsar.Click, AddressOf Mostrar_Ocultar

        PreencheVersaoAnoLectivoSite()

        ' Professors who are not coordinators start with the initial menu already opened.
        If UserHelper.TipoUtilizadorProgramaProfessor And Not UserHelper.TipoUtilizadorProgramaCoordenadorEP Then
            Entrada1.MenuProfessor3.ClicaBotaoInicial()
        End If

        ' Each Register call pairs with one of the IHandle interfaces this class implements.
        ' Messages reach the React methods below, and the bus identifies this page through
        ' Identity1.
        Bus.Register(Of BusMessages.AlteraAnoLectivoActivo)(Me)
        Bus.Register(Of BusMessages.AlteraConfiguracoes)(Me)
        Bus.Register(Of BusMessages.VisualizarMenuAdministrativo)(Me)
        Bus.Register(Of BusMessages.VisualizarMenuDocente)(Me)

        ' An entry is recorded only while the stored id is 0. The returned key is kept, so a
        ' second load in the same session does not write a duplicate entry, and FechouBrowserSite
        ' later uses that key to close the record.
        If UserHelper.ControloAcessoPKControloAcesso = 0 Then
            Dim us As New RecorrenteService.UtilizadorService
            UserHelper.ControloAcessoPKControloAcesso = us.GravaRegistoEntradaUtilizador(UserHelper.IDUtilizadorPrograma,
                                                                                         UserHelper.TipoTipoUtilizadorPrograma,
                                                                                         GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
        End If

        ' If the start of the first period is not a valid date, the user is warned but loading
        ' continues.
        If Not IsDate(UserHelper.AnoLectivoInicio1Periodo) Then
            MyMsg.W("Não configurou as datas do período.")
        End If

    End Sub


    Private Sub MigraData()
        Dim migrador As New RecorrenteService.MigradorIdentificacao
        ' The migration runs only when the migrator reports that it has not run yet, so calling
        ' this again does nothing.
        If Not migrador.JaCorreuMigracao Then
            migrador.Run()
        End If
    End Sub

    Private Sub ActualizaCodEscola()
        Dim s As New RecorrenteService.Services.EscolaService
        Dim e = New TelsaTraDAL.DAL.EscolaCollection().Load().FirstOrDefault

        ' The school code is refreshed only when the foreign key has a value other than 0. A
        ' school marked private uses the private lookup, and a school marked not private or with
        ' the flag unset uses the public lookup.
        If e.Fk_EscolaMISIHasValue Then
            If e.EscolaPrivadaHasValue Then
                If e.EscolaPrivada Then
                    If e.Fk_EscolaMISI <> 0 Then
                        e.CodigoEscola = s.DaCodigoEscolaPrivadaMISI(e.Fk_EscolaMISI)
                    End If
                Else
                    If e.Fk_EscolaMISI <> 0 Then
                        e.CodigoEscola = s.DaCodigoEscolaMISI(e.Fk_EscolaMISI)
                    End If
                End If
            Else
                If e.Fk_EscolaMISI <> 0 Then
                    e.CodigoEscola = s.DaCodigoEscolaMISI(e.Fk_EscolaMISI)
                End If
            End If
        End If

        ' Save is called whether or not the code changed.
        e.Save()

    End Sub

    Private Sub FechouBrowserSite(sender As System.Object, e As System.EventArgs)
        ' A key of 0 means no entry was recorded, so no exit is written.
        If UserHelper.ControloAcessoPKControloAcesso <> 0 Then
            Dim us As New RecorrenteService.UtilizadorService
            us.GravaRegistoSaidaUtilizador(UserHelper.ControloAcessoPKControloAcesso)
        End If
    End Sub

    ''' <summary>
    ''' Returns the control for a menu item, first hiding the controls already in the panel. Cached
    ''' items are brought to the front and shown. New ones are built from the current Entrada1
    ''' filter. Nothing is returned when a required selection is missing, and that result is not
    ''' cached, so the next click checks the filter again.
    ''' </summary>
    Public Function GetControlFromPanel(item As MenuProfessor.MenuItem) As UserControl
        'esconder todos os controles que já estiverem massacrados
        For y As Integer = 0 To pnlContent.Controls.Count - 1
            ' Each pass takes the child at index 0, sends it to the back and hides it, once for
            ' each child in the panel.
            With pnlContent.Controls(0)
                .SendToBack()
                .Visible = False
            End With
        Next
        ' if we already created it get from the in memory list
        If allControls.ContainsKey(item) Then
            allControls(item).BringToFront()
            allControls(item).Visible = True
            Return allControls(item)
        Else
            ' controlo não existe
            ' check for section and create it
            Select Case item

                Case MenuProfessor.MenuItem.Alunos
                    Dim control As New MenuAlunos()
                    control.Dock = DockStyle.Top
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    AddHandler control.AlunoSeleccionadoChanged, AddressOf HandleAlunoSelecionadoChanged
                    ' The pupil list has its own selection, so the shared selected-pupil panel is
                    ' hidden until that list raises a selection.
                    Me.Entrada1.AlunoSeleccionado5.Visible = False
                    Return control

                Case MenuProfessor.MenuItem.Eventos
                    If Me.Entrada1.Filtro_Alterado.IDTurma = 0 Then
                        MyMsg.W("Não seleccionou a Turma.")
                        Return Nothing
                    End If
                    Dim control As New MenuEventos
                    control.Dock = DockStyle.Top
                    control.idTurmaSelec = Me.Entrada1.Filtro_Alterado.IDTurma
                    control.idProfessorSelec = Me.Entrada1.Filtro_Alterado.IDProfessor
                    control.PopulateForm()
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    Return control

                Case MenuProfessor.MenuItem.Inicial

                    ' A discipline is required only when a class is chosen. For example, IDTurma 5
                    ' with IDDisciplina 0 is refused, while IDTurma 0 with IDDisciplina 0 goes on.
                    If Me.Entrada1.Filtro_Alterado.IDDisciplina = 0 And Me.Entrada1.Filtro_Alterado.IDTurma > 0 Then
                        MyMsg.W("Não seleccionou a Turma/Disciplina.")
                        Return Nothing
                    End If

                    Dim control As New MenuInicial
                    control.Dock = DockStyle.Top
                    control.id_Disciplina = Me.Entrada1.Filtro_Alterado.IDDisciplina
                    control.id_Professor = Me.Entrada1.Filtro_Alterado.IDProfessor
                    control.id_OfertaTurno = Me.Entrada1.Filtro_Alterado.IDOfertaTurno
                    control.id_Turma = Me.Entrada1.Filtro_Alterado.IDTurma
                    control.AnoLectivo = UserHelper.AnoLectivoInteiro
                    control.FormLoad_Mine()
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    AddHandler control.AlunoSelecionadoChanged, AddressOf HandleAlunoSelecionadoChanged
                    ' Selecting the first record raises AlunoSelecionadoChanged, which is wired
                    ' just above, so the pupil panel is filled at once.
                    control.SeleccaoAluno10.ColocaSeleccaoNoPrimeiroRegisto()
                    Me.Entrada1.AlunoSeleccionado5.Visible = True
                    Return control

                Case MenuProfessor.MenuItem.Cursos
                    Dim control As New MenuCursosNew
                    control.Dock = DockStyle.Top
                    ' populate it
                    control.PopulateForm()
                    ' add to in memory list
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    Return control

                Case MenuProfessor.MenuItem.Turmas
                    Dim control As New MenuTurmasNew()
                    control.Dock = DockStyle.Top
                    control.PopulateForm()
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    Return control

                Case MenuProfessor.MenuItem.Sumarios
                    ' Summaries choose between two control types, depending on whether the class
                    ' id is negative.
                    Return ActivaMenuSumario(item)

                Case MenuProfessor.MenuItem.Avaliacoes
                    Dim control As New MenuAvaliacoes()
                    control.Dock = DockStyle.Top
                    control.PopulateForm(Me.Entrada1.Filtro_Alterado.IDTurma,
                                         Me.Entrada1.Filtro_Alterado.IDOfertaTurno,
                                         Me.Entrada1.Filtro_Alterado.IDProfessor,
                                         Me.Entrada1.Filtro_Alterado.IDDisciplina)
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    ' Evaluations can both set and hide the selected pupil, so both events are
                    ' wired.
                    AddHandler control.AlunoSelecionadoChanged, AddressOf HandleAlunoSelecionadoChanged
                    AddHandler control.EscondeNomeFotoAluno, AddressOf HandleEscondeDadosAluno
                    Return control

                Case MenuProfessor.MenuItem.Reunioes

                    If Me.Entrada1.Filtro_Alterado.IDTurma = 0 Then
                        MyMsg.W("Não seleccionou a Turma")
                        Return Nothing
                    End If
                    Dim control As New MenuReunioes
                    control.Dock = DockStyle.Top
                    control.PopulateForm(UserHelper.AnoLectivoInteiro,
                                         Me.Entrada1.Filtro_Alterado.IDTurma)
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    Return control

                Case MenuProfessor.MenuItem.Diversos
                    Dim control As New MenuDiversos
                    control.Dock = DockStyle.Top
                    control.PopulateForm()
                    allControls.Add(item, control)
                    Me.pnlContent.Controls.Add(control)
                    Return control

                Case MenuProfessor.MenuItem.EstatutoAluno
                    If Me.Entrada1.Filtro_Alterado.IDDisciplina = 0 Then
                        MyMsg.W("Não seleccionou a Turma/Disciplina.")
                        Return Nothing
                    End If

                    Dim control As New MenuEstatutoAluno
                    control.Dock = DockStyle.Top
                    control.idDisciplina = Me.Entrada1.Filtro_Alterado.IDDisciplina
                    control.idProfessor = Me.Entrada1.Filtro_Alterado.IDProfessor
                    control.idOfertaTurno = Me.Entrada1.Filtro_Alterado.IDOfertaTurno
                    control.idTurma = Me.Entrada1.Filtro_Alterado.IDTurma
                    ' populate it
                    control.PopulateForm()
                    ' add to in memory list
                    allControls.Add(item, control)
                    'add to main panel
                    Me.pnlContent.Controls.Add(control)
                    AddHandler control.AlunoSelecionadoChanged, AddressOf HandleAlunoSelecionadoChanged
                    ' The handler is attached before the first record is selected, so the first
                    ' pupil's data reaches the shared pupil panel.
                    control.SeleccaoAluno1.ColocaSeleccaoNoPrimeiroRegisto()
                    Me.Entrada1.AlunoSeleccionado5.Visible = True
                    Return control

                Case MenuProfessor.MenuItem.Email
                    If Me.Entrada1.Filtro_Alterado.IDDisciplina = 0 Then
                        MyMsg.W("Não seleccionou a Turma/Disciplina.")
                        Return Nothing
                    End If

                    Dim control As New MenuEmails
                    control.Dock = DockStyle.Top
                    control.idDisciplina = Me.Entrada1.Filtro_Alterado.IDDisciplina
                    control.idProfessor = Me.Entrada1.Filtro_Alterado.IDProfessor
                    control.idOfertaTurno = Me.Entrada1.Filtro_Alterado.IDOfertaTurno
                    control.idTurma = Me.Entrada1.Filtro_Alterado.IDTurma
                    ' populate it
                    control.PopulateForm()
                    ' add to in memory list
                    allControls.Add(item, control)
                    'add to main panel
                    Me.pnlContent.Controls.Add(control)
                    ' E-mail has no single pupil context, so the pupil panel is hidden.
                    Me.Entrada1.AlunoSeleccionado5.Visible = False
                    Return control

                Case MenuProfessor.MenuItem.ExameRecuperacao
                    Dim control As New MenuEpocaRecuperacao
                    control.Dock = DockStyle.Top
                    control.PopulateForm()
                    allControls.Add(item, control)
                    'add to main panel
                    Me.pnlContent.Controls.Add(control)
                    Return control

            End Select
        End If

        ' Reached only for menu items that no Case above handles.
        Return Nothing
    End Function

    Private Sub PreencheVersaoAnoLectivoSite()
        Dim versaoPrograma = Utils.ConstroiVersaoDoPrograma(My.Application.Info.Version.Major, My.Application.Info.Version.Minor, True)
        ' The window title shows the program version, the school year and the active period. It is
        ' refreshed when the active school year changes.
        Me.Text = "TelsaTra (" & versaoPrograma & ") - " & UserHelper.AnoLectivoTexto & " (" & UserHelper.AnoLectivoPeriodoActivoTexto & ")"
    End Sub

    ''' <summary>
    ''' Shared handler for all pupil selection events. It loads the chosen entity into Entrada1's
    ''' pupil panel and shows the panel.
    ''' </summary>
    Private Sub HandleAlunoSelecionadoChanged(ByVal Aluno As RecorrenteService.Entidade)
        Me.Entrada1.AlunoSeleccionado5.Aluno_Entidade = Aluno
        Me.Entrada1.AlunoSeleccionado5.LoadForm_Mine()
        Me.Entrada1.AlunoSeleccionado5.Visible = True
    End Sub

    Private Sub HandleEscondeDadosAluno()
        Me.Entrada1.AlunoSeleccionado5.Visible = False
    End Sub

    ''' <summary>
    ''' Uses the session id as the identity, the same session that the constructor clears on the
    ''' bus.
    ''' </summary>
    Public ReadOnly Property Identity1 As String Implements GalmelioMais.Core.Bus.IInstance.Identity
        Get
            Return Me.SessionId
        End Get
    End Property


    Public Sub React(message As TelsaTra.BusMessages.AlteraAnoLectivoActivo) Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.AlteraAnoLectivoActivo).React
        PreencheVersaoAnoLectivoSite()
        ' The title is refreshed before ReiniciaSessao redirects to the page again.
        ReiniciaSessao()
    End Sub

    Public Sub React(message As TelsaTra.BusMessages.AlteraConfiguracoes) Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.AlteraConfiguracoes).React
        ReiniciaSessao()
    End Sub

    ''' <summary>
    ''' Clears the cache and builds the Diversos control, then redirects to this page, keeping the
    ''' extension of the current URL. Controls already in pnlContent are not removed here.
    ''' </summary>
    Private Sub ReiniciaSessao()
        'clear all controls from memory (they were created with data from previous school year and period)
        allControls.Clear()
        ' re-create the initial interface
        GetControlFromPanel(MenuProfessor.MenuItem.Diversos)
        Dim pedacos() As String
        ' The last piece after splitting on dots is the extension. For example, "/site/Pagina.abc"
        ' gives "abc", so the redirect goes to "Inicial.abc".
        pedacos = Split(System.Web.HttpContext.Current.Request.Url.AbsolutePath, ".")
        Me.Context.Redirect("Inicial." & pedacos(UBound(pedacos)))
    End Sub

    Public Sub React1(message As TelsaTra.BusMessages.VisualizarMenuAdministrativo) Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.VisualizarMenuAdministrativo).React
        ' Switching to the administrative view drops every teaching menu control and hides the
        ' teacher entry area. React2 reverses the visibility.
        Me.pnlContent.Controls.Clear()
        allControls.Clear()
        Me.Entrada1.EntradaProfessor5.Visible = False
    End Sub

    Public Sub React2(message As TelsaTra.BusMessages.VisualizarMenuDocente) Implements GalmelioMais.Core.Bus.IHandle(Of TelsaTra.BusMessages.VisualizarMenuDocente).React
        Me.pnlContent.Controls.Clear()
        allControls.Clear()
        Me.Entrada1.EntradaProfessor5.Visible = True
    End Sub

    ''' <summary>
    ''' When the target changes in Entrada1, the cached controls no longer match the filter. They
    ''' are dropped, and the initial menu is clicked again so it is rebuilt with the new selection.
    ''' </summary>
    Private Sub Entrada1_AlvoAlterado1() Handles Entrada1.AlvoAlterado
        If Not Me.pnlContent Is Nothing Then
            Me.pnlContent.Controls.Clear()
            allControls.Clear()
            Me.Entrada1.MenuProfessor3.DesmarcaLabels()
            Me.Entrada1.MenuProfessor3.ClicaBotaoInicial()
        End If
    End Sub

    Private Sub Entrada1_MenuClicked1(item As MenuProfessor.MenuItem) Handles Entrada1.MenuClicked
        GetControlFromPanel(item)
    End Sub

    Private Sub Entrada1_VaiSairDoPrograma() Handles Entrada1.VaiSairDoPrograma
        ' Each control in the panel is disposed before the program is left. The cache still holds
        ' references to them.
        For Each c As Control In Me.pnlContent.Controls
            c.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' A class id of 0 or more opens normal summaries. A negative id is taken as a group of joint
    ''' classes and passed unchanged as idGrupoAulaConjunta.
    ''' </summary>
    Private Function ActivaMenuSumario(item As MenuProfessor.MenuItem) As UserControl
        If Me.Entrada1.Filtro_Alterado.IDTurma >= 0 Then
            Dim idProfessor = Me.Entrada1.Filtro_Alterado.IDProfessor
            ' When no professor is chosen, the reporting professor is used instead. This fallback
            ' applies only to the normal summaries branch.
            If idProfessor = 0 Then idProfessor = ReportingHelper.Reporting_FK_Professor

            Dim control As New MenuSumarios
            control.Dock = DockStyle.Top
            ' The last argument combines discipline and shift. For example, IDDisciplina 12 and
            ' IDOfertaTurno 3 give "12#3".
            control.PopulateForm(idProfessor,
                                 Me.Entrada1.Filtro_Alterado.IDTurma,
                                 Me.Entrada1.Filtro_Alterado.IDDisciplina,
                                 Me.Entrada1.Filtro_Alterado.IDDisciplina & "#" & Me.Entrada1.Filtro_Alterado.IDOfertaTurno)


            ' aluno
            AddHandler control.AlunoSeleccionadoChanged, AddressOf HandleAlunoSelecionadoChanged
            '  end aluno

            allControls.Add(item, control)
            Me.pnlContent.Controls.Add(control)
            Return control
        Else
            Dim control As New MenuSumariosAulasConjuntas
            control.Dock = DockStyle.Top
            ' This branch uses the filter's professor id directly, even when it is 0.
            control.idProfessor = Me.Entrada1.Filtro_Alterado.IDProfessor
            control.idGrupoAulaConjunta = Me.Entrada1.Filtro_Alterado.IDTurma

            ' aluno
            AddHandler control.AlunoSeleccionadoChanged, AddressOf HandleAlunoSelecionadoChanged
            '  end aluno


            control.PopulateForm()
            allControls.Add(item, control)
            Me.pnlContent.Controls.Add(control)
            Return control
        End If
    End Function

End Class
