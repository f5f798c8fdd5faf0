Imports Gizmox.WebGUI.Forms

''' <summary>
''' Student photos: search by process number or name and load a new photo ("F") for the selected
''' student.
''' </summary>
Public Class MenuFotos
    ''' <summary>
    ''' One service instance is used for every search.
    ''' </summary>
    Private ServicoAluno As New RecorrenteService.Services.AlunoService

    Public Sub PopulateForm()
        txtProcura.Text = ""
        ' Clears the grid so no earlier search results remain.
        DGFotos.DataSource = Nothing
    End Sub

    Private Sub btProcurar_Click(sender As Object, e As EventArgs) Handles btProcurar.Click
        Procura()
    End Sub

    ''' <summary>A number searches the process number, any other text the name ("%" around it).</summary>
    Private Sub Procura()
        Dim texto As String = Trim(txtProcura.Text)
        If texto = "" Then
            MyMsg.W("Indique o processo ou o nome do aluno.")
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' "125" searches process 125 with an empty name; "Silva" searches process 0 with the name
        ' pattern "%Silva%", so it matches anywhere in the name.
        If IsNumeric(texto) Then
            DGFotos.DataSource = ServicoAluno.DaListaAlunosFotosDataTable(CInt(texto), "", UserHelper.IDDaEscola)
        Else
            DGFotos.DataSource = ServicoAluno.DaListaAlunosFotosDataTable(0, "%" & texto & "%", UserHelper.IDDaEscola)
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub btFoto_Click(sender As Object, e As EventArgs) Handles btFoto.Click
        If DGFotos.CurrentRow Is Nothing Then
            MyMsg.W("Não seleccionou o Aluno.")
            Exit Sub
        End If
        ' One image file only, limited to jpg, png and gif.
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "Imagens (*.jpg;*.png;*.gif)|*.jpg;*.png;*.gif"
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' The grid is bound to a DataTable, so the bound item is a DataRowView; its PK_Imagem and
        ' PK_Aluno columns identify the photo and the student.
        Dim linha As DataRowView = DGFotos.CurrentRow.DataBoundItem
        Dim foto As Byte() = IO.File.ReadAllBytes(OpenFileDialog1.FileName)
        Call New RecorrenteService.Services.ImagensService().GravaFotoAluno(CInt(linha("PK_Imagem")), CInt(linha("PK_Aluno")), foto)
        ' The search is run again with the text still in the box, so the grid reflects the saved
        ' photo.
        Procura()
    End Sub
End Class
