' Collects the report buttons from a form's controls into a list that a picker dialog shows, and
' builds the absence notice for a student's guardian as a Word or PDF stream from a Crystal
' report. PrintHelper walks the control tree in two levels: DadosLista visits each top-level
' control that has children, and MaisDados picks out the report buttons directly inside it.
' ReportingHelperGerarMapas gets school contacts, guardian address and class director data from
' shared service instances. It then fills the report's formula fields and subreport tables and
' exports the result.
Imports GalmelioDal
Imports System.Windows.Forms
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Linq
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class PrintHelper
    Inherits Gizmox.WebGUI.Forms.Form

    ''' <summary>
    ''' The picker opens modally only when at least one report button was found; with none, nothing
    ''' is shown.
    ''' </summary>
    Friend Shared Sub ListagemRelatorios(crtl As Gizmox.WebGUI.Forms.Control.ControlCollection)
        Dim relatorios = DadosLista(crtl)
        If relatorios.Count <> 0 Then
            Dim ListaRelatorios As New JListagemRelatorios
            ListaRelatorios.PopulateForm(relatorios)
            ListaRelatorios.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Only controls that have children are scanned, so a report button placed straight in the
    ''' given collection is not listed. On any exception a warning is shown and the reports gathered
    ''' before it are still returned.
    ''' </summary>
    Private Shared Function DadosLista(crtl As Gizmox.WebGUI.Forms.Control.ControlCollection) As List(Of Relatorio)
        Dim Relats As New List(Of Relatorio)
        Try
            For Each CONTROLO As Gizmox.WebGUI.Forms.Control In crtl
                If CONTROLO.HasChildren Then
                    Relats.AddRange(MaisDados(CONTROLO))
                End If
            Next

        Catch ex As Exception
            MyMsg.W("Não foi possivel carregar o(s) relatório(s).")
        End Try
        Return Relats
    End Function

    ''' <summary>
    ''' Scans one level of child controls, so buttons nested deeper in sub-containers are not
    ''' reached; any control type implementing IAmReportButton counts as a match.
    ''' </summary>
    Private Shared Function MaisDados(crtl As Gizmox.WebGUI.Forms.Control) As List(Of Relatorio)
        Dim Relats As New List(Of Relatorio)
        For Each CONTROLO As Gizmox.WebGUI.Forms.Control In crtl.Controls
            If GetType(IAmReportButton).IsAssignableFrom((CONTROLO.GetType)) Then
                Dim botaoRelatorio = CType(CONTROLO, IAmReportButton)
                ' The short name in parentheses is removed from the long name. For example, short
                ' R02 and long "Comunicação (R02)" give "Comunicação " with its trailing space,
                ' because only "(R02)" is trimmed.
                Dim Reduzido = Trim("(" + botaoRelatorio.NomeReduzidoRelatorio + ")")
                Dim Extenso As String
                If botaoRelatorio.NomeExtensoRelatorio.Contains(Reduzido) Then
                    Extenso = Replace(botaoRelatorio.NomeExtensoRelatorio, Reduzido, "")
                Else
                    Extenso = botaoRelatorio.NomeExtensoRelatorio
                End If
                Relats.Add(New Relatorio(botaoRelatorio.NomeReduzidoRelatorio, Extenso, botaoRelatorio, CONTROLO.ToString))

            End If
        Next
        Return Relats
    End Function
End Class

Public Class ReportingHelperGerarMapas

#Region "Services"

    ''' <summary>
    ''' These service instances are static, so all calls share them for the life of the process.
    ''' </summary>
    Private Shared ServicoImpressoes As New RecorrenteService.Services.ImpressoesServicesNew
    Private Shared ServicoMatricula As New RecorrenteService.Services.MatriculaService
    Private Shared ServicoTurma As New RecorrenteService.Services.TurmaService
    Private Shared ServicoCurso As New RecorrenteService.Services.CursoService
    Private Shared sCursoNew As New RecorrenteService.Services.CursoServiceNew
    Private Shared ServicoAluno As New RecorrenteService.Services.AlunoService
    Private Shared ServicoFaltas As New RecorrenteService.Services.FaltasService
    Private Shared ServicoUtil As New RecorrenteService.Services.UtilService

#End Region

    ''' <summary>
    ''' Returns Nothing when the absence query yields no rows, so callers must check before using
    ''' the stream. GerarWord selects Word export; otherwise the export is PDF.
    ''' </summary>
    Public Shared Function GerarMapa_P021(IDTurma As Integer, NomeTurma As String, IDMatricula As Integer, IDAluno As Integer, DataDe As Date, DataAte As Date, GerarWord As Boolean) As Stream
        Dim ds As New DataTable

        Dim imprimirMapa As Stream = Nothing
        Dim Aluno As New RecorrenteService.Entidade
        Aluno.LoadAluno(IDAluno)
        ds = ServicoImpressoes.ImprimirComunicadoFaltasAluno(Aluno.PK_Alunos, IDMatricula, DataDe, DataAte)
        If ds.Rows.Count = 0 Then Return imprimirMapa
        Dim ContactosEscola = ""
        ' Only non-empty values are joined. For example, phone T, no fax and email E give "Tel.: T
        ' E-mail: E"; with none of them the field stays empty.
        If UserHelper.EscolaTelefoneEscola <> "" Then
            ContactosEscola = "Tel.: " & UserHelper.EscolaTelefoneEscola
        End If
        If UserHelper.EscolaFaxEscola <> "" Then
            ContactosEscola = ContactosEscola & " Fax: " & UserHelper.EscolaFaxEscola
        End If
        If UserHelper.EscolaEmailEscola <> "" Then
            ContactosEscola = ContactosEscola & " E-mail: " & UserHelper.EscolaEmailEscola
        End If
        Dim EncEducacao As String = ""
        Dim Morada As String = ""
        Dim Localidade As String = ""
        Dim _CodPostal As String = ""

        Dim M As New TelsaTraDAL.DAL.Matricula(IDMatricula)
        Dim listadadosenc As List(Of String) = ServicoMatricula.DaDadosEncarregadoEducacao(M.EncarregadoEducacao)
        ' A non-empty guardian list must hold at least seven entries, since indices 1, 2, 4, 5 and
        ' 6 are read. The postal text is built as entry 4, "-", entry 5, a space, then entry 6,
        ' e.g. "1000-001 Cidade".
        If listadadosenc.Count <> 0 Then
            EncEducacao = listadadosenc(1)
            Morada = Replace(listadadosenc(2), vbNewLine, " ")
            _CodPostal = listadadosenc(4) & "-" & listadadosenc(5) & " " & listadadosenc(6)
        End If

        Dim NomeDirectorTurma As String = ""
        Dim DiaSemanaAt As String = ""
        Dim HoraAt As String = ""

        ' When several directors come back, the last one in the list wins; with none, the name,
        ' weekday and hour stay empty.
        Dim lDirector = ServicoTurma.DaDadosDirectorTurma(IDTurma)
        For Each director In lDirector
            NomeDirectorTurma = director.Nome
            DiaSemanaAt = director.DiaAtendimentoTexto
            HoraAt = director.HoraAtendimento
        Next

        Using RPTNC As New Reports.R02_ComunicacaoEncarregadosEducacao
            ' Formula values are wrapped in single quotes so the report reads them as string
            ' literals.
            RPTNC.Subreports(1).DataDefinition.FormulaFields("NomeEscola").Text = "'" & Utils.FazTexto(UserHelper.EscolaNomeEscolaImpressao) & "'"

            ' Subreport 0 takes the absence rows, and subreports 1 and 2 both take the logo table.
            ' These indices follow the order of subreports inside the report.
            RPTNC.Subreports(0).Database.Tables(0).SetDataSource(ds)
            RPTNC.Subreports(1).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            RPTNC.Subreports(2).Database.Tables(0).SetDataSource(UserHelper.LogotiposRelatoriosDataTable)
            RPTNC.DataDefinition.FormulaFields("NomeCurso").Text = "'" & Utils.FazTexto(sCursoNew.DaCursoDaTurma(IDTurma).Nome) & "'"
            RPTNC.DataDefinition.FormulaFields("ContactosEscola").Text = "'" & Utils.FazTexto(ContactosEscola) & "'"
            RPTNC.DataDefinition.FormulaFields("Concelho").Text = "'" & UserHelper.EscolaConcelhoFreguesiaImprimir & "'"
            RPTNC.DataDefinition.FormulaFields("EncEducacao").Text = "'" & Utils.FazTexto(EncEducacao) & "'"
            RPTNC.DataDefinition.FormulaFields("Morada").Text = "'" & Utils.FazTexto(Morada) & "'"
            RPTNC.DataDefinition.FormulaFields("Localidade").Text = "'" & Utils.FazTexto(Localidade) & "'"
            RPTNC.DataDefinition.FormulaFields("CódigoPostal").Text = "'" & _CodPostal & "'"
            RPTNC.DataDefinition.FormulaFields("Turma").Text = "'" & Utils.FazTexto(NomeTurma) & "'"
            RPTNC.DataDefinition.FormulaFields("NomeAluno").Text = "'" & Utils.FazTexto(Aluno.Nome) & "'"
            ' Both ends of the period use the current culture's short date format.
            RPTNC.DataDefinition.FormulaFields("DataDeXaY").Text = "'" & "de " & DataDe.ToShortDateString & " até " & DataAte.ToShortDateString & "'"
            RPTNC.DataDefinition.FormulaFields("DataDirectorTurma").Text = "'" & Utils.ConstroiDataExtenso(Date.Now.Date, True) & "'"
            RPTNC.DataDefinition.FormulaFields("Director de Turma").Text = "'" & Utils.FazTexto(NomeDirectorTurma) & "'"
            RPTNC.DataDefinition.FormulaFields("NumProcesso").Text = "'" & Utils.FazTexto(CStr(Aluno.Processo)) & "'"
            RPTNC.DataDefinition.FormulaFields("DiaSemana").Text = "'" & DiaSemanaAt & "'"
            RPTNC.DataDefinition.FormulaFields("HoraAtendimento").Text = "'" & HoraAt & "'"

            RPTNC.Subreports(2).DataDefinition.FormulaFields("NomeMod").Text = "'Mod. R02'"
            RPTNC.Subreports(2).DataDefinition.FormulaFields("EscolaLicenciada").Text = "'" & UserHelper.LicenciadoNosRelatorios & "'"
            RPTNC.Subreports(2).DataDefinition.FormulaFields("Empresa").Text = "'" & UserHelper.NomeEmpresaNosRelatorios & "'"
            ' This value is set without quotes, so the report reads the flag's text as a formula
            ' value rather than a string literal; appending an empty string turns it into text
            ' first.
            RPTNC.Subreports(2).DataDefinition.FormulaFields("MostraLicenciamento").Text = CStr(UserHelper.MostraLicencaNosRelatorios & "")

            If GerarWord Then
                imprimirMapa = RPTNC.ExportToStream(ExportFormatType.WordForWindows)
            Else
                imprimirMapa = RPTNC.ExportToStream(ExportFormatType.PortableDocFormat)
            End If

        End Using

        Return imprimirMapa
    End Function

End Class
