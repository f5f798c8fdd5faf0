Imports GalmelioMais.Reporting

''' <summary>
''' Each report of RelatoriosRecorrente built the way its callers build it (Construtor, then AddSource / SetToReport / SetFormula),
''' rendered, and read back: the output holds the values of the rows it was given.
''' </summary>
Public Class RelatoriosRecorrenteTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test and sets the
    ''' school in DadosComuns, shared state that report headers print; R02 looks for its Nome in the
    ''' output.
    ''' </summary>
    Public Sub New()
        DadosComuns.Escola = New MyCache.Escola With {.Nome = "Escola Secundaria Teste", .EscolaLicenciada = "Licenciada a ES Teste"}
    End Sub

    <Fact>
    Public Sub R02_ComunicacaoAoEncarregadoListaAsFaltasPorDisciplina()
        ' The Construtor carries the header values; the expected sentence shows DataDeXaY and
        ' NomeAluno placed inside the report's own wording.
        Dim r As New R02_ComunicacaoEncarregadoEducacao(New R02_ComunicacaoEncarregadoEducacao.Construtor With {
            .NomeAluno = "Rita Sousa", .NomeCurso = "Ciencias", .Turma = "10A", .DataDeXaY = "01-10 a 31-10", .EncEducacao = "Jose Sousa"})
        ' Each row given to AddSource becomes one detail line, read back as 'Field: value' pairs
        ' joined by ' | '.
        r.AddSource({New R02_ComunicacaoEncarregadoEducacao.Formula With {.Disciplina = "Matematica", .TotalFaltas = 7, .TotalInjustificadas = 3, .DiasFaltas = "02-10;05-10"},
                     New R02_ComunicacaoEncarregadoEducacao.Formula With {.Disciplina = "Portugues", .TotalFaltas = 4, .TotalInjustificadas = 1, .DiasFaltas = "09-10"}})
        Dim t = Texto(r)
        Contem(t, "Escola Secundaria Teste", "Comunicação de Faltas", "Faltas dadas 01-10 a 31-10 pelo(a) seu(a) Educando(a), Rita Sousa",
               "Disciplina: Matematica | TotalFaltas: 7 | TotalInjustificadas: 3 | DiasFaltas: 02-10;05-10", "Disciplina: Portugues | TotalFaltas: 4")
    End Sub

    <Fact>
    Public Sub R07_MapaAnualSomaAsFaltasDeCadaPeriodo()
        Dim r As New R07.Relatorio(New R07.Construtor With {.NomeCurso = "Curso R07", .Disc1 = "MAT", .NomeTurma = "12B"})
        Dim f As New R07.Formula
        ' Two rows with Disc1_1 of 3 and 5, and the output must read Sum_Disc1_1: 8, so the total
        ' is computed by the report, not by the test.
        f.ListaDados.Add(New R07.Formula.Dados With {.Nome = "Aluno Um", .Disc1_1 = 3})
        f.ListaDados.Add(New R07.Formula.Dados With {.Nome = "Aluno Dois", .Disc1_1 = 5})
        r.SetToReport(f)
        Contem(Texto(r), "Curso R07", "MAT", "Sum_Disc1_1: 8", "Nome: Aluno Um | Disc1_1: 3", "Nome: Aluno Dois | Disc1_1: 5")
    End Sub

    <Fact>
    Public Sub R10_MapaDeMedidasCorrectivasListaOsAlunos()
        Dim r As New R10.Relatorio(New R10.Construtor With {.NomeCurso = "Curso R10", .Disc1 = "FIS", .DezPorCentoFJFI_1 = "6", .NomeTurma = "11C"})
        Dim f As New R10.Formula
        ' Disc1_FT is passed in as 6, which equals FJ 2 plus FI 4; the test gives the total itself
        ' rather than expecting the report to add it.
        f.ListaDados.Add(New R10.Formula.Dados With {.Nome = "Bruno Reis", .Disc1_FJ = 2, .Disc1_FI = 4, .Disc1_FT = 6})
        r.SetToReport(f)
        Contem(Texto(r), "Curso R10", "FIS", "11C", "Nome: Bruno Reis", "Disc1_FJ: 2 | Disc1_FI: 4 | Disc1_FT: 6")
    End Sub

    <Fact>
    Public Sub R11_MapaMensalListaAsFaltasDoMes()
        ' The header joins Ano and Turma as '10 - Turma D' and the two dates as '01-11 - 30-11',
        ' which the first two expected strings check.
        Dim r As New R11.Relatorio(New R11.Construtor With {.Ano = "10", .Turma = "D", .DataInicio = "01-11", .DataTermo = "30-11", .Disc1 = "ING"})
        Dim f As New R11.Formula
        f.ListaDados.Add(New R11.Formula.Dados With {.Num_Ordem = "1", .Nome = "Carla Dias", .Disc1_FI = "2", .Disc1_FJ = "1"})
        r.SetToReport(f)
        Contem(Texto(r), "10 - Turma D", "01-11 - 30-11", "ING", "Nome: Carla Dias", "Disc1_FI: 2 | Disc1_FJ: 1")
    End Sub

    <Fact>
    Public Sub R13_ListagemDeExameListaAsClassificacoes()
        Dim r As New R13.Relatorio(New R13.Construtor With {.NomeEscola = "Escola R13", .NomeMod = "R13", .Nome_Disc1 = "HIS"})
        ' Epoca sits on the Formula itself rather than on a row and is still expected as an
        ' 'Epoca: Janeiro' pair.
        Dim f As New R13.Formula With {.Epoca = "Janeiro"}
        f.ListaDados.Add(New R13.Formula.Dados With {.NumInterno = "77", .Nome = "Duarte Lima", .Disc1 = "14"})
        r.SetToReport(f)
        Contem(Texto(r), "Escola R13", "HIS", "Epoca: Janeiro", "NumInterno: 77 | Nome: Duarte Lima | Disc1: 14")
    End Sub

    <Fact>
    Public Sub R15_CertidaoDeMatriculaEscreveOsDadosDoAluno()
        ' The certificate takes everything from the Construtor and needs no AddSource; the
        ' expected text keeps the space the template puts between the Freguesia value and its
        ' comma.
        Dim r As New R15_CertidaoMatricula(New R15_CertidaoMatricula.Construtor With {.NomeAluno = "Eva Matos", .NumeroIdentificacao = "1234567", .NISS = "987",
            .Freguesia = "Se", .Concelho = "Braga", .AnoLetivoCorrente = "2024/2025", .Turma = "10E", .NumProcesso = "4321"})
        Contem(Texto(r), "O(A) aluno(a) Eva Matos com o nº de identificação civil 1234567 e NISS 987", "na freguesia de Se , concelho de Braga",
               "turma 10E", "com o processo n.º 4321")
    End Sub

    <Fact>
    Public Sub R17_PautaDeAvaliacaoRecebeAsLinhasDeUmaTabela()
        ' Nome is the second column of the table but is expected last in the line, after Faltas,
        ' so the pair order follows the report's fields, not the DataTable's columns; Tabela makes
        ' every column a string.
        Dim r As New R17_PautaAvaliacaoFinal(New R17_PautaAvaliacaoFinal.Construtor With {.Disciplina = "Quimica", .Modulo = "M3", .AnoLetivo = "2024/2025"}, True)
        r.AddSource(Tabela({"Numero", "Nome", "Classificacao", "Faltas"}, {"5", "Filipa Cruz", "16", "2"}, {"9", "Gil Nunes", "9", "0"}))
        Contem(Texto(r), "Quimica", "M3", "Numero: 5 | Classificacao: 16 | Faltas: 2 | Nome: Filipa Cruz", "Numero: 9 | Classificacao: 9 | Faltas: 0 | Nome: Gil Nunes")
    End Sub

    <Fact>
    Public Sub R18_PautaDeFrequenciaTemCabecalhoELinhas()
        ' With ComObs True the Observacoes text is expected in the output; the header line joins
        ' AnoLetivo, Periodo, Ano and Turma as '2024/2025 - 1 / 11 - F'.
        Dim r As New R18_PautaFrequencia(New R18_PautaFrequencia.Construtor With {.AnoLetivo = "2024/2025", .Periodo = "1", .Ano = "11", .Turma = "F", .ComObs = True, .Observacoes = "Sem ocorrencias"})
        ' The table header comes in through its own SetCabecalhoDaTabela call and Cabecalho
        ' object, separate from the Construtor; Disc1 and TipoFormacao1 are looked for in the
        ' output.
        r.SetCabecalhoDaTabela(New R18_PautaFrequencia.Cabecalho With {.Disc1 = "BIO", .TipoFormacao1 = "CG"})
        r.AddSource({New R18_PautaFrequencia.Formula With {.Num_Matricula = 3, .Num_Processo = "556", .Nome = "Helena Rocha"}})
        Contem(Texto(r), "2024/2025 - 1 / 11 - F", "BIO", "CG", "Sem ocorrencias", "Num_Matricula: 3 | Num_Processo: 556", "Nome: Helena Rocha")
    End Sub

    <Fact>
    Public Sub R22_ActaTemOrdemDeTrabalhosEAssuntosDeliberados()
        ' The opening sentence is expected to carry DiaDoMes, Mes, Ano, HoraActa and
        ' PresidenteEscola inside the minutes' fixed wording.
        Dim r As New R22_Acta(New R22_Acta.Construtor With {.DiaDoMes = "12", .Mes = "Dezembro", .Ano = "2024", .HoraActa = "15h", .PresidenteEscola = "Ines Pinto", .Secretario = "Joao Vaz", .Turma = "12G"})
        r.AddSource(Tabela({"Disciplina", "Docente", "AssuntosDeliberacoes"}, {"Filosofia", "Luis Mota", "Avaliacao do periodo"}))
        ' The agenda gets its own table through AddSourceToOrdemTrabalhos; NumeroPonto is left
        ' empty in both rows and only DescricaoPonto is checked.
        r.AddSourceToOrdemTrabalhos(Tabela({"NumeroPonto", "DescricaoPonto"}, {"", "Aproveitamento da turma"}, {"", "Outros assuntos"}))
        r.AddSourceToAssuntosDeliberados(Tabela({"Disciplina", "Docente", "AssuntosDeliberacoes"}, {"Filosofia", "Luis Mota", "Avaliacao do periodo"}))
        Contem(Texto(r), "Aos 12 dias do mês de Dezembro do ano de 2024, pelas 15h, reuniu-se a Equipa Pedagógica, presidida por Ines Pinto",
               "Disciplina: Filosofia | Docente: Luis Mota", "DescricaoPonto: Aproveitamento da turma", "DescricaoPonto: Outros assuntos",
               "AssuntosDeliberacoes: Avaliacao do periodo")
    End Sub

    <Fact>
    Public Sub R23_TermosListaOsModulosDoAluno()
        ' NomePai and NomeMae are expected inside the fixed phrase 'Filho de ... e de ...'.
        Dim r As New R23(New R23.Construtor With {.Nome = "Marta Silva", .NomeCurso = "Humanidades", .NomePai = "Paulo", .NomeMae = "Rosa"})
        r.AddSource({New R23.Formula With {.NomeAluno = "Marta Silva", .Disciplina = "Geografia", .DesignacaoModulo = "Modulo 1", .Classificacao = "13", .NumTermo = "21"}})
        Contem(Texto(r), "Filho de Paulo e de Rosa", "Humanidades", "Disciplina: Geografia | DesignacaoModulo: Modulo 1 | Classificacao: 13", "NumTermo: 21")
    End Sub

    <Fact>
    Public Sub R30_RegistoBiograficoListaAsNotasPorAno()
        ' The header line is built from AnoEscolar1, Ano1, Turma1 and Numero1, with the spacing
        ' shown in the expected text ('10, Turma H , N.º 4').
        Dim r As New R30.Relatorio(New R30.Construtor With {.AnoEscolar1 = "2023/2024", .Ano1 = "10", .Turma1 = "H", .Numero1 = "4", .ResultadoFinal1 = "Aprovado"})
        ' NomeAluno, NumProcesso and Transferencia belong to the Formula, while each subject's
        ' period marks go in ListaDados rows.
        Dim f As New R30.Formula With {.NomeAluno = "Nuno Alves", .NumProcesso = "808", .Transferencia = "Nenhuma"}
        f.ListaDados.Add(New R30.Formula.Dados With {.Disciplina = "Economia", .PrimeiroPeriodo1 = "12", .SegundoPeriodo1 = "14"})
        r.SetToReport(f)
        Contem(Texto(r), "Ano Escolar 2023/2024 10, Turma H , N.º 4", "Aprovado", "NomeAluno: Nuno Alves", "Disciplina: Economia | PrimeiroPeriodo1: 12 | SegundoPeriodo1: 14")
    End Sub

    <Fact>
    Public Sub R31_RegistoIndividualListaOsModulos()
        ' R31 also takes a Configuracao, left at its defaults; its values are looked for as bare
        ' texts rather than 'Field: value' pairs, and the final-grade sentence holds two spaces
        ' before the number.
        Dim r As New R31(New R31.Construtor With {.Nome = "Olga Ramos", .NomeCurso = "Informatica", .ClassificacaoFinalCurso = "15"}, New R31.Configuracao)
        r.AddSource({New R31.Formula With {.NomeAluno = "Olga Ramos", .Disciplina = "Redes", .DesignacaoModulo = "Modulo 4", .Classificacao = "17", .Data = "10-06-2024"}})
        Contem(Texto(r), "Informatica", "classificação final de  15 valores", "Classificação", "Redes", "Modulo 4", "17", "10-06-2024")
    End Sub

    <Fact>
    Public Sub R37_BoletimDeRenovacaoEmPdfTemOsDadosDoAlunoEDoEncarregado()
        ' As TelsaTra's R37.vb: New, SetFormula, ToPDF.
        Dim relatorio As New R37
        Dim formula As New R37.Formula With {.NomeAluno = "Quiteria Melo", .NumeroProcesso = "3131", .AnoLetivo = "2024/2025", .CURSO = "Ciencias e Tecnologias",
            .NomeAgrupamento = "Agrupamento Teste", .Disciplina1 = "Matematica A", .AlunoCom9ano_seSimInserirApenasX = "X"c,
            .DadosAluno = New R37.TabelaDadosAluno With {.AlunoResidencia = "Rua Nova 5", .AlunoTelemovel = "912345678"},
            .DadosEE = New R37.TabelaDadosEE With {.EENome = "Rui Melo", .EEParentesco = "Pai"}}
        relatorio.SetFormula(formula)
        ' ToPDF already gives bytes, so Texto's byte overload reads them without rendering again
        ' through Render.Pdf.
        Dim t = Texto(relatorio.ToPDF)
        Contem(t, "Quiteria Melo", "3131", "Agrupamento Teste", "Matematica A", "Rubrica do Professor,",
               "AlunoResidencia: Rua Nova 5", "AlunoTelemovel: 912345678", "EENome: Rui Melo | EEParentesco: Pai")
    End Sub

    <Fact>
    Public Sub R97_RelatorioDeErrosMostraAsObservacoes()
        ' R97 takes its text through the constructor alone, and the whole text is expected back
        ' unchanged.
        Contem(Texto(New R97.Relatorio("Erro no aluno 42: sem turma")), "Erro no aluno 42: sem turma")
    End Sub

    <Fact>
    Public Sub R100_PautaDeExameListaAsNotasDosAlunos()
        ' As TelsaTra's R39.vb / R40.vb: New R100, a Formula with TabelaNotas, SetToReport, ToPDF / ToWord2007.
        Dim report As New R100
        Dim formula As New R100.Formula With {.Disciplina = "Historia A", .Modulos = "1,2", .TipoProva1 = "escrita", .DataProva1 = "15-07-2024", .NomeEscola = "Escola R100"}
        ' The two rows cover a pass and an absence: the second has NotaProva1 F and CFNota '--'
        ' and is expected with SituacaoFinal Faltou.
        formula.TabelaNotas.Add(New R100.Formula.DadosPauta With {.Nr = 12, .Nome = "Sara Lobo", .CFNota = "14", .CFDescricao = "catorze", .SituacaoFinal = "Aprovado"})
        formula.TabelaNotas.Add(New R100.Formula.DadosPauta With {.Nr = 30, .Nome = "Tiago Sa", .NotaProva1 = "F", .CFNota = "--", .SituacaoFinal = "Faltou"})
        report.SetToReport(formula)
        Contem(Texto(report.ToPDF), "Escola R100", "Disciplina: Historia A", "Prova escrita: 15-07-2024",
               "Nr: 12 | Nome: Sara Lobo", "CFNota: 14 | CFDescricao: catorze | SituacaoFinal: Aprovado", "Nr: 30 | Nome: Tiago Sa", "SituacaoFinal: Faltou")
        ' The Word output is only decoded with code page 1252 and searched for the name; its
        ' format is not checked.
        Assert.Contains("Sara Lobo", Text.Encoding.GetEncoding(1252).GetString(report.ToWord2007))
    End Sub

    <Fact>
    Public Sub R101_RegistoBiograficoTemOAlunoEOsRegistosJuntados()
        ' Rows go in through AddSource and are then applied by a SetToReport with no arguments,
        ' unlike the R07-style reports, which pass their Formula to it.
        Dim r As New R101(New R101.Construtor With {.NomeAluno = "Ulisses Paz", .NomeCurso = "Desporto", .NumProcesso = "2020"}, True)
        r.AddSource(New List(Of R101.Formula) From {New R101.Formula With {.NomeAluno = "Ulisses Paz", .NumPag = 1, .NF_Disc1 = "16"}})
        r.SetToReport()
        Contem(Texto(r), "CURSO Desporto", "NomeAluno: Ulisses Paz", "NumProcesso: 2020", "NF_Disc1: 16")
    End Sub
End Class
