''' <summary>
''' Edits an alinea record in a form and saves it through AlineasService. PopulateForm must run
''' before saving, because btGuardar_Click writes into the alinea field, which is Nothing until
''' then. On save, a missing value puts an error message into the textbox itself and turns its label
''' red. Entering that field clears the message and turns the label blue. A successful AddAlinea
''' closes the form and raises NovaAlinea. dirtyWarning is set up on Load and paused while
''' PopulateForm fills the fields.
''' </summary>
Public Class JAddAlinea

    Dim sAlinea As New RecorrenteService.Services.AlineasService
    'WarningOnDirty
    Private dirtyWarning As New WarningOnDirty
    Dim alinea As TelsaTraDAL.DAL.Alinea

#Region "OnEvents"
    Public Event NovaAlinea()
#End Region

#Region "Public"
    ''' <summary>
    ''' Reencher o formulario com a info de uma alinea
    ''' </summary>
    ''' <param name="aliena"></param>
    ''' <remarks></remarks>
    Public Sub PopulateForm(aliena As TelsaTraDAL.DAL.Alinea)
        ' Warnings are off while the fields are filled from code, and they are switched back on
        ' once both are set.
        dirtyWarning.SetWarningsToEnableTo(False)
        dirtyWarning.SetOriginalWarningControlTemplate()
        alinea = aliena
        txtSigla.Text = aliena.Sigla
        txtDescricao.Text = aliena.Descricao

        dirtyWarning.SetWarningsToEnableTo(True)
    End Sub
#End Region

#Region "Private"

    Private Sub btFechar_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

  
    Private Sub btGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btGuardar.Click
        ' Error messages are kept as the field's text, so a field still showing an earlier message
        ' fails the check too. Sigla is checked first, so each click shows at most one error.
        If Trim(txtSigla.Text) = "" OrElse txtSigla.Text = "Não introduziu uma sigla." OrElse txtSigla.Text = "Já existe uma alínea com esta sigla." Then
            txtSigla.Text = "Não introduziu uma sigla."
            lblSigla.ForeColor = Color.Red
        ElseIf Trim(txtDescricao.Text) = "" OrElse txtDescricao.Text = "Não introduziu uma descrição." Then
            txtDescricao.Text = "Não introduziu uma descrição."
            lblDescricao.ForeColor = Color.Red
        Else
            alinea.Sigla = txtSigla.Text
            alinea.Descricao = txtDescricao.Text
            ' A Nothing result is shown as a duplicate-sigla error, and the form stays open.
            If sAlinea.AddAlinea(alinea) Is Nothing Then
                txtSigla.Text = "Já existe uma alínea com esta sigla."
                lblSigla.ForeColor = Color.Red
            Else
                Me.Close()
                Me.Dispose()
                ' Handlers run after the form is already closed and disposed.
                RaiseEvent NovaAlinea()
            End If

        End If
    End Sub

    Private Sub txtSigla_Enter(sender As System.Object, e As System.EventArgs) Handles txtSigla.Enter
        ' Only the two placeholder messages are cleared; any text the user typed is kept.
        If txtSigla.Text = "Não introduziu uma sigla." Then
            txtSigla.Text = ""
        End If

        If txtSigla.Text = "Já existe uma alínea com esta sigla." Then
            txtSigla.Text = ""
        End If
        lblSigla.ForeColor = Color.Blue
    End Sub

    Private Sub txtDescricao_Enter(sender As System.Object, e As System.EventArgs) Handles txtDescricao.Enter
        If txtDescricao.Text = "Não introduziu uma descrição." Then
            txtDescricao.Text = ""
        End If
        lblDescricao.ForeColor = Color.Blue
    End Sub



    ''' <summary>
    ''' The warning is tied to btGuardar and watches every control on this form.
    ''' </summary>
    Private Sub JAddAlinea_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        dirtyWarning.SetWarningCostumeTemplate("AlertGravarComTexto")
        dirtyWarning.SetWarningControl(btGuardar)
        dirtyWarning.SetControlsToHandlerWhenDirty(Me)
    End Sub
#End Region
End Class
