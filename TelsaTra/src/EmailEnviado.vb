Imports Gizmox.WebGUI.Forms

''' <summary>
''' History of the e-mails the teacher (IDProfessor) sent this school year. Selecting one raises SeleccionouEmail;
''' "X" deletes the selected one and raises ApagouEmail.
''' </summary>
Public Class EmailEnviado
    Public Event SeleccionouEmail(ByVal dto As GalmelioServices.DALDTOs.DTOEmailEnviado)
    Public Event ApagouEmail()

    ''' <summary>
    ''' One service instance serves both the listing in PopulateForm and the deletion in ApagaEmail.
    ''' </summary>
    Private ServicoEmail As New RecorrenteService.EMAIL.EmailService

    <System.ComponentModel.Browsable(False)> Public Property IDTurma As Integer
    ''' <summary>
    ''' Set this before PopulateForm. The list is filtered by this teacher, TipoPrograma and the
    ''' whole-number school year from UserHelper.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property IDProfessor As Integer
    <System.ComponentModel.Browsable(False)> Public Property IDDisciplina As Integer
    <System.ComponentModel.Browsable(False)> Public Property IDOfertaTurno As Integer

    ''' <summary>The program type MenuEmails stores with each sent e-mail.</summary>
    Private Const TipoPrograma As String = "GALMELIO-PROFISSIONAL"

    ''' <summary>The user and type text MenuEmails logs with each e-mail.</summary>
    Private ReadOnly Property TipoUtilizador As String
        Get
            ' For name N and type T the text is "N (T)".
            Return UserHelper.NomeTipoUtilizadorPrograma & " (" & UserHelper.TipoTipoUtilizadorPrograma & ")"
        End Get
    End Property

    Public Sub PopulateForm()
        Cursor = Cursors.WaitCursor
        ' Clearing first keeps the reload after a delete from doubling the rows.
        DGEmails.Rows.Clear()
        For Each dto As GalmelioServices.DALDTOs.DTOEmailEnviado In ServicoEmail.DaEmailsEnviados(IDProfessor, TipoPrograma, UserHelper.AnoLectivoInteiro)
            ' A blank recipient name shows the address instead. In VB, a Nothing string also
            ' equals "", so a missing name falls back too.
            Dim i As Integer = DGEmails.Rows.Add(dto.Data_Envio, If(dto.Nome_Destinatario = "", dto.Email_Para, dto.Nome_Destinatario), dto.Assunto_Email)
            ' The row keeps its DTO, so selecting and deleting need no second lookup.
            DGEmails.Rows(i).Tag = dto
        Next
        Cursor = Cursors.Default
    End Sub

    Private Sub DGEmails_CellClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGEmails.CellClick
        ' Header clicks have RowIndex -1 and raise nothing.
        If e.RowIndex >= 0 Then RaiseEvent SeleccionouEmail(DGEmails.Rows(e.RowIndex).Tag)
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If DGEmails.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o Email.")
            Exit Sub
        End If
        ' ApagaEmail is passed as the callback of the yes/no question.
        MyMsg.YN("Apagar o Email seleccionado?", AddressOf ApagaEmail)
    End Sub

    Private Sub ApagaEmail()
        ' The row is read when the callback runs, not when the button was clicked.
        Dim dto As GalmelioServices.DALDTOs.DTOEmailEnviado = DGEmails.CurrentRow.Tag
        ' The deletion is logged with the user's ID, the text from TipoUtilizador and the caller's
        ' IP.
        ServicoEmail.ApagarEmail(dto.PK_EmailEnviado, UserHelper.IDUtilizadorPrograma, TipoUtilizador, GalmelioMais.Core.Web.Extensions.UI.General.GetCallerIP(Me))
        ' The grid is reloaded before ApagouEmail, so handlers see the list without the deleted
        ' e-mail.
        PopulateForm()
        RaiseEvent ApagouEmail()
    End Sub
End Class
