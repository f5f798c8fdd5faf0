''' <summary>
''' Dialog for picking period 1, 2 or 3: PopulateForm preselects the active period, and the print
''' button closes the form and raises PeriodoEscolhido with the checked period's number.
''' </summary>
Public Class JEscolhe_Periodo
    Inherits GalmelioMais.Core.Web.FormBase

    Public Event PeriodoEscolhido(idPeriodo As Integer)

    Public Sub PopulateForm()
        ' Any value other than 1 to 3 leaves every button unchanged.
        Select Case UserHelper.AnoLectivoPeriodoActivo
            Case 1
                rbt1P.Checked = True
            Case 2
                rbt2P.Checked = True
            Case 3
                rbt3P.Checked = True
        End Select

    End Sub

    Private Sub BtGravar_Click(sender As Object, e As EventArgs) Handles BtImprimir.Click
        ' The event fires after Close and Dispose, so handlers run once the form is disposed.
        Me.Close()
        Me.Dispose()

        ' If no button is checked, no event is raised.
        If rbt1P.Checked = True Then
            RaiseEvent PeriodoEscolhido(1)
        End If
        If rbt2P.Checked = True Then
            RaiseEvent PeriodoEscolhido(2)
        End If

        If rbt3P.Checked = True Then
            RaiseEvent PeriodoEscolhido(3)
        End If
    End Sub

    Private Sub BtFechar_Click(sender As Object, e As EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

End Class
