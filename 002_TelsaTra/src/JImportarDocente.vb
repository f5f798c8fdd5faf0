''' <summary>
''' Imports the school's teachers (ImpProfessores.ImportDocentesAlunosParaProfissional, by the
''' school's NIF) and reports the result; ImportouDocentes lets the list be refreshed.
''' </summary>
Public Class JImportarDocente
    Public Event ImportouDocentes()

    Public Sub PopulateForm()
        btImportar.Enabled = True
    End Sub

    Private Sub btImportar_Click(sender As Object, e As EventArgs) Handles btImportar.Click
        Cursor = Gizmox.WebGUI.Forms.Cursors.WaitCursor
        Dim resultado As String = New RecorrenteService.Services.ImpProfessores().ImportDocentesAlunosParaProfissional(UserHelper.EscolaNumeroNIF)
        Cursor = Gizmox.WebGUI.Forms.Cursors.Default
        If Trim(resultado) <> "" Then MyMsg.W(resultado)
        Me.Close()
        Me.Dispose()
        RaiseEvent ImportouDocentes()
    End Sub
End Class
