''' <summary>
''' Dialog that picks the current or next school year plus class, signature and overdue-module
''' options, then closes, reports the choices once through SelecionouOpcoes and detaches every
''' subscriber.
''' </summary>
Public Class JEscolhe_AnoParaRenovacao
    Inherits GalmelioMais.Core.Web.FormBase

    Public Event SelecionouOpcoes(ano As Integer, todaATurma As Boolean, assinatura As String, incluirModulosEmAtraso As Boolean)

    Private Sub JEscolhe_Periodo_Estatistica_PDFouDOC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The current year is the default, so saving without changes reports the current year.
        rbtAnoCorrente.Checked = True
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs)
        ' Closes without raising SelecionouOpcoes, then still clears subscribers.
        Me.Close()
        Me.Dispose()
        DisposeHandlers()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' When the current-year option is unchecked, the year is one past the current one: a value
        ' of N yields N + 1.
        Dim ano = If(rbtAnoCorrente.Checked, UserHelper.AnoLectivoInteiro, UserHelper.AnoLectivoInteiro + 1)
        Me.Close()
        Me.Dispose()

        RaiseEvent SelecionouOpcoes(ano, ckbTurmaToda.Checked, txtAssinatura.Text, ckbModulos.Checked)
        DisposeHandlers()
    End Sub

    Private Sub DisposeHandlers()
        If SelecionouOpcoesEvent IsNot Nothing Then
            ' Removes each delegate from the event's invocation list one by one; with no
            ' subscribers the backing field is Nothing and nothing runs.
            For Each d As SelecionouOpcoesEventHandler In SelecionouOpcoesEvent.GetInvocationList()
                RemoveHandler SelecionouOpcoes, d
            Next
        End If
    End Sub

End Class
