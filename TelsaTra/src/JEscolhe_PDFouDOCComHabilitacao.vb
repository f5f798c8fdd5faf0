' Dialog that asks for a download format and, through the embedded enrolment chooser, an
' enrolment. PopulateForm fills the chooser and hides its panel, shrinking the form, when the
' student has fewer than two enrolments. Saving reads the choices, closes the form, raises
' SelecionouOpcoes with type, extension and enrolment key, then detaches every listener.
Imports GalmelioMais.Core
Imports TelsaTraDAL.DAL
Public Class JEscolhe_PDFouDOCComHabilitacao
    Inherits GalmelioMais.Core.Web.FormBase

    Public Event SelecionouOpcoes(ByVal tipo As GalmelioMais.Core.Shared.DownloadContentType, ByVal extensao As String, ByVal idHablitacao As Integer)

    Private _habilOculto As Boolean = False

    Public Sub PopulateForm(ByVal idAluno As Integer, ByVal idHabilitacao As Integer)
        rbtPDF.Checked = True
        Me.ctrHabil.PopulateForm(idAluno, idHabilitacao)
        ' The height is restored before the panel is judged again, so repeated calls never shrink
        ' the form twice.
        If _habilOculto Then
            pnlHabil.Visible = True
            Me.Height = Me.Height + pnlHabil.Height
            _habilOculto = False
        End If
        If ctrHabil.TemMultiplasHabilitacoes = False Then
            pnlHabil.Visible = False
            Me.Height = Me.Height - pnlHabil.Height
            _habilOculto = True
        End If
    End Sub

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim tipoDownload As [Shared].DownloadContentType
        Dim extensao As String = ""
        Dim idHabilitacao As Integer

        ' Select Case True takes the first checked button; if neither is checked the type keeps
        ' its default and the extension stays empty.
        Select Case True
            Case rbtPDF.Checked : tipoDownload = [Shared].DownloadContentType.PDF : extensao = ".pdf"
            Case rbtDoc.Checked : tipoDownload = [Shared].DownloadContentType.WORD : extensao = ".doc"
        End Select

        ' The key is read before Close and Dispose, so handlers receive values captured while the
        ' form was still open.
        idHabilitacao = ctrHabil.GetIdHabilitacaoSelecionada

        Me.Close()
        Me.Dispose()
        RaiseEvent SelecionouOpcoes(tipoDownload, extensao, idHabilitacao)
        DisposeHandlers()

    End Sub

    Private Sub DisposeHandlers()
        ' SelecionouOpcoesEvent is the delegate field Visual Basic creates for the event; removing
        ' each listener stops this form holding references to subscribers.
        If SelecionouOpcoesEvent IsNot Nothing Then
            ' Unregister each listener
            Dim listeners() As [Delegate] = SelecionouOpcoesEvent.GetInvocationList()
            For I As Integer = 0 To listeners.Length - 1
                Dim Handler As SelecionouOpcoesEventHandler = listeners(I)
                RemoveHandler SelecionouOpcoes, Handler
            Next
        End If
    End Sub

End Class
