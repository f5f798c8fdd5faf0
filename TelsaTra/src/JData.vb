''' <summary>
''' Date-entry form: PopulateForm must run first, storing the label used in warnings, the starting
''' text and whether a date is required, and hiding cmdApagar when it is. On OK, a required field
''' that is blank or still shows the "__-__-____" mask gets a warning and the form stays open. An
''' optional blank field yields the mask itself, and any other text must pass
''' Utils.ValidaDatasCaixas. Once a value is accepted, the form closes and disposes itself before
''' NovaData is raised, so handlers run after disposal. cmdApagar writes the mask and then reuses
''' the OK path.
''' </summary>
Public Class JData
    Inherits GalmelioMais.Core.Web.FormBase

    Dim _ValorData As String
    Dim _NomeLabel As String
    Dim _CampoObrigatorio As Boolean

    Public Event NovaData(data As String)

    Public Sub PopulateForm(NomeLabelMostraNoErro As String, ValorMostraEmData As String, DataObrigatoria As Boolean)

        _NomeLabel = NomeLabelMostraNoErro
        _ValorData = ValorMostraEmData
        _CampoObrigatorio = DataObrigatoria

        If _CampoObrigatorio Then cmdApagar.Visible = False

        txtData.Text = _ValorData
        txtData.Focus()

    End Sub

    Private Sub Panel1_Click(sender As Object, e As EventArgs)
        If _CampoObrigatorio = False Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If _CampoObrigatorio = True AndAlso (txtData.Text = "__-__-____" Or Trim(Replace(txtData.Text, "-", "")) = "" Or Trim(Replace(txtData.Text, "_", "")) = "") Then
            MyMsg.W("A data inserida para '" & _NomeLabel & "' é inválida !" & vbNewLine & "Formato da data : dd-mm-aaaa .")
        Else
            If txtData.Text = "__-__-____" Or Trim(Replace(txtData.Text, "-", "")) = "" Or Trim(Replace(txtData.Text, "_", "")) = "" And _CampoObrigatorio = False Then
                _ValorData = "__-__-____"
            Else
                If Utils.ValidaDatasCaixas("", txtData, False) = False Then
                    MyMsg.W("A data inserida para '" & _NomeLabel & "' é inválida !" & vbNewLine & "Formato da data : dd-mm-aaaa .")
                    Exit Sub
                End If
                _ValorData = txtData.Text
            End If

            Me.Close()
            Me.Dispose()
            RaiseEvent NovaData(_ValorData)
        End If
    End Sub

    Private Sub cmdApagar_Click(sender As Object, e As EventArgs) Handles cmdApagar.Click
        txtData.Text = "__-__-____"
        cmdOK.PerformClick()
    End Sub

End Class
