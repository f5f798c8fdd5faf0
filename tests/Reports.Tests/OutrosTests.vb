''' <summary>006's enrolment-renewal bulletin and 005's render-to-bytes call.</summary>
Public Class OutrosTests

    <Fact>
    Public Sub BoletimRenovacaoMatricula006MostraOsDadosDoObjetoRM()
        Dim dados = New Global.RelatorioBRMRecorrente.ImplementaRelatorioExemploBoletimRenovacaoMatriculaRecorrente().Implementa()
        dados.NomeAluno = "Vera Antunes"
        Dim r As New Global.RelatorioBRMRecorrente.RelatorioBRMRecorrente With {.DataSource = dados}
        Contem(Texto(r), "Vera Antunes", "Boletim de matricula ou renovação de matricula do Ensino Recorrente", "exemploEmail@email.pt", "curso XXXXXXXXXXXXXXX")
    End Sub

    <Fact>
    Public Sub FuncoesTelerik005GetReportDaOsBytesDoPdf()
        Dim bytes = New FuncoesTelerik.Funcoes().ToByteArray(New R97.Relatorio("Observacao 005"))
        Contem(Texto(bytes), "Observacao 005")
    End Sub
End Class
