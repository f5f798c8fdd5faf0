Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.DALDTOs

''' <summary>
''' Documents of one student (set FK_Aluno, then PopulateForm): add or edit through
''' JAdicionarFicheiros, download ("D") and delete ("X").
''' </summary>
Public Class MenuDocumentos
    ''' <summary>
    ''' One service instance serves listing, reading and deleting for the life of the screen.
    ''' </summary>
    Private ServicoAluno As New RecorrenteService.Services.AlunoService

    <System.ComponentModel.Browsable(False)> Public Property FK_Aluno As Integer

    Public Sub PopulateForm()
        DGDocumentos.Rows.Clear()
        ' A key of 0 means no student is shown, so the grid is left empty.
        If FK_Aluno = 0 Then Exit Sub
        For Each d As DTODocumentoAluno In ServicoAluno.DaListaDocumentosAluno(FK_Aluno)
            Dim i As Integer = DGDocumentos.Rows.Add(d.Data_Documento, d.Entidade_Documento, d.Assunto_Documento, d.Nome_Ficheiro)
            ' The Tag keeps the DTO used by double-click editing, download and delete.
            DGDocumentos.Rows(i).Tag = d
        Next
    End Sub

    ''' <summary>Empties the list when no student is shown.</summary>
    Public Sub CleanAll()
        FK_Aluno = 0
        DGDocumentos.Rows.Clear()
    End Sub

    Private Sub AbreDocumento(doc As DTODocumentoAluno)
        ' The dialog is filled before the handler is attached and before it is shown;
        ' DocumentoGravado reloads this grid after each save.
        Dim frm As New JAdicionarFicheiros With {.DocAluno = doc}
        frm.PopulateForm()
        AddHandler frm.DocumentoGravado, Sub(s, d) PopulateForm()
        frm.ShowDialog()
    End Sub

    Private Sub btNovo_Click(sender As Object, e As EventArgs) Handles btNovo.Click
        If FK_Aluno = 0 Then
            MyMsg.W("Não seleccionou o Aluno.")
            Exit Sub
        End If
        ' A new document has key 0, today's short date, empty texts and no file bytes; download
        ' refuses it until a file is saved.
        AbreDocumento(New DTODocumentoAluno(0, FK_Aluno, Date.Now.ToShortDateString, "", "", "", Nothing))
    End Sub

    Private Sub DGDocumentos_CellDoubleClick(sender As Object, e As Gizmox.WebGUI.Forms.DataGridViewCellEventArgs) Handles DGDocumentos.CellDoubleClick
        ' A header click gives a row index of -1 and is ignored.
        If e.RowIndex >= 0 Then AbreDocumento(DGDocumentos.Rows(e.RowIndex).Tag)
    End Sub

    Private Sub btDescarregar_Click(sender As Object, e As EventArgs) Handles btDescarregar.Click
        If DGDocumentos.CurrentRow Is Nothing Then Exit Sub
        Dim d As DTODocumentoAluno = DGDocumentos.CurrentRow.Tag
        ' Without this check, a record with no file bytes would be sent to SendFile.
        If d.Documento Is Nothing Then
            MyMsg.W("O documento não tem ficheiro.")
            Exit Sub
        End If
        SendFile(d.Documento, d.Nome_Ficheiro, GalmelioMais.Core.Shared.DownloadContentType.Attachment)
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If DGDocumentos.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o Documento.")
            Exit Sub
        End If
        ' ApagaDocumento is handed to the yes/no prompt as its callback, so deletion waits for the
        ' answer.
        MyMsg.YN("Apagar o Documento seleccionado?", AddressOf ApagaDocumento)
    End Sub

    Private Sub ApagaDocumento()
        ' CurrentRow is read when the callback runs, not when the button was clicked; the grid is
        ' then reloaded from the service.
        ServicoAluno.ApagaDocumentoAluno(CType(DGDocumentos.CurrentRow.Tag, DTODocumentoAluno).PK_DocumentoAluno)
        PopulateForm()
    End Sub
End Class
