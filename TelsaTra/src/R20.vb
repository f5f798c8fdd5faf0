' Builds an individual student record sheet as a single PDF, either for one student or for every
' student in a class. Clicking the button checks that ReportingHelper holds a student and a class,
' then opens a chooser dialog whose PodeImprimir event calls GeraRelatorios with whether to print
' the whole class. GeraRelatorios calls ImprimeMapa once per student; each call loads the student,
' enrollment and guardian records, turns lookup ids into text, fills the Crystal Reports formulas
' and exports one PDF stream. The streams are merged into one PDF, which is stored in _pdf and
' downloaded only when _send is True. Print sets _send and then simulates the button click, so
' callers can produce the PDF without a download.
Imports System.ComponentModel
Imports System.IO
Imports Gizmox.WebGUI.Forms
Imports RecorrenteService.Services
Imports RecorrenteService.DALDTOs
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web
Imports GalmelioDal
Imports GalmelioDal.DALIDENT
Imports GalmelioDal.DALMISI
Imports Reports
Imports CrystalDecisions.CrystalReports.Engine
Imports GalmelioMais.Core.Web.Extensions
Imports TelsaTraDAL.DAL
Imports SubSonic

Public Class R20
    Inherits UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Decides whether GeraRelatorios downloads the merged PDF. It starts True and keeps whatever
    ''' value Print last set, so the setting also applies to later manual clicks.
    ''' </summary>
    Private _send As Boolean = True
    ''' <summary>
    ''' Holds the last merged PDF and is replaced on every GeraRelatorios run. It is Nothing until a
    ''' report has been produced or if a run stops at the empty check.
    ''' </summary>
    Private _pdf As Byte()
    Public Sub New()
        MyBase.New()
        ' Esta chamada é exigida pelo Windows Form Designer.
        InitializeComponent()
        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
    End Sub

    <Browsable(False)>
    Public ReadOnly Property PDF As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' The long report name is read from the button's tooltip, so editing that tooltip text changes
    ''' this value.
    ''' </summary>
    Public ReadOnly Property NomeExtensoRelatorio As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            Return ToolTip1.GetToolTip(btRpt)
        End Get
    End Property

    ''' <summary>
    ''' The short name is the button caption. It also becomes the download file name and the NomeMod
    ''' formula of the second subreport, so changing the caption changes both.
    ''' </summary>
    Public ReadOnly Property NomeReduzidoRelatorio As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            Return btRpt.Text
        End Get
    End Property

    Private Sub btPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRpt.Click

        ' Both ids must be nonzero even when the user will choose the whole class. The
        ' single-student path uses the student id, and ImprimeMapa always builds a Turma from the
        ' class id.
        If ReportingHelper.Reporting_FK_Aluno = 0 OrElse ReportingHelper.Reporting_FK_Turma = 0 Then
            MyMsg.W("Não selecionou o(a) Aluno(a) nem a turma.")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Report generation is driven by the dialog's PodeImprimir event, not by this method. The
        ' Boolean the event passes selects all students of the class (True) or only the selected
        ' student (False).
        Dim frm As New EscolherAluno_Todos_Seleccionado
        AddHandler frm.PodeImprimir, AddressOf GeraRelatorios

        frm.ShowDialog()
        Me.Cursor = Cursors.Default
     
    End Sub

    ''' <summary>
    ''' Collects one PDF stream per student by calling ImprimeMapa, then merges them and optionally
    ''' sends the result. The order of the list sets the page order in the merged PDF.
    ''' </summary>
    Private Sub GeraRelatorios(ByVal todos As Boolean)
        '*****************
        'CARREGAR STREAMS (DOCUMENTOS)
        Dim lstDocs As New List(Of Stream)
        Dim turmaService As New TurmaService
        Dim itm As DTOListaAlunosDirectorTurma


        If todos Then
            ' Each class entry supplies its own FK_Aluno and IDMatricula, so every student's
            ' enrollment fields come from that student's own enrollment.
            Dim lstAlunosTurma = turmaService.DaListaAlunosTurma(ReportingHelper.Reporting_FK_Turma)


            For Each itm In lstAlunosTurma
                lstDocs.Add(ImprimeMapa(itm.FK_Aluno, itm.IDMatricula))
            Next
        Else
            ' Uses the enrollment id held in ReportingHelper together with the selected student,
            ' which yields exactly one stream.
            lstDocs.Add(ImprimeMapa(ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_FK_Matricula))

        End If

        Me.Cursor = Cursors.Default

        ' The list can only be empty when the class returned no students, because the
        ' single-student branch always adds a stream.
        If lstDocs.Count = 0 Then
            MyMsg.W("Não existem registos para imprimir.")
            Exit Sub
        End If

        ' The streams are merged into one PDF via Utils.JuntarVariosPDFsNumSo. The result is
        ' stored in _pdf before any download, so the PDF property is filled even when _send is
        ' False.
        Me.Cursor = Cursors.WaitCursor

        'GERAR PDF COM STREAMS
        _pdf = Utils.JuntarVariosPDFsNumSo(Me, lstDocs)

        'ENVIAR PDF
        If _send Then
            ' The file name is the button caption plus ".pdf"; for example, a caption "R20" gives
            ' "R20.pdf".
            Me.SendFile(_pdf, NomeReduzidoRelatorio & ".pdf", DownloadContentType.Pdf)
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Returns a PDF stream for one student. The enrollment id only feeds the ASE, NEE, computer,
    ''' internet and guardian fields; everything else comes from the student record, the selected
    ''' class and UserHelper school settings.
    ''' </summary>
    Private Function ImprimeMapa(ByVal pkAluno As Integer, ByVal pkMatricula As Integer) As Stream
        Dim retStream As Stream = Nothing

        Dim utilS As New RecorrenteService.Services.UtilService
        Using rpt As New Reports.R20_FichaIndividualAluno

            'DADOS GERAIS

            Dim aluno = New IdentAluno(pkAluno)

            ' Defaults to "Feminino"; only Sexo exactly "M" switches it, so any other or empty
            ' value prints as female.
            Dim sexo As String = "Feminino"

            Dim Arquivo_BI As String = ""

            Dim localidade As String = ""

            Dim Nacionalidade As String = ""

            Dim Naturalidade As String = ""

            Dim Sist_Saude As String = ""

            Dim Validade_BI As String = ""

            ' Defaults to "Não" and becomes "Sim" only when the enrollment has the NEE flag set
            ' and true.
            Dim AseHasNEE As String = "Não"
            'Novos
            Dim Naturalidade_Pai As String = ""
            Dim Nacionalidade_Pai As String = ""
            Dim Formacao_Academica_Pai As String = ""
            Dim Profissao_Pai As String = ""
            Dim SituacaoEmprego_Pai As String = ""

            Dim Naturalidade_Mae As String = ""
            Dim Nacionalidade_Mae As String = ""
            Dim Formacao_Academica_Mae As String = ""
            Dim Profissao_Mae As String = ""
            Dim SituacaoEmprego_Mae As String = ""

            ' Each optional student field is resolved only when its HasValue flag is set;
            ' otherwise the empty-string default reaches the report.
            If aluno.ValidadeDocIdentHasValue Then
                Validade_BI = aluno.ValidadeDocIdent.ToShortDateString
            End If

            If aluno.Id_NaturalidadePaisHasValue Then
                ' Birthplace is resolved through the same Nacionalidade_Misi lookup as
                ' nationality, using the country id, so the report shows the lookup's
                ' Nacionalidade text.
                Naturalidade = (New Nacionalidade_Misi(aluno.Id_NaturalidadePais)).Nacionalidade
            End If

            If aluno.Id_NacionalidadeHasValue Then
                Nacionalidade = (New Nacionalidade_Misi(aluno.Id_Nacionalidade)).Nacionalidade
            End If

            ' Novos
            If aluno.Id_Naturalidade_PaiHasValue Then
                Naturalidade_Pai = (New Nacionalidade_Misi(aluno.Id_Naturalidade_Pai)).Nacionalidade
            End If
            If aluno.Id_Nacionalidade_PaiHasValue Then
                Nacionalidade_Pai = (New Nacionalidade_Misi(aluno.Id_Nacionalidade_Pai)).Nacionalidade
            End If
            If aluno.Codigo_Nivel_PaiHasValue Then
                Formacao_Academica_Pai = (New FormacaoAcademica_Misi(aluno.Codigo_Nivel_Pai)).FormacaoAcademica
            End If
            If aluno.Codigo_Socio_PaiHasValue Then
                Profissao_Pai = (New Profissao_Misi(aluno.Codigo_Socio_Pai)).Profissao
            End If
            If aluno.Id_SituacaoEmp_PaiHasValue Then
                SituacaoEmprego_Pai = (New SituacaoEmprego_Misi(aluno.Id_SituacaoEmp_Pai)).SituacaoEmp
            End If

            If aluno.Id_Naturalidade_MaeHasValue Then
                Naturalidade_Mae = (New Nacionalidade_Misi(aluno.Id_Naturalidade_Mae)).Nacionalidade
            End If
            If aluno.Id_Nacionalidade_MaeHasValue Then
                Nacionalidade_Mae = (New Nacionalidade_Misi(aluno.Id_Nacionalidade_Mae)).Nacionalidade
            End If
            If aluno.Codigo_Nivel_MaeHasValue Then
                Formacao_Academica_Mae = (New FormacaoAcademica_Misi(aluno.Codigo_Nivel_Mae)).FormacaoAcademica
            End If
            If aluno.Codigo_Socio_MaeHasValue Then
                Profissao_Mae = (New Profissao_Misi(aluno.Codigo_Socio_Mae)).Profissao
            End If
            If aluno.Id_SituacaoEmp_MaeHasValue Then
                SituacaoEmprego_Mae = (New SituacaoEmprego_Misi(aluno.Id_SituacaoEmp_Mae)).SituacaoEmp
            End If

            If aluno.Sexo = "M" Then
                sexo = "Masculino"
            End If


            'NOVOS DOC. ID. ALUNO
            Dim Emissao_BI As String = ""
            Dim TipoDocIdent As String = ""
            ' Maps document type codes to display text. Any code not listed (for example 6) leaves
            ' TipoDocIdent empty.
            Select Case aluno.Id_TipoDocIdent
                Case 1
                    TipoDocIdent = "Bilhete de Identidade"
                Case 2
                    TipoDocIdent = "Cédula Pessoal"
                Case 3
                    TipoDocIdent = "Passaporte"
                Case 4
                    TipoDocIdent = "Autorização de Residência"
                Case 5
                    TipoDocIdent = "Cartão do Cidadão"
                Case 9
                    TipoDocIdent = "Outro"

            End Select
            ' This free-text document number fills the report's NumBI field, whatever document
            ' type was chosen.
            Dim outroDocIdent As String = aluno.OutroDocIdent

            If aluno.Data_BiHasValue Then
                Emissao_BI = aluno.Data_Bi.ToShortDateString
            End If

            If aluno.Id_ArquivoHasValue Then
                Arquivo_BI = (New ArquivoIdentificacao(aluno.Id_Arquivo)).Descr
            End If
            'FIM BI

            'CC -ALUNO
            Dim NumCedula As String = aluno.Cedula
            'FIM CC

            'PP-ALUNO
            Dim Passaporte As String = aluno.Passaporte
            'FIM PP

            'FISCAL-ALUNO
            Dim NumFiscal_Aluno As String = aluno.NFiscal
            'FIM FISc --------------------------

            'ALUNO
            'SAUDE
            Dim NumBeneficiario As String = aluno.N_Benef
            If aluno.Id_Servico_SocialHasValue Then
                Sist_Saude = (New SistemaSaude(aluno.Id_Servico_Social)).Nome
            End If
            'FIM
            'FIM --------------------------------

            'PAI
            Dim Nome_Pai As String = aluno.Pai

            ' The father's tax number is kept as an Integer and passed with SetFormula(Of
            ' Integer), unlike the student's, which is a String.
            Dim NumFiscal_Pai As Integer = aluno.NFiscalPAI

            Dim ContactoPai As String = aluno.Telemovel_Pai
            ' Falls back to TELEFONE2 only when the father's mobile is an empty string; the
            ' mother's contact falls back to TELEFONE3 in the same way.
            If ContactoPai = "" Then
                ContactoPai = aluno.TELEFONE2
            End If

            'FIM PAI-----------------------------------------------

            'MAE

            Dim Nome_Mae As String = aluno.Mae

            Dim NumFiscal_Mae As Integer = aluno.NFiscalMAE
            Dim ContactoMae As String = aluno.Telemovel_Mae

            If ContactoMae = "" Then
                ContactoMae = aluno.TELEFONE3
            End If
            'FIM MAE----------------------------------------------

            'MORADA (POSTAL)
            Dim Morada As String = aluno.Residencia

            'N_ELEMENTOS_AGREG_FAMIL
            Dim NumElementosAgregadoFamiliar As Integer = aluno.NElementosAgregado

            ' The postal code description comes back with "#" as a separator, which is replaced by
            ' spaces for printing.
            localidade = utilS.DaDadosCodigoPostal(aluno.Id_Codigo_Postal).Replace("#", " ")

            ' Enrollment and guardian fields keep these defaults whenever pkMatricula is zero or
            ' negative or no guardian is linked.
            Dim Escalao_ASE As String = ""
            Dim EE_Tipo As String = ""
            Dim EE_Nome As String = ""
            Dim EE_Naturalidade As String = ""
            Dim EE_Nacionalidade As String = ""
            Dim EE_FormAcaProf As String = ""
            Dim EE_Profissao As String = ""
            Dim EE_SitEmprego As String = ""
            Dim AlunoTemComputador As String = "Não"
            Dim AlunoTemInternet As String = "Não"
            Dim EE_Contacto As String = ""
            Dim EE_Email As String = ""
            Dim EE_Morada As String = ""
            Dim EE_CodPostal As String = ""

            If pkMatricula > 0 Then

                Dim matricula As New Matricula(pkMatricula)

                ' The ASE bracket is read only for an existing enrollment with a non-DBNull value.
                ' The flag checks below run even when the record IsNew.
                If Not matricula.IsNew Then
                    If matricula.EscalaoAse IsNot DBNull.Value Then
                        Escalao_ASE = matricula.EscalaoAse
                    End If
                End If

                If matricula.AlunoComNEEHasValue AndAlso matricula.AlunoComNEE Then
                    AseHasNEE = "Sim"
                End If

                If matricula.TemComputadorHasValue AndAlso matricula.TemComputador Then
                    AlunoTemComputador = "Sim"
                End If

                If matricula.TemInternetHasValue AndAlso matricula.TemInternet Then
                    AlunoTemInternet = "Sim"
                End If

                ' Guardian data is loaded only when the enrollment references a guardian. Each
                ' guardian lookup is then skipped when its foreign key is not positive.
                If matricula.EncarregadoEducacao <> 0 Then
                    Dim ee = New EncarregadoEducacao(matricula.EncarregadoEducacao)

                    ' The guardian's relationship is resolved without a guard, unlike the other
                    ' guardian lookups below.
                    EE_Tipo = (New Parentesco_Misi(ee.Tipo)).Parentesco

                    EE_Nome = ee.Nome

                    If ee.Fk_Naturalidade > 0 Then
                        EE_Naturalidade = (New Nacionalidade_Misi(ee.Fk_Naturalidade)).Nacionalidade
                    End If

                    If ee.Fk_Nacionalidade > 0 Then
                        EE_Nacionalidade = (New Nacionalidade_Misi(ee.Fk_Nacionalidade)).Nacionalidade
                    End If

                    If ee.Fk_FormacaoProfissional > 0 Then
                        EE_FormAcaProf = (New FormacaoAcademica_Misi(ee.Fk_FormacaoProfissional)).FormacaoAcademica
                    End If

                    If ee.Fk_Profissao > 0 Then
                        EE_Profissao = (New Profissao_Misi(ee.Fk_Profissao)).Profissao
                    End If

                    If ee.Fk_SituacaoEmprego > 0 Then
                        EE_SitEmprego = (New SituacaoEmprego_Misi(ee.Fk_SituacaoEmprego)).SituacaoEmp
                    End If
                    EE_Contacto = ee.Telefone
                    EE_Email = ee.Email
                    EE_Morada = ee.Residencia
                    ' Formats the guardian's postal code as Codigo-CP3 followed by Localidade; for
                    ' example, Codigo 1234, CP3 567 and Localidade "X" give "1234-567 X".
                    Dim cp As New T_Codigos_Postai(ee.Fk_CodigoPostal)
                    EE_CodPostal = cp.Codigo & "-" & cp.CP3 & " " & cp.Localidade

                End If

            End If
            '20/04/2015
            rpt.Database.Tables(0).SetDataSource(New ImpressoesServicesNew().ImprimirFotoAluno(pkAluno))


            ' Subreport 0 receives the school's print name, while subreport 1 further down
            ' receives the module name and school contact lines.
            rpt.Subreports(0).SetFormula(Of String)("NomeEscola", UserHelper.EscolaNomeEscolaImpressao)

            'Buscar matricula final, para obter número turma.
            Dim dtMatriculas = New MatriculaService().DaMatriculasAlunoAno(pkAluno, UserHelper.AnoLectivoInteiro)

            ' Concatenates the Nome of every enrollment the student has in the current school year
            ' with no separator. For example, rows "10A" and "10B" produce "10A10B".
            Dim strTurmasAno As String = ""
            For Each drow As DataRow In dtMatriculas.Rows
                strTurmasAno &= drow("Nome")
            Next

            rpt.SetFormula(Of String)("Escola", UserHelper.EscolaNomeEscola)
            rpt.SetFormula(Of String)("AnoLectivo", UserHelper.AnoLectivoPeriodoActivoTexto)
            rpt.SetFormula(Of String)("AnoTurmaNumOrdem_1", strTurmasAno)
            rpt.SetFormula(Of String)("Validade_BI", Validade_BI)
            ' The vaccine validity field is always sent blank.
            rpt.SetFormula(Of String)("ValidadeVacina", "")
            rpt.SetFormula(Of String)("EscalaoSubsidio", Escalao_ASE)
            rpt.SetFormula(Of String)("NumElementosAgregadoFamiliar", NumElementosAgregadoFamiliar.ToString)
            rpt.SetFormula(Of String)("NecessidadesEducativasEspeciais", AseHasNEE)
            rpt.SetFormula(Of String)("TemComputador", AlunoTemComputador)
            rpt.SetFormula(Of String)("TemInternet", AlunoTemInternet)

            rpt.SetFormula(Of String)("NaturalidadePai", Naturalidade_Pai)
            rpt.SetFormula(Of String)("NacionalidadePai", Nacionalidade_Pai)
            rpt.SetFormula(Of String)("FormacaoAcademicaPai", Formacao_Academica_Pai)
            rpt.SetFormula(Of String)("ProfissaoPai", Profissao_Pai)
            rpt.SetFormula(Of String)("SituacaoEmpregoPai", SituacaoEmprego_Pai)

            rpt.SetFormula(Of String)("NaturalidadeMae", Naturalidade_Mae)
            rpt.SetFormula(Of String)("NacionalidadeMae", Nacionalidade_Mae)
            rpt.SetFormula(Of String)("FormacaoAcademicaMae", Formacao_Academica_Mae)
            rpt.SetFormula(Of String)("ProfissaoMae", Profissao_Mae)
            rpt.SetFormula(Of String)("SituacaoEmpregoMae", SituacaoEmprego_Mae)

            rpt.SetFormula(Of String)("NomeAluno", aluno.Nome)
            ' The process number is converted to text because the formula is declared as String.
            rpt.SetFormula(Of String)("NumProcesso", aluno.NumeroProcesso.ToString)
            rpt.SetFormula(Of String)("Sexo", sexo)
            rpt.SetFormula(Of System.DateTime)("DataNascimento", aluno.Nascimento)

            'NOVOS
            rpt.SetFormula(Of String)("NumBI", outroDocIdent)
            rpt.SetFormula(Of String)("TipoDocIdent", TipoDocIdent)

            rpt.SetFormula(Of String)("Emissao_BI", Emissao_BI)
            rpt.SetFormula(Of String)("Arquivo_BI", Arquivo_BI)
            rpt.SetFormula(Of String)("Naturalidade", Naturalidade)
            rpt.SetFormula(Of String)("Nacionalidade", Nacionalidade)

            rpt.SetFormula(Of String)("NumCedula", NumCedula)

            rpt.SetFormula(Of String)("NumPassaporte", Passaporte)

            rpt.SetFormula(Of String)("NumFiscal_Aluno", NumFiscal_Aluno)

            rpt.SetFormula(Of String)("NumBeneficiario", NumBeneficiario)
            rpt.SetFormula(Of String)("SistemaSaude", Sist_Saude)
            rpt.SetFormula(Of String)("NomePai", Nome_Pai)
            rpt.SetFormula(Of Integer)("NumFiscal_Pai", NumFiscal_Pai)

            rpt.SetFormula(Of String)("ContactoPai", ContactoPai)
            rpt.SetFormula(Of String)("NomeMae", Nome_Mae)
            rpt.SetFormula(Of Integer)("NumFiscal_Mae", NumFiscal_Mae)
            rpt.SetFormula(Of String)("ContactoMae", ContactoMae)

            rpt.SetFormula(Of String)("MoradaAluno", Morada)
            rpt.SetFormula(Of String)("CodigoPostal", localidade)
            rpt.SetFormula(Of String)("TelefoneAluno", aluno.TELEFONE1)
            rpt.SetFormula(Of String)("TelemovelAluno", aluno.Telemovel)
            rpt.SetFormula(Of String)("EmailAluno", aluno.Email)

            ' Built as the integer school year minus one, a slash, then the integer year, so it
            ' always spans the two years ending at the current one.
            rpt.SetFormula(Of String)("AnoLectivo_Anterior", UserHelper.AnoLectivoInteiro - 1 & "/" & UserHelper.AnoLectivoInteiro)


            Dim anoEnsino As String = ""

            Dim TurmaAnterior As String = ""

            ' The class comes from ReportingHelper, not from the student being printed. In the
            ' all-students path, every sheet shows the same school year and class.
            Dim turmaActual = New Turma(ReportingHelper.Reporting_FK_Turma)

            ' Only Fk_Ano values 14, 15 and 16 produce a year label; any other value leaves
            ' AnoEscolar empty.
            Select Case turmaActual.Fk_Ano
                Case 14
                    anoEnsino = "10º"
                Case 15
                    anoEnsino = "11º"
                Case 16
                    anoEnsino = "12º"
            End Select

            ' TurmaAnterior holds the designation of the selected class itself.
            TurmaAnterior = turmaActual.Designacao

            rpt.SetFormula(Of String)("AnoEscolar", anoEnsino)
            rpt.SetFormula(Of String)("TurmaAnterior", TurmaAnterior)
            'E.E
            rpt.SetFormula(Of String)("Escalao_Ase", Escalao_ASE)
            rpt.SetFormula(Of String)("ParentescoEE", EE_Tipo)
            rpt.SetFormula(Of String)("NomeEE", EE_Nome)
            rpt.SetFormula(Of String)("NaturalidadeEE", EE_Naturalidade)
            rpt.SetFormula(Of String)("NacionalidadeEE", EE_Nacionalidade)
            rpt.SetFormula(Of String)("ContactoEE", EE_Contacto)
            rpt.SetFormula(Of String)("EmailEE", EE_Email)
            rpt.SetFormula(Of String)("MoradaEE", EE_Morada)
            rpt.SetFormula(Of String)("CodigoPostalEE", EE_CodPostal)
            rpt.SetFormula(Of String)("FormacaoAcademicaEE", EE_FormAcaProf)
            rpt.SetFormula(Of String)("ProfissaoEE", EE_Profissao)
            rpt.SetFormula(Of String)("SituacaoEmpregoEE", EE_SitEmprego)


            ' The second subreport receives the report's short name and the school contact details
            ' from UserHelper.
            rpt.Subreports(1).SetFormula(Of String)("NomeMod", NomeReduzidoRelatorio)

            rpt.Subreports(1).SetFormula(Of String)("MoradaEscola", UserHelper.EscolaMoradaEscola & " - " & UserHelper.EscolaCodigoPostalEscola)
            rpt.Subreports(1).SetFormula(Of String)("TelEscola", UserHelper.EscolaTelefoneEscola)
            rpt.Subreports(1).SetFormula(Of String)("FaxEscola", UserHelper.EscolaFaxEscola)
            rpt.Subreports(1).SetFormula(Of String)("EmailEscola", UserHelper.EscolaEmailEscola)

            ' Exported inside the Using block, so the report is disposed after export while the
            ' returned stream stays with the caller.
            retStream = rpt.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)

        End Using
        Return retStream
    End Function


    ''' <summary>
    ''' Stores the send choice and triggers the same click path as the user would, including the
    ''' selection check and the chooser dialog.
    ''' </summary>
    Public Sub Print(send As Boolean) Implements IAmReportButton.Print
        _send = send
        Me.btRpt.PerformClick()

    End Sub
End Class
