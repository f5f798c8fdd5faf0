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
        ' The service answers "<count>#<error, if any>".
        Dim partes = resultado.Split({"#"c}, 2)
        MyMsg.W(partes(0) & " docente(s) importado(s)." & If(partes.Length > 1 AndAlso partes(1) <> "", vbNewLine & partes(1), ""))
        Me.Close()
        Me.Dispose()
        RaiseEvent ImportouDocentes()
    End Sub
End Class
