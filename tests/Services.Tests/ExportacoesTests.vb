Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports System.Xml.Linq
Imports Xunit

''' <summary>The three exports: ENES lines, a class sent to SIGE3, an e-mail to a class's guardians.</summary>
Public Class ExportacoesTests
    ''' <summary>
    ''' TurmaTeste's constructor also calls Prepara, but calling it here sets the pt-PT culture and
    ''' binds the connection strings before anything in the test body runs; the culture is set on
    ''' every call, the connections only once.
    ''' </summary>
    Public Sub New()
        Prepara()
    End Sub

    ''' <summary>
    ''' The elements inside Turma and Utilizador in sige3.xml are in this namespace; every lookup
    ''' below combines it with the element name, and a lookup without it would find nothing.
    ''' </summary>
    Private Shared ReadOnly NS As XNamespace = "http://tempuri.org/"

    <Fact>
    Public Sub ENES_ExpAlunos_DaUmaLinhaDe136CaracteresPorAlunoIdentificado()
        ' The leading, trailing and doubled spaces let the test check that the exported name comes
        ' out as "Ana Maria Silva", padded to 60.
        Dim turma As New TurmaTeste("  Ana   Maria  Silva ")
        ' TurmaTeste writes a 2000 birth date and no document number; these values are the ones
        ' the line is checked against: document number at offset 0 and 5 March 2009 as 20090305 at
        ' offset 74.
        X("IdentCnnStr", "UPDATE " & GalmelioDal.DALIDENT.Tables.IdentAluno & " SET Nascimento = @p0, Id_TipoDocIdent = 1, OutroDocIdent = '12345678' WHERE Pk_IdentAluno = @p1", New Date(2009, 3, 5), turma.Alunos(0))
        ' The second entry has student id -1, which matches no identity row, so it must be left
        ' out rather than give a blank line.
        Dim lista As New List(Of DTOProcuraAlunos) From {
            New DTOProcuraAlunos(turma.Alunos(0), turma.Processos(0), "", "Ana", "12", "T", turma.IdTurma),
            New DTOProcuraAlunos(-1, 0, "", "Sem identificação", "12", "T", turma.IdTurma)}

        Dim linhas = New ENESService().ExpAlunos(lista, TurmaTeste.AnoLectivo)

        ' The student without an identity row gives no line.
        Dim l = Assert.Single(linhas)
        ' Each field sits at a fixed offset: document number right-aligned in 9 characters ("
        ' 12345678"), name in 60 from 14, birth date in 8 from 74, sex at 82, course code padded
        ' to 6 from 90, process number padded to 10 from 116, enrolment tier as the last character
        ' at 135.
        Assert.Equal(136, l.Length)
        Assert.Equal(" 12345678", l.Substring(0, 9))
        Assert.Equal("1", l.Substring(13, 1))
        Assert.Equal("Ana Maria Silva".PadRight(60), l.Substring(14, 60))
        Assert.Equal("20090305", l.Substring(74, 8))
        ' TurmaTeste gives "F" to odd-numbered students, and this is student 1.
        Assert.Equal("F", l.Substring(82, 1))
        Assert.Equal("C80", l.Substring(83, 3))
        Assert.Equal("2025", l.Substring(86, 4))
        Assert.Equal("CCH   ", l.Substring(90, 6))
        Assert.Equal(CStr(turma.Processos(0)).PadRight(10), l.Substring(116, 10))
        ' "A" is the EscalaoAse that TurmaTeste writes into every enrolment.
        Assert.Equal("A", l.Substring(135, 1))
    End Sub

    <Fact>
    Public Sub SIGE3_CreateUsers_EnviaTurmaAlunosEEscaloesAoSige3()
        ' The server is started once per process and then reused, so sige3.xml can also hold other
        ' tests' classes and users; that is why every lookup below goes by ExternalID.
        Sige3()
        Dim turma As New TurmaTeste("Ana Sousa", "Rui Costa", "Eva Lima")
        ' With student 0 left at "A", the three students cover the three tier cases checked at the
        ' end: matched by name, matched by the configured equivalence, and unknown.
        X("RecorrenteCnnStr", "UPDATE " & Tables.Matricula & " SET EscalaoAse = 'X' WHERE Pk_Matricula = @p0", turma.Matriculas(1))
        X("RecorrenteCnnStr", "UPDATE " & Tables.Matricula & " SET EscalaoAse = 'Z' WHERE Pk_Matricula = @p0", turma.Matriculas(2))
        Dim designacao = CStr(Q("RecorrenteCnnStr", "SELECT Designacao FROM " & Tables.Turma & " WHERE Pk_Turma = @p0", turma.IdTurma).Rows(0)(0))
        ' Local tier X is configured as SIGE3 tier 3; the default (normal) tier is 1.
        Dim equiv As New DTOConfigEscalaoSIGE3(0, 1, "Escalão Normal", New List(Of DTOEquivaEscalaoSIGE3) From {New DTOEquivaEscalaoSIGE3(0, 3, "Escalão B", "X")})

        Dim enviados = Sige3Service_36.getWs().CreateUsers(Sige3Url, New List(Of DTOTurmaNew) From {New DTOTurmaNew With {.PK_Turma = turma.IdTurma, .Designacao = designacao}},
                                                           True, 1, TurmaTeste.AnoLectivo, equiv, "teste", "127.0.0.1", False)

        Assert.Equal(3, enviados)
        Dim dados = XElement.Load(IO.Path.Combine(PastaSige3, "sige3.xml"))
        ' The class's external key is "REC_" followed by the local class id; Single fails if the
        ' class is missing or was written twice.
        Dim t = dados.Element("Turma").Elements.Single(Function(e) CStr(e.Element(NS + "ExternalID")) = "REC_" & turma.IdTurma)
        Assert.Equal(designacao, CStr(t.Element(NS + "Nome")))
        Assert.Equal("12", CStr(t.Element(NS + "Ano").Element(NS + "Nome")))
        Assert.Equal("Recorrente", CStr(t.Element(NS + "Regime").Element(NS + "Nome")))
        Dim escaloes As New List(Of String)
        For Each idAluno In turma.Alunos
            ' A student's ExternalID is the local student id, and the user must point to the class
            ' through the class's ID.
            Dim u = dados.Element("Utilizador").Elements.Single(Function(e) CStr(e.Element(NS + "ExternalID")) = CStr(idAluno))
            Assert.Equal(CStr(t.Element(NS + "ID")), CStr(u.Element(NS + "TurmaID")))
            Assert.Equal("2", CStr(u.Element(NS + "Grupo")))
            Assert.Equal("aluno", CStr(u.Element(NS + "Tipo")))
            Assert.False(String.IsNullOrEmpty(CStr(u.Element(NS + "Token"))))
            escaloes.Add(CStr(u.Element(NS + "Escalao")))
        Next
        ' A by name ("Escalão A" = 2), X by the configured equivalence (3), Z unknown: the default (1).
        Assert.Equal({"2", "3", "1"}, escaloes)

        ' A second export finds the class again by its external key and does not repeat it.
        Sige3Service_36.getWs().CreateUsers(Sige3Url, New List(Of DTOTurmaNew) From {New DTOTurmaNew With {.PK_Turma = turma.IdTurma, .Designacao = designacao}},
                                            False, 1, TurmaTeste.AnoLectivo, equiv, "teste", "127.0.0.1", False)
        dados = XElement.Load(IO.Path.Combine(PastaSige3, "sige3.xml"))
        ' After the second export there is still exactly one class with this key, and still three
        ' users for these students, so neither the class nor the users are duplicated.
        Assert.Single(dados.Element("Turma").Elements.Where(Function(e) CStr(e.Element(NS + "ExternalID")) = "REC_" & turma.IdTurma))
        Assert.Equal(3, dados.Element("Utilizador").Elements.Count(Function(e) turma.Alunos.Contains(CInt(e.Element(NS + "ExternalID")))))
    End Sub

    <Fact>
    Public Sub Email_ComAnexoAosEncarregadosDaTurma_ChegaAoServidorSmtp()
        ' The SMTP server writes each message it receives as an .eml file in PastaSmtp, which the
        ' checks below read.
        Smtp()
        Dim turma As New TurmaTeste("Ana Rocha", "Rui Dias")
        Dim servidor = Configuration.ConfigurationManager.AppSettings("EmailSMTP")
        Dim porta = Configuration.ConfigurationManager.AppSettings("EmailPortaSMTP")
        Dim anexo As New GalmelioServices.DALDTOs.DTOAnexoEmail With {.Nome_Anexo = "pauta.pdf", .Ficheiro_Anexo = Text.Encoding.ASCII.GetBytes("%PDF-1.4 pauta")}
        Dim servico As New RecorrenteService.EMAIL.EmailService

        ' TurmaTeste gave each of the two students a guardian with the e-mail
        ' ee<process>@teste.pt, so two recipients are expected.
        Dim destinatarios = New TurmaService().DaListaAlunosTurmaParaEmail(turma.IdTurma)
        Assert.Equal(2, destinatarios.Count)
        For Each d In destinatarios
            Assert.Equal("", servico.SendEmailComAnexos("Escola Teste", servidor, "escola@teste.pt", "x", porta, False, False, "Reunião de turma",
                                                        "escola@teste.pt", d.Email_EE, "Caro encarregado de educação de " & d.NomeAluno, New List(Of GalmelioServices.DALDTOs.DTOAnexoEmail) From {anexo}))
        Next

        For Each p In turma.Processos
            ' The folder is shared with other tests, so each message is found by its guardian's
            ' address in angle brackets; SingleOrDefault throws if two messages match, so each
            ' guardian must receive exactly one.
            Dim eml = IO.Directory.GetFiles(PastaSmtp, "*.eml").Select(Function(f) IO.File.ReadAllText(f)).SingleOrDefault(Function(s) s.Contains("<ee" & p & "@teste.pt>"))
            Assert.NotNull(eml)
            Assert.Contains("pauta.pdf", eml)
            ' The attachment's bytes are expected in the message as base64.
            Assert.Contains(Convert.ToBase64String(anexo.Ficheiro_Anexo), eml)
        Next
    End Sub
End Class
