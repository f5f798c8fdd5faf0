''' <summary>
''' One attachment of a sent e-mail, shown by its file name in MenuEmails' detail panel.
''' </summary>
Public Class AnexoEmail
    <System.ComponentModel.Browsable(False)> Public Property dtoAnexo As GalmelioServices.DALDTOs.DTOAnexoEmail

    Public Sub PopulateForm()
        lblNome.Text = dtoAnexo.Nome_Anexo
    End Sub
End Class
