Imports Xunit

''' <summary>Área Administrativa › Alunos › Matrícula: the enrolment's situation dialogs, on students made here.</summary>
<Collection("Programa")>
Public Class AlunosMatriculaTests
    Private Const R As String = "RecorrenteCnnStr"
    Private ReadOnly d As Driver
    Private ReadOnly S As String = Now.ToString("HHmmssfff")
    Private ReadOnly P As Integer

    Public Sub New(f As ProgramaFixture)
        d = f.Driver
        P = AlunosTests.Processos(d, 500000)
    End Sub

    ' A student (process P + k) enrolled in a class of this year with two disciplines in one situation (P, 6); gives the student's id.
    Private Function AlunoMatriculado(k As Integer, Optional situacao As Integer = 6) As Integer
        Dim idAluno = AlunosTests.Aluno(d, "Aluno " & S & " " & k, P + k)
        AlunosTests.Matricula(d, S, idAluno, 2, situacao)
        Return idAluno
    End Function

    ' The student's Matrícula tab, and its "Situação" dialog (JAnularMatricula) open.
    Private Function Situacao(k As Integer) As Ecra
        AlunosTests.Abre(d, P + k, "TabMatricula")
        Return d.Click("btAM")
    End Function

    Private Function Linhas(idAluno As Integer) As DataRowCollection
        Return d.Query(R, "SELECT l.Fk_SituacaoMatricula, l.DataSituacao, l.Fk_Matricula FROM M_LinhaMatricula l JOIN M_Matricula m ON m.Pk_Matricula = l.Fk_Matricula WHERE m.Fk_Aluno = @p0 ORDER BY l.Pk_LinhaMatricula", idAluno).Rows
    End Function

    <Fact>
    Public Sub ExcluiUmaDisciplinaPorFaltasEDepoisAnulaAMatricula()
        ' Both disciplines NP (7): excluding one for absences leaves the other NP.
        Dim idAluno = AlunoMatriculado(2, 7)
        Assert.Equal("JAnularMatricula", Situacao(2).Dialog)
        Assert.Equal("NP - Não Presencial", d.Value("cmbSituacao").Text)
        ' AM ticked, then EF on the same row: the row keeps EF only.
        d.ClickCell("DGMatriculas", 0, "ckbAnulacao")
        d.ClickCell("DGMatriculas", 0, "dgtCkbEF")
        Assert.Equal({"True", "False"}, {d.Grid("DGMatriculas").Cell(0, "dgtCkbEF"), d.Grid("DGMatriculas").Cell(0, "ckbAnulacao")})
        d.ClickCell("DGMatriculas", 0, "dgtDataSituacao", twice:=True)
        d.SetValue("txtData", "20-11-2026")
        d.Click("cmdOK")
        Dim e = d.Click("JAnularMatricula.btGravar")
        Assert.Empty(e.Errors)
        Dim l = Linhas(idAluno)
        Assert.Equal({4, New Date(2026, 11, 20), 7, New Date(1900, 1, 1)}, {l(0)(0), l(0)(1), l(1)(0), l(1)(1)})

        ' The whole enrolment cancelled at the student's request (AN, 11) on one date.
        Situacao(2)
        d.SetValue("mskDataSit", "25-11-2026")
        d.SetValue("cmbSituacao", "AN - Anulação a pedido do aluno")
        e = d.Click("JAnularMatricula.btGravar")
        Assert.Empty(e.Errors)
        l = Linhas(idAluno)
        Assert.Equal({11, New Date(2026, 11, 25), 11, New Date(2026, 11, 25)}, {l(0)(0), l(0)(1), l(1)(0), l(1)(1)})

        ' Back to NP, which clears the dates; AM ticked on a row left without a date is saved with none.
        Situacao(2)
        d.SetValue("cmbSituacao", "NP - Não Presencial")
        d.ClickCell("DGMatriculas", 0, "ckbAnulacao")
        e = d.Click("JAnularMatricula.btGravar")
        Assert.Empty(e.Errors)
        l = Linhas(idAluno)
        Assert.Equal({2, New Date(1900, 1, 1), 7, New Date(1900, 1, 1)}, {l(0)(0), l(0)(1), l(1)(0), l(1)(1)})
    End Sub

    <Fact>
    Public Sub TransfereAMatriculaParaOutraEscola()
        Dim idAluno = AlunoMatriculado(1)
        Assert.Equal("JAnularMatricula", Situacao(1).Dialog)
        d.SetValue("cmbSituacao", "TR - Transferida")
        Dim e = d.Click("JAnularMatricula.btGravar")
        Assert.Empty(e.Errors)
        Assert.Equal("JTransferenciaMatriculaNew", e.Dialog)

        ' No school named: refused.
        e = d.Click("JTransferenciaMatriculaNew.btGravar")
        Assert.Contains("Tem que preencher os dados da escola para onde o aluno vai ser tranferido.", e.Messages)
        d.Answer("OK")
        d.SetValue("txtCodigoEscola", "401234")
        d.SetValue("txtNomeEscola", "Escola " & S)
        d.SetValue("cmbTipoEscola", "Escola Básica")
        d.SetValue("dtpDataTransferencia", "20-11-2026")
        e = d.Click("JTransferenciaMatriculaNew.btGravar")
        Assert.Empty(e.Errors)
        Dim l = Linhas(idAluno)
        For Each x As DataRow In l
            Assert.Equal({3, New Date(2026, 11, 20)}, {x(0), CDate(x(1)).Date})
        Next
        Dim t = d.Query(R, "SELECT CodigoEscola, NomeEscola, Fk_TipologiaEscolaMISI FROM MatriculaTransferida WHERE Fk_Matricula = @p0", l(0)(2)).Rows
        Assert.Equal(1, t.Count)
        Assert.Equal({"401234", "Escola " & S, "2"}, t(0).ItemArray.Select(Function(x) CStr(x)))

        ' Opened again, the transfer shows what was saved.
        Situacao(1)
        Assert.Equal("JTransferenciaMatriculaNew", d.Click("JAnularMatricula.btGravar").Dialog)
        Assert.Equal("Escola " & S, d.Value("txtNomeEscola").Text)
        Assert.Equal("20-11-2026", d.Value("dtpDataTransferencia").Text)
        d.CloseForm()
    End Sub
End Class
