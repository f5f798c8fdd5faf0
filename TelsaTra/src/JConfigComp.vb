' Small picker form with three radio buttons. Checking one closes and disposes the form, then
' raises PassaIDGrupo with that button's group constant, so a listener receives the chosen group
' id.
Imports Gizmox.WebGUI.Forms
Imports GalmelioMais.Core.Web.WebGui


Public Class JConfigComp
    Delegate Sub PassaIDGrupoEventHandler(ByVal idGrupo As Integer)

    Event PassaIDGrupo As PassaIDGrupoEventHandler

    Private Sub rbtLEGeral1011_CheckedChanged(sender As Object, e As EventArgs) Handles rbtLEGeral1011.CheckedChanged
        ' Close and Dispose run before the event is raised, so handlers execute after this form is
        ' already gone.
        Me.Close()
        Me.Dispose()
        RaiseEvent PassaIDGrupo(Constantes.GRUPOS.L_E_Geral_10_11)
    End Sub
    Private Sub rbtEsp1011_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEsp1011.CheckedChanged
        Me.Close()
        Me.Dispose()
        RaiseEvent PassaIDGrupo(Constantes.GRUPOS.L_E_Espec_10_11)
    End Sub

    Private Sub rbtEsp12_CheckedChanged(sender As Object, e As EventArgs) Handles rbtEsp12.CheckedChanged
        Me.Close()
        Me.Dispose()
        RaiseEvent PassaIDGrupo(Constantes.GRUPOS.L_E_Espec_12)
    End Sub



End Class
