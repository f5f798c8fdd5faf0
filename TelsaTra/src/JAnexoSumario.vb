Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.DALDTOs

''' <summary>
''' Documents attached to a lesson summary (set IdSumario, then PopulateForm): add ("+", the file
''' chosen is stored with the description typed), download ("D") and delete ("X").
''' </summary>
Public Class JAnexoSumario
    Private ServicoImagens As New RecorrenteService.Services.ImagensService

    ''' <summary>
    ''' The value 0 means the summary has not been saved yet, and btAdicionar refuses to attach in
    ''' that case.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Property IdSumario As Integer

    Public Sub PopulateForm()
        ' Rows are cleared so that each refresh after an add or a delete rebuilds the list from
        ' the service.
        DGAnexos.Rows.Clear()
        For Each d As DTODocumentosSumario In ServicoImagens.DaListaDocumentosSumario(IdSumario)
            Dim i As Integer = DGAnexos.Rows.Add(d.NomeFicheiro, d.Descricao)
            ' The Tag holds the listed DTO. Download and delete read only its PK_DocumentoSumario.
            DGAnexos.Rows(i).Tag = d
        Next
    End Sub

    Private Sub btAdicionar_Click(sender As Object, e As EventArgs) Handles btAdicionar.Click
        If IdSumario = 0 Then
            MyMsg.W("Grave o Sumário antes de anexar documentos.")
            Exit Sub
        End If
        ' Only one file can be picked, so FileOk stores exactly one document per add.
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim ficheiro As String = OpenFileDialog1.FileName
        ' Only the name part of the chosen path is stored, e.g. "C:\tmp\plano.pdf" gives
        ' "plano.pdf". The whole file is read into memory and saved with the typed description.
        ServicoImagens.GravaDocumentoSumario(0, IdSumario, IO.Path.GetFileName(ficheiro), txtDescricao.Text, IO.File.ReadAllBytes(ficheiro))
        ' Clearing the description stops the next attachment from reusing it.
        txtDescricao.Text = ""
        PopulateForm()
    End Sub

    Private Sub btDescarregar_Click(sender As Object, e As EventArgs) Handles btDescarregar.Click
        ' With no row selected, the download does nothing and shows no message.
        If DGAnexos.CurrentRow Is Nothing Then Exit Sub
        ' The record is fetched again by its key, and its Documento bytes are what gets sent.
        Dim d As DTODocumentosSumario = ServicoImagens.DaDadosDocumentoSumario(CType(DGAnexos.CurrentRow.Tag, DTODocumentosSumario).PK_DocumentoSumario)
        ' The file is sent as an attachment under its stored file name.
        SendFile(d.Documento, d.NomeFicheiro, GalmelioMais.Core.Shared.DownloadContentType.Attachment)
    End Sub

    Private Sub btApagar_Click(sender As Object, e As EventArgs) Handles btApagar.Click
        If DGAnexos.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o Anexo.")
            Exit Sub
        End If
        ' ApagaAnexo is the callback of the yes/no question and deletes the row current when it
        ' runs.
        MyMsg.YN("Apagar o Anexo seleccionado?", AddressOf ApagaAnexo)
    End Sub

    Private Sub ApagaAnexo()
        ServicoImagens.ApagaDocumentoSumario(CType(DGAnexos.CurrentRow.Tag, DTODocumentosSumario).PK_DocumentoSumario)
        PopulateForm()
    End Sub
End Class
