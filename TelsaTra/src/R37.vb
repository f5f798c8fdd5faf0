' Builds student forms as PDFs and delivers them as downloads. Each form combines enrolment,
' guardian, school and qualification data, and can list, per discipline, the modules graded zero.
' Clicking the button opens a dialog, and the dialog's SelecionouOpcoes event calls GeraMapa with
' the chosen year and options. GeraMapa either runs GeraFicheiro once for the selected student or
' once per student of the selected class. For a class, it then merges the per-student PDFs that
' GeraFicheiro collected in the shared listaRelatorios field into one download.
Imports Gizmox.WebGUI.Forms
Imports GalmelioDal
Imports GalmelioDal.DALMISI
Imports GalmelioMais.Core.Web
Imports GalmelioMais.Reporting
Imports TelsaTraDAL.DAL
Imports Gizmox.WebGUI.Common
Imports GalmelioMais.Core.Shared
Imports System.IO
Imports System.Web
Imports GalmelioMais.Core.Ext
Imports GalmelioMais.Core.Extensions.Data
Imports GalmelioMais.Core.Extensions.Collections
Imports TelsaTra.JEscolhe_AnoParaRenovacao
Imports RecorrenteService.DALDTOs
Imports System.Web.ApplicationServices
Imports RecorrenteService.Services

''' <summary>
''' Implementing IAmReportButton lets a host run this report through Print and read its names from
''' the button's tooltip and caption.
''' </summary>
Public Class R37
    Inherits UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Per-student PDF streams for a whole-class run. GeraMapa recreates the list on every run, and
    ''' GeraFicheiro with send False appends to it, so that path needs GeraMapa to have run first.
    ''' </summary>
    Private listaRelatorios As List(Of Stream)
    ''' <summary>
    ''' Each click creates a new dialog, so GeraMapa is subscribed once per dialog and runs only
    ''' when that dialog raises SelecionouOpcoes.
    ''' </summary>
    Private Sub cmdReport_Click(sender As Object, e As EventArgs) Handles cmdReport.Click
        Dim objJanela As New JEscolhe_AnoParaRenovacao
        AddHandler objJanela.SelecionouOpcoes, AddressOf GeraMapa
        objJanela.ShowDialog()
    End Sub

    ''' <summary>
    ''' Parameters come from the dialog. The year is the first year of the school year, and
    ''' incluirModulosEmAtraso decides whether the overdue-module slots are filled.
    ''' </summary>
    Private Sub GeraMapa(ano As Integer, todaATurma As Boolean, assinatura As String, incluirModulosEmAtraso As Boolean)
        ' Starting a fresh list keeps forms from a previous class run out of this merge.
        listaRelatorios = New List(Of Stream)
        Dim alunos As List(Of DTOListaAlunosDirectorTurma)
        If todaATurma Then
            alunos = (New TurmaService).DaListaAlunosTurma(ReportingHelper.Reporting_FK_Turma)
            For Each aluno In alunos
                ' Passing False makes each form go into listaRelatorios instead of being downloaded
                ' one by one. Pages follow the order returned by DaListaAlunosTurma.
                GeraFicheiro(aluno.FK_Aluno, ano, False, assinatura, incluirModulosEmAtraso)
            Next
            ' The streams are merged in the order they were added, which is the student order used
            ' in the loop.
            Dim ficheiro = Utils.JuntarVariosPDFsNumSo(Me, listaRelatorios)
            Me.SendFile(ficheiro, "renovacao.pdf", DownloadContentType.Pdf)
        Else
            ' A single student's form is sent directly, and listaRelatorios stays empty.
            GeraFicheiro(ReportingHelper.Reporting_FK_Aluno, ano, True, assinatura, incluirModulosEmAtraso)
        End If
    End Sub

    ''' <summary>
    ''' Builds one renewal form. When send is True it is downloaded at once; otherwise it is
    ''' appended to listaRelatorios for merging.
    ''' </summary>
    Private Sub GeraFicheiro(idAluno As Integer, ano As Integer, send As Boolean, assinatura As String, incluirModulosEmAtraso As Boolean)
        ' All other lookups key off this student record's Pk_IdentAluno.
        Dim aluno As New DALIDENT.IdentAluno(idAluno)

        ' Only the first cell of the enrolment query for this student and year is used as the
        ' enrolment id. Matricula and the guardian record are then loaded from it.
        Dim idMatricula As Integer = New MatriculaService().DaMatriculasAlunoAno(aluno.Pk_IdentAluno, ano).FirstCell(Of Integer)(0)
        Dim matricula As New Matricula(idMatricula)
        Dim encarreagoEducacao As New EncarregadoEducacao(matricula.EncarregadoEducacao)
        ' School header data always comes from the Escola record with key 1, whatever the student.
        Dim escola As New Escola(1)
        ' The qualification is found through its Fk_Aluno column. When none exists, IsNew is true,
        ' both lists stay empty, and the form shows no overdue modules.
        Dim habilitacao As New HabilitacoesRecorrente(HabilitacoesRecorrente.Columns.Fk_Aluno, aluno.Pk_IdentAluno)

        Dim listaDisciplinas As New List(Of HabilitacoesRecorrenteDisciplina)
        Dim listaModulos As New List(Of HabilitacoesRecorrenteDisciplinasModulo)

        If Not habilitacao.IsNew Then
            listaDisciplinas = New HabilitacoesRecorrenteDisciplinaCollection().Where(HabilitacoesRecorrenteDisciplina.Columns.Fk_HabilitacoesRecorrente, habilitacao.Pk_HabilitacoesRecorrente).Load.GetList
        End If

        ' Modules are queried only when there are disciplines, which also avoids an In comparison
        ' over an empty set.
        If listaDisciplinas.Any() Then
            listaModulos = New HabilitacoesRecorrenteDisciplinasModuloCollection().Where(HabilitacoesRecorrenteDisciplinasModulo.Columns.Fk_HabilitacoesRecorrenteDisciplinas, SubSonic.Comparison.In, (From x In listaDisciplinas Select x.Pk_HabilitacoesRecorrenteDisciplinas)).Load.GetList
        End If


        ' A module counts as overdue when its Nota is exactly 0.
        Dim listaModulosEmAtraso = listaModulos.FindAll(Function(x) x.Nota = 0)

        ' Keeps, in their loaded order, only disciplines that own at least one zero-graded module.
        ' The order decides which of the seven form slots each one gets.
        Dim listaDisciplinasComAtrasos = listaDisciplinas.FindAll(Function(x) Lists.IsIn(x.Pk_HabilitacoesRecorrenteDisciplinas, (From y In listaModulosEmAtraso Select y.Fk_HabilitacoesRecorrenteDisciplinas).Distinct.ToArray))

        Dim listaModulosEmAtrasoDisciplinas As New List(Of Tuple(Of String, String))
        For Each disciplinaAtrasada In listaDisciplinasComAtrasos
            Dim listaModulosEmAtrasoDestaDisciplina = listaModulosEmAtraso.FindAll(Function(x) x.Fk_HabilitacoesRecorrenteDisciplinas = disciplinaAtrasada.Pk_HabilitacoesRecorrenteDisciplinas)
            ' Pairs the discipline name with its distinct, sorted module ids joined by ", ". For
            ' example, zero-graded modules 3, 1 and 3 give "1, 3".
            listaModulosEmAtrasoDisciplinas.Add(New Tuple(Of String, String)(disciplinaAtrasada.NomeDisciplina, String.Join(", ", (From x In listaModulosEmAtrasoDestaDisciplina Select x.Fk_Modulo).Distinct.OrderBy(Function(t) t))))
        Next

        Dim relatorio As New Relatorios.Recorrente.R37

        Dim formula As New Relatorios.Recorrente.R37.Formula
        Dim dadosAluno As New Relatorios.Recorrente.R37.TabelaDadosAluno
        Dim dadosEE As New Relatorios.Recorrente.R37.TabelaDadosEE

        ' Tick-box fields that expect an X are all left blank on this form.
        formula.AlunoCom9ano_seSimInserirApenasX = ""
        formula.AlunoComEquivalencias_seSimInserirApenasX = ""
        formula.AlunoJaEmModulosDaEscola_seSimInserirApenasX = ""
        formula.AlunoJaEmModulosDeOutraEscola_seSimInserirApenasX = ""

        dadosAluno.AlunoEmail = aluno.Email
        ' Locality, nationality and birthplace are stored as ids and resolved to display text
        ' through the lookup tables.
        dadosAluno.AlunoLocalidade = (New Freguesias_Misi(aluno.Id_Freguesia_Residencia)).Freguesia
        dadosAluno.AlunoResidencia = aluno.Residencia
        dadosAluno.AlunoTelefone = aluno.TELEFONE1
        dadosAluno.AlunoTelemovel = aluno.Telemovel
        dadosAluno.AlunoNacionalidade = (New Nacionalidade_Misi(aluno.Id_Nacionalidade)).Nacionalidade
        ' Birthplace is resolved through the nationality table using the country id, so it prints
        ' a nationality name.
        dadosAluno.AlunoNaturalidade = (New Nacionalidade_Misi(aluno.Id_NaturalidadePais)).Nacionalidade

        formula.DadosAluno = dadosAluno

        dadosEE.EEEmail = encarreagoEducacao.Email
        dadosEE.EELocalidade = (New Freguesias_Misi(encarreagoEducacao.Fk_Freguesia)).Freguesia
        dadosEE.EENome = encarreagoEducacao.Nome
        dadosEE.EEParentesco = (New Parentesco_Misi(encarreagoEducacao.Tipo)).Parentesco
        dadosEE.EEResidencia = encarreagoEducacao.Residencia
        dadosEE.EETelefone = encarreagoEducacao.Telefone
        dadosEE.EETelemovel = encarreagoEducacao.Telemovel
        dadosEE.EENacionalidade = (New Nacionalidade_Misi(encarreagoEducacao.Fk_Nacionalidade)).Nacionalidade
        dadosEE.EENaturalidade = (New Nacionalidade_Misi(encarreagoEducacao.Fk_Naturalidade)).Nacionalidade

        formula.DadosEE = dadosEE

        ' The + is evaluated before &, so a year of 2023 prints as "2023/2024".
        formula.AnoLetivo = ano & "/" & ano + 1
        formula.AnoTurmaInscricao10ano_seSimInserirApenasX = ""
        formula.AnoTurmaInscricao11ano_seSimInserirApenasX = ""
        formula.AnoTurmaInscricao12ano_seSimInserirApenasX = ""
        formula.BilheteIdentidade_seSimInserirApenasX = ""
        formula.ChefeServicosAdministracaoEscolar = UserHelper.EscolaNomeChefeServicos
        formula.CURSO = habilitacao.NomeCurso
        ' The print date is the time of generation, not of enrolment.
        formula.DataImpressao = Now
        formula.EmailEscola = escola.Email
        formula.FotoAGrupamento = UserHelper.LogotiposRelatoriosProfissional.Logotipo_Escola
        ' No student photo is placed on the form.
        formula.FotoAluno = Nothing
        formula.Funcionario = UserHelper.TipoTipoUtilizadorPrograma
        formula.IDRelatorio = ""
        formula.Instituicao = ""
        formula.MatriculaCompletaNao_seSimInserirApenasX = ""
        formula.MatriculaCompletaSim_seSimInserirApenasX = ""
        formula.MoradaAgrupamento = escola.Morada
        formula.NFaxEscola = escola.Fax
        formula.NomeAgrupamento = escola.NomeImpressao
        formula.NomeAluno = aluno.Nome
        formula.NTeleEscola = escola.Telefone
        formula.NumBeneficiario = aluno.N_Benef
        formula.NumeroAluno = matricula.NumeroOrdemTurma
        formula.NumeroProcesso = aluno.NumeroProcesso
        formula.TemModulosEmAtrasoNao_seNaoInserirApenasX = ""
        formula.TemModulosEmAtrasoSim_seSimInserirApenasX = ""
        formula.TurmaInscricao10ano = ""
        formula.TurmaInscricao11ano = ""
        formula.TurmaInscricao12ano = ""
        ' The signature text chosen in the dialog is printed as given.
        formula.Rubrica = assinatura

        ' The form has seven discipline slots, indexes 0 to 6. Disciplines beyond the seventh
        ' match no Case and are left off, and unused slots are not assigned here.
        If incluirModulosEmAtraso Then
            For iDisciplina = 0 To listaModulosEmAtrasoDisciplinas.Count - 1
                Select Case iDisciplina
                    Case 0
                        formula.Disciplina1 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item1
                        formula.ModuloEmAtraso1 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item2
                    Case 1
                        formula.Disciplina2 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item1
                        formula.ModuloEmAtraso2 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item2
                    Case 2
                        formula.Disciplina3 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item1
                        formula.ModuloEmAtraso3 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item2
                    Case 3
                        formula.Disciplina4 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item1
                        formula.ModuloEmAtraso4 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item2
                    Case 4
                        formula.Disciplina5 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item1
                        formula.ModuloEmAtraso5 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item2
                    Case 5
                        formula.Disciplina6 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item1
                        formula.ModuloEmAtraso6 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item2
                    Case 6
                        formula.Disciplina7 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item1
                        formula.ModuloEmAtraso7 = listaModulosEmAtrasoDisciplinas(iDisciplina).Item2
                End Select

            Next
        End If


        ' All formula fields are set before SetFormula, so the PDF reflects the full set.
        relatorio.SetFormula(formula)

        ' The PDF is rendered into a byte array, which either path below uses.
        Dim ficheiro = relatorio.ToPDF
        If send Then
            ' Single-student path: the bytes are downloaded directly as renovacao.pdf.
            SendFile(ficheiro, "renovacao.pdf", DownloadContentType.Pdf)
        Else
            ' Class path: the bytes are wrapped in a MemoryStream so GeraMapa can merge them once
            ' the loop ends.
            listaRelatorios.Add(New MemoryStream(ficheiro))
        End If
    End Sub

    ''' <summary>
    ''' The send argument is ignored. Print only simulates a click, so output depends on what the
    ''' user selects in the dialog.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        cmdReport.PerformClick()
    End Sub

    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            ' No bytes are exposed here; files are delivered only through SendFile.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long report name is the button's tooltip text.
            Return ToolTip1.GetToolTip(cmdReport)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            ' The short report name is the button's caption.
            Return cmdReport.Text
        End Get
    End Property
End Class
