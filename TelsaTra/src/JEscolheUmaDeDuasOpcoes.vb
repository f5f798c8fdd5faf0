' Shows a two-choice dialog: PopulateForm sets the upper-cased title, the message and the two
' option labels, and callers subscribe to OpcaoUm or OpcaoDois before showing it. Clicking an
' option label closes and disposes the form, raises the matching event, then detaches every
' subscriber from both events.
Imports Gizmox.WebGUI.Forms

Public Class JEscolheUmaDeDuasOpcoes


#Region "Events"

    Public Event OpcaoUm()
    Public Event OpcaoDois()

#End Region


    ''' <summary>
    ''' Opção um: chamará o evento OpcaoUm
    ''' Opção dois: chamará o evento OpcaoDois
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PopulateForm(ByVal titulo As String, mensagem As String, opcaoum As String, opcaodois As String)

        Me.Text = titulo.ToUpper()
        Me.lblmsg.Text = mensagem
        Me.lblopcaoum.Text = opcaoum
        Me.lblopcaodois.Text = opcaodois

    End Sub

    Private Sub lblopcaoum_Click(sender As Object, e As EventArgs) Handles lblopcaoum.Click

        Me.Close()
        Me.Dispose()

        ' Raised before DisposeHandlers, so the subscribers run once before they are detached.
        RaiseEvent OpcaoUm()

        DisposeHandlers()

    End Sub

    Private Sub lblopcaodois_Click(sender As Object, e As EventArgs) Handles lblopcaodois.Click

        Me.Close()
        Me.Dispose()

        RaiseEvent OpcaoDois()

        DisposeHandlers()

    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs)

        Me.Close()
        Me.Dispose()

        DisposeHandlers()

    End Sub

    ''' <summary>
    ''' Walks each event's invocation list and removes every delegate, so the form keeps no
    ''' reference to the caller's actions; a Nothing field means no subscribers and is skipped.
    ''' </summary>
    Private Sub DisposeHandlers()

        ' Remove existing subscribers
        If Not OpcaoUmEvent Is Nothing Then
            For Each d As [Delegate] In OpcaoUmEvent.GetInvocationList
                RemoveHandler OpcaoUm, CType(d, OpcaoUmEventHandler)
            Next
        End If

        If Not OpcaoDoisEvent Is Nothing Then
            For Each d As [Delegate] In OpcaoDoisEvent.GetInvocationList
                RemoveHandler OpcaoDois, CType(d, OpcaoDoisEventHandler)
            Next
        End If

    End Sub

End Class
