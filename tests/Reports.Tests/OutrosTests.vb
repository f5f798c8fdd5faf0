''' <summary>RelatorioBRMRecorrente's enrolment-renewal bulletin and FuncoesTelerik's calls.</summary>
Public Class OutrosTests

    <Fact>
    Public Sub BoletimRenovacaoMatriculaMostraOsDadosDoObjetoRM()
        ' Starts from the sample bulletin that Implementa fills and overwrites only the student
        ' name, so the email and course texts checked below are the sample's own values.
        Dim dados = New Global.RelatorioBRMRecorrente.ImplementaRelatorioExemploBoletimRenovacaoMatriculaRecorrente().Implementa()
        dados.NomeAluno = "Vera Antunes"
        Dim r As New Global.RelatorioBRMRecorrente.RelatorioBRMRecorrente With {.DataSource = dados}
        Contem(Texto(r), "Vera Antunes", "Boletim de matricula ou renovação de matricula do Ensino Recorrente", "exemploEmail@email.pt", "curso XXXXXXXXXXXXXXX")
    End Sub

    <Fact>
    Public Sub FuncoesTelerikGetReportDaOsBytesDoPdf()
        ' Texto first asserts a %PDF header, so this also checks that ToByteArray renders PDF.
        Dim bytes = New FuncoesTelerik.Funcoes().ToByteArray(New R97.Relatorio("Observacao 005"))
        Contem(Texto(bytes), "Observacao 005")
    End Sub

    <Fact>
    Public Sub FuncoesTelerikCelulasNovasSemTamanhoGuardamALetra()
        Dim tabela As New Telerik.Reporting.Table
        tabela.Body.Columns.Add(New Telerik.Reporting.TableBodyColumn(Telerik.Reporting.Drawing.Unit.Cm(2)))
        Dim layout As New FuncoesTelerik.Funcoes.DesignCaixaTexto With {.Altura = 5, .Largura = 20}
        ' The layout sets only height and width; the assert expects the first table item to be a
        ' TextBox with a 10-point font.
        Call New FuncoesTelerik.Funcoes().AdicionaLinhasColunasTabela(0, 1, layout, tabela)
        Dim celula = DirectCast(tabela.Items(0), Telerik.Reporting.TextBox)
        Assert.Equal(10.0, celula.Style.Font.Size.Value)
    End Sub
End Class
