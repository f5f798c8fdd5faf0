' Builds a two-row navigation menu: clicking an area label in the top row (FlowLayoutPanel2) shows
' that area's subset of labels in the lower row (FlowLayoutPanel1). Lower-row clicks are
' highlighted and passed out through MenuClicked. PopulateForm must run first: it sets widths,
' stores each label's MenuItem in its Tag, attaches the click handlers and applies role-based
' defaults. Both click handlers read the MenuItem back from the Tag. The top-row update-errors
' label does not switch area; instead it sends the stored error file to PGenericoFicheiro1 as a
' Word document.
Imports GalmelioMais.Core.Web
Imports Gizmox.WebGUI.Forms
Imports System.Drawing
Imports System.IO
Imports RecorrenteService.Services

Public Class MenuProfessor
    Inherits UserControlBase

    ''' <summary>
    ''' One enum serves both rows: the top-row values AreaDocente, AreaAdministrativa and
    ''' ErrosActualizacao share it with the lower-row entries, and each value travels through a
    ''' label's Tag.
    ''' </summary>
    Public Enum MenuItem
        AreaDocente
        AreaAdministrativa
        ErrosActualizacao
        Alunos
        Eventos
        Inicial
        Cursos
        Turmas
        Sumarios
        Avaliacoes
        Reunioes
        EstatutoAluno
        Email
        Diversos
        ExameRecuperacao
        Sair
    End Enum

    ''' <summary>
    ''' Raised only by lower-row clicks and by ClicaBotaoInicial; top-row clicks are handled
    ''' entirely inside MenuClickedCima.
    ''' </summary>
    Public Event MenuClicked(ByVal item As MenuItem)

    Private NotSelectedColorForTabCima As Color = Color.DarkGray
    Private NotSelectedColorForTextCima As Color = Color.Black
    Private SelectedColorForTextCima As Color = Color.White
    Private SelectedColorForTabCima As Color = Color.Gray

    ''' <summary>
    ''' Both lower-row tab colours are Transparent, so selection is shown only by the text colour
    ''' changing from LightSteelBlue to Black.
    ''' </summary>
    Private NotSelectedColorForTab As Color = Color.Transparent
    Private NotSelectedColorForText As Color = Color.LightSteelBlue
    Private SelectedColorForText As Color = Color.Black
    Private SelectedColorForTab As Color = Color.Transparent
    ''' <summary>
    ''' Set by MostraEscondeBotoes; an empty value keeps the errors label hidden, and
    ''' MenuClickedCima passes this path to the file viewer.
    ''' </summary>
    Private CaminhoFicheiroErro As String = ""

    ''' <summary>
    ''' Resets every label in the lower panel, hidden ones included, so a label never stays
    ''' highlighted after its area is switched away.
    ''' </summary>
    Public Sub DesmarcaLabels()
        Dim ctrl As Control

        For Each ctrl In FlowLayoutPanel1.Controls
            If TypeOf ctrl Is Label Then
                ctrl.BackColor = NotSelectedColorForTab
                ctrl.ForeColor = NotSelectedColorForText
            End If
        Next
    End Sub

    Private Sub SelectMe(ByVal lbl As Label)

        DesmarcaLabels()

        lbl.BackColor = SelectedColorForTab
        lbl.ForeColor = SelectedColorForText

    End Sub

    ''' <summary>
    ''' The errors label is an action, not an area, so it is never highlighted and its colours are
    ''' never reset; returning early keeps the current area highlighted.
    ''' </summary>
    Private Sub SelectMeCima(ByVal lbl As Label)
        If lbl.Name = lblErrosActualizacao.Name Then
            Exit Sub
        End If

        Dim ctrl As Control

        For Each ctrl In FlowLayoutPanel2.Controls
            If TypeOf ctrl Is Label AndAlso ctrl.Name <> lblErrosActualizacao.Name Then
                ctrl.BackColor = NotSelectedColorForTabCima
                ctrl.ForeColor = NotSelectedColorForTextCima
            End If
        Next

        lbl.BackColor = SelectedColorForTabCima
        lbl.ForeColor = SelectedColorForTextCima
    End Sub

    Private Sub LabelClickHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lbl As Label = TryCast(sender, Label)

        If lbl Is Nothing Then
            Exit Sub
        End If

        ' The Tag must already hold a MenuItem stored by PopulateForm.
        Dim item As MenuItem = CInt(lbl.Tag)

        ' The highlight is applied before the event is raised, so subscribers run with the new
        ' selection already in place.
        SelectMe(lbl)

        RaiseEvent MenuClicked(item)
    End Sub

    Private Sub MenuClickedCima(ByVal item As MenuItem)

        If item = MenuItem.ErrosActualizacao Then
            ' The wait cursor covers the file preparation. Exiting here leaves the lower row
            ' exactly as it was.
            Me.Cursor = Cursors.WaitCursor
            PGenericoFicheiro1.CaminhoFicheiro = CaminhoFicheiroErro
            PGenericoFicheiro1.TituloReport = IO.Path.GetFileName(CaminhoFicheiroErro)
            PGenericoFicheiro1.TipoDoc = GalmelioMais.Core.Shared.DownloadContentType.word
            PGenericoFicheiro1.Imprimir_CaminhoFicheiro()

            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Everything is hidden first and each area then re-shows its own subset; lbSair is hidden
        ' too and re-shown by both areas.
        For Each ctrl As Control In FlowLayoutPanel1.Controls
            ctrl.Visible = False
        Next

        Select Case item

            Case MenuItem.AreaDocente
                lblEventos.Visible = True
                LblInicial.Visible = True
                LblSumarios.Visible = True
                LblAvaliacoes.Visible = True
                LblActas.Visible = True
                lblEstatutoAluno.Visible = True
                lblEmails.Visible = True
                lbSair.Visible = True
                ' lbSair is sized per area (105 here, 154 in the administrative area) because
                ' SetLabelSizes does not set its width.
                lbSair.Width = 105
                Bus.Publish(New BusMessages.VisualizarMenuDocente(SessionId))
                Exit Select

            Case MenuItem.AreaAdministrativa
                lblAlunos.Visible = True
                LblCursos.Visible = True
                LblTurmas.Visible = True
                lblExameRecup.Visible = True
                lblDiversos.Visible = True
                lbSair.Visible = True
                lbSair.Width = 154

                ' Professor users who are not administrators lose Alunos, Cursos and Turmas, and
                ' see the recovery-exam label only when the service confirms they teach recovery
                ' exams.
                If (UserHelper.TipoUtilizadorProgramaProfessor AndAlso Not UserHelper.TipoUtilizadorProgramaAdministrador) Then
                    lblAlunos.Visible = False
                    LblCursos.Visible = False
                    LblTurmas.Visible = False

                    Dim lEhEpoca As Boolean = (New EpocasRecuperacaoService()).VerificaSeEDocenteDeExames(UserHelper.UtilizadorProgramaPKProfessor)
                    lblExameRecup.Visible = lEhEpoca
                End If

                ' This runs after the professor check. A non-administrator who is both professor
                ' and class director therefore ends with Alunos and the recovery-exam label
                ' visible, whatever the service returned.
                If (UserHelper.TipoUtilizadorProgramaDirectorTurma AndAlso Not UserHelper.TipoUtilizadorProgramaAdministrador) Then

                    lblAlunos.Visible = True
                    LblCursos.Visible = False
                    LblTurmas.Visible = False

                    lblExameRecup.Visible = True

                End If

                Bus.Publish(New BusMessages.VisualizarMenuAdministrativo(SessionId))

                Exit Select

        End Select
    End Sub

    Private Sub LabelClickHandlerCima(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lbl As Label = TryCast(sender, Label)

        If lbl Is Nothing Then
            Exit Sub
        End If

        Dim item As MenuItem = CInt(lbl.Tag)

        SelectMeCima(lbl)

        MenuClickedCima(item)
    End Sub

    ''' <summary>
    ''' Reproduces a user clicking Área Docente and then Inicial: highlight the top label, show the
    ''' teaching subset, highlight Inicial and raise MenuClicked.
    ''' </summary>
    Public Sub ClicaBotaoInicial()
        SelectMeCima(lblAreaDocente)
        MenuClickedCima(MenuItem.AreaDocente)
        SelectMe(LblInicial)
        RaiseEvent MenuClicked(MenuItem.Inicial)
    End Sub

    Private Sub SetLabelSizes()
        lblEventos.Width = 90
        LblInicial.Width = 90
        LblSumarios.Width = 121
        LblAvaliacoes.Width = 110
        LblActas.Width = 90
        lblEstatutoAluno.Width = 90
        lblEmails.Width = 90
        lblAlunos.Width = 140
        LblCursos.Width = 160
        lblExameRecup.Width = 160
        LblTurmas.Width = 140
        lblDiversos.Width = 140
    End Sub

    Public Sub PopulateForm()
        SetLabelSizes()

        lblAreaDocente.Tag = MenuItem.AreaDocente
        LblAreaAdministrativa.Tag = MenuItem.AreaAdministrativa
        lblErrosActualizacao.Tag = MenuItem.ErrosActualizacao

        lbSair.Tag = MenuItem.Sair
        lblEventos.Tag = MenuItem.Eventos
        LblInicial.Tag = MenuItem.Inicial
        LblSumarios.Tag = MenuItem.Sumarios
        LblAvaliacoes.Tag = MenuItem.Avaliacoes
        LblActas.Tag = MenuItem.Reunioes
        lblEstatutoAluno.Tag = MenuItem.EstatutoAluno
        lblEmails.Tag = MenuItem.Email

        lblAlunos.Tag = MenuItem.Alunos
        LblCursos.Tag = MenuItem.Cursos
        LblTurmas.Tag = MenuItem.Turmas
        lblDiversos.Tag = MenuItem.Diversos
        lblExameRecup.Tag = MenuItem.ExameRecuperacao

        Dim ctrl As Control

        ' Lower-panel labels route to LabelClickHandler and top-panel labels to
        ' LabelClickHandlerCima; the panel a label sits in decides its behaviour.
        For Each ctrl In FlowLayoutPanel1.Controls
            If TypeOf ctrl Is Label Then
                AddHandler ctrl.Click, AddressOf LabelClickHandler
            End If
        Next

        For Each ctrl In FlowLayoutPanel2.Controls
            If TypeOf ctrl Is Label Then
                AddHandler ctrl.Click, AddressOf LabelClickHandlerCima
            End If
        Next

        MostraEscondeBotoes

    End Sub

    Private Sub MostraEscondeBotoes()

        ' The errors label is shown only to administrator or services users, and only when Utils
        ' returns a non-empty file path.
        If UserHelper.TipoUtilizadorProgramaAdministrador Or UserHelper.TipoUtilizadorProgramaServicos Then
            CaminhoFicheiroErro = Utils.VerificaHouveErrosActualizacao
            lblErrosActualizacao.Visible = CaminhoFicheiroErro <> ""
        Else
            lblErrosActualizacao.Visible = False
        End If

        ' Administrator, services and accounting users start in the administrative area. Other
        ' users get no area selected here, and ClicaBotaoInicial can select the teaching area.
        If UserHelper.TipoUtilizadorProgramaAdministrador Or UserHelper.TipoUtilizadorProgramaServicos Or UserHelper.TipoUtilizadorProgramaContabilidade Then

            SelectMeCima(LblAreaAdministrativa)
            MenuClickedCima(MenuItem.AreaAdministrativa)

        End If
    End Sub


End Class
