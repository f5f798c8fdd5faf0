''' <summary>
''' Fills a combo with months from the table passed to PopulateForm, then on print checks that one
''' is chosen, closes itself and raises PodeImprimir with the chosen PK_Mes value and its shown
''' name.
''' </summary>
Public Class EscolherMes
    Inherits GalmelioMais.Core.Web.FormBase


    Public Event PodeImprimir(ByVal IDMes As Integer, ByVal NomeMes As String)

    Private _DT_Meses As DataTable

    Public Sub PopulateForm(dtMeses As DataTable)
        _DT_Meses = dtMeses


        Gui.FillCombo(cmbNomeMes, _DT_Meses, "Mes", "PK_Mes")
        ' Starts with no choice so that the print check forces the user to pick one.
        cmbNomeMes.SelectedItem = Nothing
    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Dispose()
        Close()
    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click

        ' terá que indicar um mês
        If cmbNomeMes.SelectedItem Is Nothing Then
            MyMsg.W("Não indicou o Mês.")
            cmbNomeMes.Focus()

            Exit Sub
        End If

        ' Both values are read before Dispose and Close, so the event uses locals rather than the
        ' closed combo.
        Dim mes = cmbNomeMes.SelectedValue
        Dim nomeMes = cmbNomeMes.GetItemText(cmbNomeMes.SelectedItem)
        Dispose()
        Close()

        'informamos o form pai que pode fazer a impressão

        RaiseEvent PodeImprimir(mes, nomeMes)

    End Sub
End Class
