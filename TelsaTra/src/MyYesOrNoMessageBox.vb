' A yes/no dialog whose title, text and two button events are set by the caller. Each button
' closes and disposes the form, raises its own event, then detaches every subscriber from both
' events.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Extensions

Public Class MyYesOrNoMessageBox


    <System.ComponentModel.Browsable(False)>
    Public WriteOnly Property _TituloMensagem As String
        Set(value As String)
            ' The title shows in upper case, so "Aviso" becomes "AVISO".
            Me.Text = value.ToUpper()
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    Public WriteOnly Property _ConteudoMensagem As String
        Set(value As String)
            txtMsg.Text = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)>
    Public WriteOnly Property _MostraBotaoFechar As Boolean
        Set(value As Boolean)

        End Set
    End Property

    Public Event BotaoNaoClicked()
    Public Event BotaoSimClicked()

    Private Sub BtNao_Click(sender As Object, e As EventArgs) Handles BtNao.Click
        Me.Close()
        Me.Dispose()
        RaiseEvent BotaoNaoClicked()
        DisposeHandlers()
    End Sub

    Private Sub BtSim_Click(sender As Object, e As EventArgs) Handles BtSim.Click
        Me.Close()
        Me.Dispose()
        RaiseEvent BotaoSimClicked()
        DisposeHandlers()
    End Sub

    Private Sub DisposeHandlers()
        ' BotaoNaoClickedEvent is the delegate field that Visual Basic creates for the event.
        ' Walking its invocation list and removing each handler leaves both events empty, so the
        ' form no longer holds subscribers after it closes.
        If Not BotaoNaoClickedEvent Is Nothing Then
            For Each handler As BotaoNaoClickedEventHandler In BotaoNaoClickedEvent.GetInvocationList
                RemoveHandler BotaoNaoClicked, handler
            Next
        End If

        If Not BotaoSimClickedEvent Is Nothing Then
            For Each handler As BotaoSimClickedEventHandler In BotaoSimClickedEvent.GetInvocationList
                RemoveHandler BotaoSimClicked, handler
            Next
        End If
    End Sub

End Class
