''' <summary>
''' Forwards PopulateForm to DadosConfiguracoes8 and then to Logotipos2, in that order.
''' </summary>
Public Class MenuConfiguracoes
    Inherits GalmelioMais.Core.Web.UserControlBase

    Public Sub PopulateForm()
        DadosConfiguracoes8.PopulateForm()
        Logotipos2.PopulateForm()
    End Sub
End Class
