' Form that creates an exam room: saving checks the designation and capacity text, rejects a
' designation the service reports as existing, stores the room through GestaoSalasService, then
' closes and raises PassaSala with the stored room.
Imports RecorrenteService.Services

Public Class JAddSala
    Event PassaSala(ByVal sala As TelsaTraDAL.DAL.SalaParaExame)

    Private sSala As New GestaoSalasService

    Private dirtyWarning As New WarningOnDirty

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtGravar.Click
        ' A blank or whitespace-only designation exits without any message.
        If Trim(Me.txtDesignacao.Text) = "" Then Exit Sub
        If Not Me.txtLutacao.Text = "" Then
            ' The rounded absolute value must not exceed Integer.MaxValue, which keeps the CInt
            ' conversion below within range.
            If Not IsNumeric(Me.txtLutacao.Text) OrElse Math.Abs(Math.Round(New UtilService().CDouble(Me.txtLutacao.Text))) > Integer.MaxValue Then
                MyMsg.W("A lotação tem que ser um valor inteiro.")
                Exit Sub
            End If
        End If
        If sSala.VerificaSeSalaJaExiste(Me.txtDesignacao.Text) = True Then
            MyMsg.W("Já existe uma sala com esta designação.")
            ' The designation is cleared so the user must type a new one.
            Me.txtDesignacao.Text = ""
            Exit Sub
        End If
        Dim nsala As New TelsaTraDAL.DAL.SalaParaExame
        nsala.Designacao = Trim(Me.txtDesignacao.Text)
        nsala.Lutacao = CInt(New UtilService().CDouble(Me.txtLutacao.Text))
        nsala.Disponivel = Me.ckbDisponivel.Checked
        Dim sala As TelsaTraDAL.DAL.SalaParaExame = sSala.GuardaSala(nsala)
        Me.Close()
        Me.Dispose()
        ' Raised after Close and Dispose, so handlers receive the room returned by GuardaSala once
        ' the form is gone.
        RaiseEvent PassaSala(sala)
    End Sub

    Private Sub JAddSala_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Registers the save button and the whole form with the dirty-state warning.
        Me.dirtyWarning.SetWarningsToEnableTo(True)
        Me.dirtyWarning.SetWarningControl(Me.BtGravar)
        Me.dirtyWarning.SetControlsToHandlerWhenDirty(New Control() {Me})

    End Sub

End Class
