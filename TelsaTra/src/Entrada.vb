' Hosts a teacher menu, a class/subject selector and a selected-student panel, passing their
' activity up to the containing page as events. Menu clicks toggle the student panel and are
' forwarded, except the exit item, which logs the user out. Selector changes are copied into the
' shared Filtro_Alterado object and into the reporting keys. PopulateForm must run first: it fills
' the header and child controls, sets visibility by user type and registers on the message bus.
Imports System.Web
Imports GalmelioMais.Core.Bus
Imports TelsaTra.BusMessages

Public Class Entrada
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements GalmelioMais.Core.Bus.IHandle(Of AlteraNomeFotoAluno)

    Public Event MenuClicked(item As MenuProfessor.MenuItem)
    Public Event AlvoAlterado()
    Event VaiSairDoPrograma()
    Public Property Filtro_Alterado As New FiltroGeral

    ''' <summary>
    ''' VaiSairDoPrograma is raised before anything is cleared, so its handlers still see the
    ''' session and cache. The exit is recorded only when the access-control key is nonzero.
    ''' </summary>
    Private Sub SaiDoPrograma()
        RaiseEvent VaiSairDoPrograma()

        HttpContext.Current.Cache.Remove(UserHelper.NomeTipoUtilizadorPrograma)
        HttpContext.Current.Cache.Remove(Session.SessionID)
        If UserHelper.ControloAcessoPKControloAcesso <> 0 Then
            Dim u As New RecorrenteService.UtilizadorService
            u.GravaRegistoSaidaUtilizador(UserHelper.ControloAcessoPKControloAcesso)
        End If
        Session.IsLoggedOn = False
        System.Web.Security.FormsAuthentication.SignOut()
        HttpContext.Current.Session.Contents.RemoveAll()
        HttpContext.Current.Session.Clear()
        ' Set after the clear so this flag survives the logout.
        HttpContext.Current.Session("MyUserLoggedOff") = True
        Context.Arguments.Clear()
    End Sub


    ''' <summary>
    ''' Sair logs out and returns without raising MenuClicked. The four listed items hide the
    ''' student panel, any other item shows it, and the item is then forwarded.
    ''' </summary>
    Private Sub MenuProfessor3_MenuClicked(item As MenuProfessor.MenuItem) Handles MenuProfessor3.MenuClicked
        Select Case item
            Case MenuProfessor.MenuItem.Sair
                SaiDoPrograma()
                Return
            Case MenuProfessor.MenuItem.Inicial, MenuProfessor.MenuItem.Cursos, MenuProfessor.MenuItem.Reunioes, MenuProfessor.MenuItem.Diversos
                AlunoSeleccionado5.Visible = False
            Case Else
                AlunoSeleccionado5.Visible = True
        End Select

        RaiseEvent MenuClicked(item)
    End Sub


    ''' <summary>
    ''' Updates the existing Filtro_Alterado instance field by field, so code holding a reference to
    ''' it sees the new selection.
    ''' </summary>
    Private Sub EntradaProfessor5_AlvoAlterado(alvo As FiltroGeral) Handles EntradaProfessor5.AlvoAlterado
        Filtro_Alterado.IDDisciplina = alvo.IDDisciplina
        Filtro_Alterado.IDTurma = alvo.IDTurma
        Filtro_Alterado.IDProfessor = alvo.IDProfessor
        Filtro_Alterado.IDOfertaTurno = alvo.IDOfertaTurno

        ReportingHelper.Reporting_FK_Disciplina = alvo.IDDisciplina
        ReportingHelper.Reporting_FK_OfertaTurno = alvo.IDOfertaTurno
        ReportingHelper.Reporting_FK_Turma = alvo.IDTurma
        ReportingHelper.Reporting_FK_Turma = alvo.IDTurma
        ReportingHelper.Reporting_FK_Professor = alvo.IDProfessor

        AlunoSeleccionado5.Visible = False 'Esconde o aluno caso tenha sido trocado de professor

        RaiseEvent AlvoAlterado()
    End Sub


    ''' <summary>
    ''' The bus identity is the session id, so the registration is tied to one user session.
    ''' </summary>
    Public ReadOnly Property Identity As String Implements GalmelioMais.Core.Bus.IInstance.Identity
        Get
            Return SessionId
        End Get
    End Property

    ''' <summary>
    ''' The message content is not read; any such message just shows the student panel again.
    ''' </summary>
    Public Sub React(message As AlteraNomeFotoAluno) Implements GalmelioMais.Core.Bus.IHandle(Of AlteraNomeFotoAluno).React
        AlunoSeleccionado5.Visible = True
    End Sub

    Public Sub PopulateForm()
        PbLogo.BackgroundImage = MyResources.GetImage(MyResourcesImages.LogoHeader)
        LblNomeEscola.Text = UserHelper.EscolaNomeEscola
        LblAnoLetivo.Text = "Ano Letivo " & UserHelper.AnoLectivoTexto &
                            " - " & UserHelper.AnoLectivoPeriodoActivoTexto

        EntradaProfessor5.PopulateForm()
        MenuProfessor3.PopulateForm()
        AlunoSeleccionado5.LoadForm_Mine()

        ' Select Case True takes the first flag that is true. Accounting hides the teacher area,
        ' administrators and services see the selector only if they are also teachers, and
        ' everyone else sees it.
        Select Case True
            Case UserHelper.TipoUtilizadorProgramaContabilidade
                MenuProfessor3.lblAreaDocente.Visible = False
                EntradaProfessor5.Visible = False

            Case UserHelper.TipoUtilizadorProgramaAdministrador, UserHelper.TipoUtilizadorProgramaServicos
                EntradaProfessor5.Visible = UserHelper.TipoUtilizadorProgramaProfessor

            Case Else
                EntradaProfessor5.Visible = True
        End Select

        ' Messages reach this control only after this call.
        Bus.Register(Of BusMessages.AlteraNomeFotoAluno)(Me)
    End Sub

End Class

''' <summary>
''' Holds the four selection IDs, each 0 until set.
''' </summary>
Public Class FiltroGeral
    Public IDProfessor As Integer
    Public IDTurma As Integer
    Public IDDisciplina As Integer
    Public IDOfertaTurno As Integer
End Class
