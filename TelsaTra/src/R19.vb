' Produces a PDF data-update request form for one student or for every student of a class,
' delivered as a file download. Clicking the button opens one of two modal dialogs, chosen by
' singleStudent, and their events call GeraReportSingle or GeraReport. Both gather one stream per
' student from GenerateReport and send either that single stream or a merged PDF. GenerateReport
' loads the student, the enrolment and the guardian records, turns ids and codes into display
' text, and writes each value into a Crystal Reports formula before exporting. The current
' student, enrolment and class ids are read from ReportingHelper, so they must be set before a
' click.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports i9.NovidadesClientesViewer
Imports GalmelioDal
Imports GalmelioDal.DALIDENT
Imports GalmelioDal.DALMISI
Imports GalmelioMais.Core.Extensions
Imports GalmelioMais.Core.Shared
Imports GalmelioMais.Core.Web.Extensions
Imports TelsaTraDAL.DAL
Imports RecorrenteService.DALDTOs
Imports RecorrenteService.Services
Imports Reports

Public Class R19
    Inherits GalmelioMais.Core.Web.UserControlBase
    Implements IAmReportButton

    ''' <summary>
    ''' Set by Print just before it simulates the button click.
    ''' </summary>
    Private _send As Boolean = True

    Private _pdf As Byte()

    Private _DescricaoErro As String = ""

    Private lpdf As List(Of IO.Stream)

    ''' <summary>
    ''' singleStudent decides which dialog the button opens and so which report path runs.
    ''' </summary>
    Public Sub New(ByVal singleStudent As Boolean)

        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.singleStudent = singleStudent
    End Sub
    ''' <summary>
    ''' Nome por extenso do Relatório
    ''' </summary>
    Public ReadOnly Property NomeExtensoRelatorio() As String Implements IAmReportButton.NomeExtensoRelatorio
        Get
            ' The long report name is whatever tooltip the button carries, so editing the tooltip
            ' in the designer changes the name exposed through the interface.
            Return ToolTip1.GetToolTip(btRpt)
        End Get
    End Property

    Public ReadOnly Property NomeReduzidoRelatorio() As String Implements IAmReportButton.NomeReduzidoRelatorio
        Get
            ' The button caption is the short name, and GenerateReport also prints it after "Mod."
            ' in the second subreport.
            Return btRpt.Text
        End Get
    End Property

    Sub Print(ByVal send As Boolean) Implements IAmReportButton.Print
        _send = send
        ' PerformClick sends programmatic printing through the same dialog-driven flow as a user
        ' click, so a caller still gets the modal dialog.
        btRpt.PerformClick()
    End Sub


    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btRpt.Click
        If singleStudent Then
            ' The handler is attached before ShowDialog so that the event raised while the dialog
            ' is open reaches GeraReportSingle with the chosen observations.
            Dim frmObs = New JEscolheObs()
            AddHandler frmObs.OpcoesEscolhidas, AddressOf Me.GeraReportSingle
            frmObs.ShowDialog()
        Else
            ' This dialog raises PodeImprimir with an all-students flag plus observations, which
            ' GeraReport receives.
            Dim tmp As New EscolherAluno_Todos_Seleccionado_ComObs()
            AddHandler tmp.PodeImprimir, AddressOf GeraReport
            tmp.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Builds the form for the current student and enrolment taken from ReportingHelper, passing
    ''' the chosen observations through.
    ''' </summary>
    Private Sub GeraReportSingle(obs As String)
        Dim lpdf As New List(Of IO.Stream)
        lpdf.Add(GenerateReport(ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_FK_Matricula, obs))

        If lpdf.Count = 0 Then
            MyMsg.W("Não existem dados a serem imprimidos.")
        ElseIf lpdf.Count = 1 Then
            ' With a single stream its bytes are sent as they are, with no merge step, under a
            ' fixed file name.
            SendFile(lpdf(0).ToByteArray(8192), "AtualizacaoDados.pdf", DownloadContentType.Pdf)
        Else
            ' Several streams are combined into one PDF by Utils.JuntarVariosPDFsNumSo before
            ' download.
            SendFile(Utils.JuntarVariosPDFsNumSo(Me, lpdf), "AtualizacaoDados.pdf", DownloadContentType.Pdf)
        End If
    End Sub

    Private Sub GeraReport(ByVal todos As Boolean, ByVal obs As String)
        Dim lpdf As New List(Of IO.Stream)

        If todos Then
            Dim s = New TurmaService()
            ' Each entry carries its own FK_Aluno and IDMatricula, so each form reads that
            ' student's own enrolment for computer, internet and guardian data.
            Dim r As List(Of DTOListaAlunosDirectorTurma) = s.DaListaAlunosTurma(ReportingHelper.Reporting_FK_Turma)
            For Each dto In r
                lpdf.Add(GenerateReport(dto.FK_Aluno, dto.IDMatricula, obs))
            Next
        Else
            lpdf.Add(GenerateReport(ReportingHelper.Reporting_FK_Aluno, ReportingHelper.Reporting_FK_Matricula, obs))
        End If

        If lpdf.Count = 0 Then
            MyMsg.W("Não existem dados a serem imprimidos.")
        ElseIf lpdf.Count = 1 Then
            SendFile(lpdf(0).ToByteArray(8192), "AtualizacaoDados.pdf", DownloadContentType.Pdf)
        Else
            ' For example, a class of 25 students yields 25 streams, merged in list order into one
            ' downloaded PDF.
            SendFile(Utils.JuntarVariosPDFsNumSo(Me, lpdf), "AtualizacaoDados.pdf", DownloadContentType.Pdf)
        End If

    End Sub


    ''' <summary>
    ''' Fills every report formula for one student and returns the report exported as a PDF stream;
    ''' lookups that find nothing fall back to empty strings via TryGetValue.
    ''' </summary>
    Private Function GenerateReport(ByVal idAluno As Integer, ByVal idMatricula As Integer, ByVal obs As String) As IO.Stream
        ' Faz Reporting Rm Memória
        Dim utilService As New UtilService()

        ' The Using block disposes the report document, but the export at the end runs before
        ' disposal, so the returned stream is already complete.
        Using report As Reports.R19_PedidoActualizacaoDados = New Reports.R19_PedidoActualizacaoDados()
            ' Preparar Parametros


            Dim a As New IdentAluno(idAluno)


            ' A missing residence parish id falls back to 0 before the parish code is looked up.
            Dim cp As String = utilService.DaCodFreguesia(utilService.TryGetValue(Of Integer)(a.Id_Freguesia_Residencia, 0))
            ' The parish code's leading characters are reused as lookup keys, the first four for
            ' the municipality and the first two for the district.
            Dim codCon As String = Mid(cp, 1, 4)
            Dim codDis As String = Mid(cp, 1, 2)

            Dim distrito As New Distritos_Misi(utilService.DaIDDistrito(codDis))
            Dim concelho As New Concelhos_Misi(utilService.DaIDConcelho(codCon))
            Dim freguesia As New Freguesias_Misi(utilService.DaIDFreguesia(cp))

            Dim tid As String = ""
            ' Ids without a case here, such as 6 to 8, leave the document type blank.
            Select Case a.Id_TipoDocIdent
                Case 1
                    tid = "Bilhete de Identidade"
                Case 2
                    tid = "Cédula Pessoal"
                Case 3
                    tid = "Passaporte"
                Case 4
                    tid = "Autorização de Residência"
                Case 5
                    tid = "Cartão do Cidadão"
                Case 9
                    tid = "Outro"
            End Select

            Dim ds As String = utilService.TryGetValue(Of String)(distrito.Distrito, "")
            Dim cs As String = utilService.TryGetValue(Of String)(concelho.Concelho, "")
            Dim fs As String = utilService.TryGetValue(Of String)(freguesia.Freguesia, "")
            Dim sexo = "Masculino"
            ' Any value other than "F", including empty, prints as Masculino.
            If a.Sexo = "F" Then sexo = "Feminino"
            Dim rg As String = ""
            Dim dte As String = ""
            Dim numDocIdent As String = utilService.TryGetValue(Of String)(a.OutroDocIdent, "")

            ' The issuing archive is looked up only when an archive id exists and a document
            ' number is present.
            If a.Id_ArquivoHasValue AndAlso numDocIdent <> "" Then
                Dim ridarq As New ArquivoIdentificacao(a.Id_Arquivo)
                rg = ridarq.Descr
            End If

            ' The issue date uses the current culture's short date format.
            If a.Data_BiHasValue Then dte = a.Data_Bi.ToShortDateString

            ' Nacionalidades
            Dim nac As String = utilService.TryGetValue(Of String)(New DALMISI.Nacionalidade_Misi(a.Id_NaturalidadePais).Nacionalidade, "")
            Dim nac2 As String = utilService.TryGetValue(Of String)(New DALMISI.Nacionalidade_Misi(a.Id_Nacionalidade).Nacionalidade, "")

            Dim penc As String = ""
            ' The postal code details come back with "#" separators, which are turned into spaces
            ' for printing.
            If a.Id_Codigo_PostalHasValue Then _
               penc = utilService.DaDadosCodigoPostal(utilService.TryGetValue(Of Integer)(a.Id_Codigo_Postal, 0)).Replace("#", " ")

            Dim distpc As String = ""
            Dim distnet As String = ""
            Dim rmat As New Matricula(idMatricula)

            ' An unset flag leaves the field blank rather than printing "Não", so unknown and no
            ' stay distinct.
            If rmat.TemComputadorHasValue Then
                distpc = If(rmat.TemComputador, "Sim", "Não")
            End If
            If rmat.TemInternetHasValue Then
                distnet = If(rmat.TemInternet, "Sim", "Não")
            End If
            ' Parent nationality lookups run without a HasValue check, unlike the profession
            ' lookups below, and rely on TryGetValue for the empty fallback.
            Dim nacp As String = utilService.TryGetValue(Of String)(New DALMISI.Nacionalidade_Misi(a.Id_Naturalidade_Pai).Nacionalidade, "")
            Dim nac2p As String = utilService.TryGetValue(Of String)(New DALMISI.Nacionalidade_Misi(a.Id_Nacionalidade_Pai).Nacionalidade, "")
            Dim nacm As String = utilService.TryGetValue(Of String)(New DALMISI.Nacionalidade_Misi(a.Id_Naturalidade_Mae).Nacionalidade, "")
            Dim nac2m As String = utilService.TryGetValue(Of String)(New DALMISI.Nacionalidade_Misi(a.Id_Nacionalidade_Mae).Nacionalidade, "")
            Dim profp As String = ""
            Dim profm As String = ""
            If a.Codigo_Socio_PaiHasValue Then profp = New DALMISI.Profissao_Misi(a.Codigo_Socio_Pai).Profissao
            If a.Codigo_Socio_MaeHasValue Then profm = New DALMISI.Profissao_Misi(a.Codigo_Socio_Mae).Profissao

            Dim grparenteco As String = ""
            Dim nomeee As String = ""
            Dim telee As String = ""
            Dim niree As String = ""
            Dim naturalee As String = ""
            Dim nacionalee As String = ""
            Dim proffe As String = ""
            Dim emaile As String = ""
            ' All guardian fields stay as empty strings when the enrolment has no guardian, so the
            ' formulas below still get a value.
            If rmat.EncarregadoEducacaoHasValue Then
                Dim ree As New EncarregadoEducacao(rmat.EncarregadoEducacao)
                grparenteco = New DALMISI.Parentesco_Misi(ree.Tipo).Parentesco
                nomeee = ree.Nome
                telee = ree.Telemovel
                niree = ree.Nif

                emaile = ree.Email

                If ree.Fk_NacionalidadeHasValue Then _
                    nacionalee = New DALMISI.Nacionalidade_Misi(ree.Fk_Nacionalidade).Nacionalidade

                If ree.Fk_NaturalidadeHasValue Then _
                    naturalee = New DALMISI.Nacionalidade_Misi(ree.Fk_Naturalidade).Nacionalidade
                If ree.Fk_ProfissaoHasValue Then _
                    proffe = New DALMISI.Profissao_Misi(ree.Fk_Profissao).Profissao
            End If
            Dim ss As String = ""
            If a.Id_Servico_SocialHasValue Then
                ss = New DALMISI.SistemaSaude(a.Id_Servico_Social).Nome
            End If
            ' Crystal formula text must be a formula literal, so the school name is wrapped in
            ' single quotes after FazTexto processes it.
            report.Subreports(0).DataDefinition.FormulaFields("NomeEscola").Text =
            "'" & utilService.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"
            report.SetFormula(Of String)("Escola", UserHelper.EscolaNomeEscolaImpressao)
            report.SetFormula(Of String)("Numero", CStr(a.NumeroProcesso))
            report.SetFormula(Of String)("NomeAluno", a.Nome)
            report.SetFormula(Of String)("Sexo", sexo)
            report.SetFormula(Of String)("DataNascimento", CStr(a.Nascimento))
            report.SetFormula(Of String)("NIF_Aluno", a.NFiscal)
            report.SetFormula(Of String)("NumBI", numDocIdent)
            report.SetFormula(Of String)("TipoDocumentoIdent", tid)
            report.SetFormula(Of String)("BIArquivoIdentificacao", rg)
            report.SetFormula(Of String)("BIEmissao", dte)
            report.SetFormula(Of String)("NaturalidadeAluno", nac)
            report.SetFormula(Of String)("NacionalidadeAluno", nac2)
            report.SetFormula(Of String)("ResidenciaAluno", a.Residencia)
            report.SetFormula(Of String)("CodigoPostalAluno", penc)
            report.SetFormula(Of String)("DistritoAluno", ds)
            report.SetFormula(Of String)("FreguesiaAluno", fs)
            report.SetFormula(Of String)("ConcelhoAluno", cs)
            report.SetFormula(Of String)("TelefoneAluno", a.TELEFONE1)
            report.SetFormula(Of String)("TelemovelAluno", a.Telemovel)
            report.SetFormula(Of String)("EmailAluno", a.Email)
            report.SetFormula(Of String)("TemPC", distpc)
            report.SetFormula(Of String)("TemNet", distnet)
            report.SetFormula(Of String)("NomePai", a.Pai)
            report.SetFormula(Of String)("TelefonePai", a.Telemovel_Pai)
            report.SetFormula(Of String)("Nif_Pai", a.NFiscalPAI)
            report.SetFormula(Of String)("NacionalidadePai", nac2p)
            report.SetFormula(Of String)("NaturalidadePai", nacp)
            report.SetFormula(Of String)("ProfPai", profp)
            report.SetFormula(Of String)("NomeMae", a.Mae)
            report.SetFormula(Of String)("TelefoneMae", a.Telemovel_Mae)
            report.SetFormula(Of String)("Nif_Mae", a.NFiscalMAE)
            report.SetFormula(Of String)("NacionalidadeMae", nac2m)
            report.SetFormula(Of String)("Naturalidade", nacm)
            report.SetFormula(Of String)("ProfMae", profm)
            report.SetFormula(Of String)("GrauParentescoEE", grparenteco)
            report.SetFormula(Of String)("NomeEE", nomeee)
            report.SetFormula(Of String)("TelefoneEE", telee)
            report.SetFormula(Of String)("NIF_EE", niree)
            report.SetFormula(Of String)("NacionalidadeEE", nacionalee)
            report.SetFormula(Of String)("NaturalidadeEE", naturalee)
            report.SetFormula(Of String)("ProfEE", proffe)
            report.SetFormula(Of String)("SistemaSaude", ss)
            report.SetFormula(Of String)("NumBeneficiario", a.N_Benef)
            report.SetFormula(Of String)("EmailPai", a.Email_Pai)
            report.SetFormula(Of String)("EmailMae", a.Email_Mae)
            report.SetFormula(Of String)("EmailEE", emaile)
            ' The guardian signature section is switched off for this form.
            report.SetFormula("ImprimeAssEE", False)

            ' Subreports are addressed by position: index 0 receives the school name and index 1
            ' the model name and school contacts, so reordering subreports in the report file
            ' would send these values to the wrong place.
            report.Subreports(1).DataDefinition.FormulaFields(
            "NomeMod").Text = "'Mod. " & btRpt.Text & "'"
            report.Subreports(1).DataDefinition.FormulaFields(
            "MoradaEscola").Text = "'" & utilService.FazTexto(UserHelper.EscolaMoradaEscola) & "'"
            report.Subreports(1).DataDefinition.FormulaFields(
            "TelEscola").Text = "'" & utilService.FazTexto(UserHelper.EscolaTelefoneEscola) & "'"
            report.Subreports(1).DataDefinition.FormulaFields(
            "FaxEscola").Text = "'" & utilService.FazTexto(UserHelper.EscolaFaxEscola) & "'"
            report.Subreports(1).DataDefinition.FormulaFields(
            "EmailEscola").Text = "'" & utilService.FazTexto(UserHelper.EscolaEmailEscola) & "'"

            ' Assigning to the function name sets the return value; the export happens inside the
            ' Using block while the report document is still alive.
            GenerateReport = report.ExportToStream(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
        End Using
    End Function

    ''' <summary>
    ''' Hidden from the designer property grid.
    ''' </summary>
    <Browsable(False)>
    Public ReadOnly Property PDF() As Byte() Implements IAmReportButton.PDF
        Get
            Return _pdf
        End Get
    End Property

    ''' <summary>
    ''' Set once in the constructor and read on every click to pick the dialog.
    ''' </summary>
    Dim singleStudent As Boolean
End Class
