''' <summary>
''' One event of a class's timeline in MenuEventos: its text and, below it, the extra text.
''' </summary>
Public Class ListaEventos
    Public Sub New(texto As String, textoAdicional As String)
        InitializeComponent()
        lblTexto.Text = texto
        lblTextoAdicional.Text = textoAdicional
        lblTextoAdicional.Visible = Not String.IsNullOrEmpty(textoAdicional)
    End Sub
End Class
